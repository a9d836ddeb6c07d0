/*
 * Defines the value types that Analyss fills: a WebSite holding one WebSiteHeader, whose title,
 * base and three lists carry the page's meta tags, links and scripts. InputMode picks the input
 * source. All are structs with plain get/set properties, so an unset string or list is null.
 * Copying a WebSite copies the header but not its lists, which both copies share.
 */
using System;
using System.Collections.Generic;

namespace SyroDor
{
	public struct WebSite
	{
	#region 'Properties
		private WebSiteHeader _Header;
	    public WebSiteHeader Header {
		    get { return _Header; }
		    set { _Header = value; }
	    }	

	#endregion

	}

	public struct WebSiteHeader
	{
	#region 'Properties
		private string _Title;
		public string Title {
		    get { return _Title; }
		    set { _Title = value; }
	    }
		private string _Base;
		public string Base {
		    get { return _Base; }
		    set { _Base = value; }
	    }
		private List<WebSiteTag> _Tags;
		public List<WebSiteTag> Tags {
		    get { return _Tags; }
		    set { _Tags = value; }
	    }
		private List<WebSiteMetaLink> _MetaLinks;
		public List<WebSiteMetaLink> MetaLinks {
		    get { return _MetaLinks; }
		    set { _MetaLinks = value; }
	    }
		private List<WebSiteScript> _Scripts;
		public List<WebSiteScript> Scripts {
		    get { return _Scripts; }
		    set { _Scripts = value; }
	    }	
	#endregion

	}

	/// <summary>
	/// Name and Content are read from a meta element's attributes, and either may be null when the
	/// attribute is absent.
	/// </summary>
	public struct WebSiteTag
	{
		#region 'Properties
		private string _Name;
		public string Name {
		    get { return _Name; }
		    set { _Name = value; }
	    }
		private string _Content;
		public string Content {
		    get { return _Content; }
		    set { _Content = value; }
	    }
		private string _Equiv;
		public string Equiv {
		    get { return _Equiv; }
		    set { _Equiv = value; }
	    }	
		#endregion
	}	

	public struct WebSiteMetaLink
	{
	#region 'Properties
		private string _Relation;
		public string Relation {
		    get { return _Relation; }
		    set { _Relation = value; }
	    }
		private string _Type;
		public string Type {
		    get { return _Type; }
		    set { _Type = value; }
	    }
		private string _Adress;
		public string Adress {
		    get { return _Adress; }
		    set { _Adress = value; }
	    }	
	#endregion

	}	

	public struct WebSiteScript
	{
	#region 'Properties
		private string _Type;
		public string Type {
		    get { return _Type; }
		    set { _Type = value; }
	    }
		private string _Surce;
		public string Surce {
		    get { return _Surce; }
		    set { _Surce = value; }
	    }
		private string _Content;
		public string Content {
		    get { return _Content; }
		    set { _Content = value; }
	    }	
	#endregion
	}		
	/// <summary>
	/// Download makes Analyss pass its input to QuavevoToolset.DownloadWebpage and parse the
	/// returned text. Text parses the input itself, and the XML retry always uses Text.
	/// </summary>
	public enum InputMode
	{
		Download,
		Text
	}
}
