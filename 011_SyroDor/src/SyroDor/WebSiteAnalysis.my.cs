/*
 * Turns page markup into a WebSite value describing the first head under html: its title, base
 * address, scripts, meta tags and links. The markup is either given directly or fetched with
 * QuavevoToolset.DownloadWebpage. Analyss strips the toolset's HTML 4.0 doctype text, parses the
 * rest as XML and fills the structs from WebSiteHeader.cs. On an XML error it drops the first
 * carriage-return-separated line and calls itself again in Text mode. Any other error shows a
 * message box and yields a default WebSite.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml;
using System.Xml.Linq;
using System.Xml.XPath;
using Quavevo.QuavevoToolset;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
namespace SyroDor
{
public class WebSiteAnalyss : Hbase
{
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    public WebSiteAnalyss() : base()
    {
    }

    public WebSite Analyss(string Input, InputMode OperationMode)
    {
        // An InputMode outside the two cases leaves Text null, so the Contains call throws and the
        // general handler shows the message.
        string Text = null;
        switch (OperationMode)
        {
            case InputMode.Download:
                {
                    Text = QuavevoToolset.DownloadWebpage(Input);
                    break;
                }

            case InputMode.Text:
                {
                    Text = Input;
                    break;
                }
        }

        try
        {
            if (Text.Contains(Conversions.ToString(QuavevoToolset.DocTypePublicHTML40)))
            {
                Text = Text.Replace(Conversions.ToString(QuavevoToolset.DocTypePublicHTML40), string.Empty);
            }
            var Xml = XDocument.Parse(Text);
            // XHTML declares a default namespace; names are matched by their local part.
            foreach (var Element in Xml.Descendants()) Element.Name = Element.Name.LocalName;
            WebSite website = default(WebSite);
            WebSiteHeader header = default(WebSiteHeader);

            var Scripts = new List<WebSiteScript>();
            var Tags = new List<WebSiteTag>();
            var MetaLinks = new List<WebSiteMetaLink>();

            // Title and base are read only from the first head under the root html element; a
            // page without a title throws and ends in the general error branch, one without a
            // base gets a null Base.
            header.Title = Xml.Elements(XName.Get("html", "")).Elements(XName.Get("head", "")).ElementAtOrDefault(0).Elements(XName.Get("title", "")).ElementAtOrDefault(0).Value;

            // Only the base element may be absent here; a missing head still throws, as on the
            // title line.
            header.Base = (string)Xml.Elements(XName.Get("html", "")).Elements(XName.Get("head", "")).ElementAtOrDefault(0).Elements(XName.Get("base", "")).ElementAtOrDefault(0)?.Attribute(XName.Get("href", ""));

            // Only direct children of that head are read, so scripts in the body are not
            // collected. An absent attribute casts to a null string.
            foreach (var Element in Xml.Elements(XName.Get("html", "")).Elements(XName.Get("head", "")).ElementAtOrDefault(0).Elements((XName)"script"))
            {
                var Script = default(WebSiteScript);
                Script.Content = Element.Value;
                Script.Type = (string)Element.Attribute(XName.Get("type", ""));
                Script.Surce = (string)Element.Attribute(XName.Get("src", ""));

                Scripts.Add(Script);

            }
            foreach (var Tag in Xml.Elements(XName.Get("html", "")).Elements(XName.Get("head", "")).ElementAtOrDefault(0).Elements((XName)"meta"))
            {
                var WebSiteTags = default(WebSiteTag);
                WebSiteTags.Name = (string)Tag.Attribute(XName.Get("name", ""));
                WebSiteTags.Content = (string)Tag.Attribute(XName.Get("content", ""));

                Tags.Add(WebSiteTags);
            }

            foreach (var Links in Xml.Elements(XName.Get("html", "")).Elements(XName.Get("head", "")).ElementAtOrDefault(0).Elements((XName)"link"))
            {
                var WebSiteMetaLinks = default(WebSiteMetaLink);
                WebSiteMetaLinks.Adress = (string)Links.Attribute(XName.Get("href", ""));
                WebSiteMetaLinks.Type = (string)Links.Attribute(XName.Get("type", ""));
                WebSiteMetaLinks.Relation = (string)Links.Attribute(XName.Get("rel", ""));

                MetaLinks.Add(WebSiteMetaLinks);
            }

            // The lists are set even when empty, so a successful result never has null lists,
            // unlike the default value returned on errors.
            header.Scripts = Scripts;
            header.Tags = Tags;
            header.MetaLinks = MetaLinks;

            website.Header = header;
            return website;
        }

        catch (global::System.Xml.XmlException ex)
        {
            // SetProjectError and ClearProjectError keep the Visual Basic Err state in step with
            // the handled exception.
            ProjectData.SetProjectError(ex);
            // With text "junk\r\n<html>…", the split gives "junk" and "\n<html>…". Blanking the
            // first part yields "\n<html>…", which is parsed again in Text mode, so nothing is
            // downloaded twice. Each retry removes one more line, and text with no carriage return
            // ends at the message box.
            var Array = Text.Split('\r');
            if (Array.Length < 2)
            {
                Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly);
                ProjectData.ClearProjectError();
                return default(WebSite);
            }

            // Joining with a null separator also drops every remaining carriage return, leaving
            // only the line feeds.
            Array[0] = string.Empty;
            var Result = Analyss(string.Join(null, Array), InputMode.Text);
            ProjectData.ClearProjectError();
            return Result;
        }

        catch (global::System.Exception ex1)
        {
            ProjectData.SetProjectError(ex1);
            Interaction.MsgBox(ex1.Message, MsgBoxStyle.OkOnly);

            ProjectData.ClearProjectError();
            return default(WebSite);
        }
    }
}
}
