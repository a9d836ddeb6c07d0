/*
 * Holds four independent data contracts that have only string and bool properties, each marked
 * DataMember so it is serialized. No type here references another, so each can be sent or read on
 * its own.
 */
using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.ValrebexQuavevoAdvanceServerices
{
	[DataContract]
	public class ValrebexQuavevoSivertAlert
	{
		[DataMember]
		public string AlertSource { get; set; }
		[DataMember]
		public string AlertType { get; set; }
		/// <summary>
		/// Critical and IsTest are plain flags; when never set, they serialize as false.
		/// </summary>
		[DataMember]
		public bool Critical { get; set; }
		[DataMember]
		public string AlertText { get; set; }
		[DataMember]
		public string AlertTitle { get; set; }
		[DataMember]
		public bool IsTest { get; set; }
	}

	[DataContract]
	public class ValrebexObvoViaConnectionNotifiycation
	{
		[DataMember]
		public string SourceIP { get; set; }
		[DataMember]
		public string BrowserString { get; set; }
		[DataMember]
		public string TargetSite { get; set; }
	}

	[DataContract]
	public class ValrebexObvoViaConnectionActonDataReturn
	{
		[DataMember]
		public string Action { get; set; }
		[DataMember]
		public string Data { get; set; }
	}

	[DataContract]
	public class ALKAMessage
	{
		/// <summary>
		/// TypeX and Payload are free strings, and nothing here limits their content.
		/// </summary>
		[DataMember]
		public string TypeX { get; set; }
		[DataMember]
		public string Payload { get; set; }
	}
}
