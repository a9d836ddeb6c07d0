using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.Main
{
	/// <summary>
	/// Dieser Frame wird aus der Verbindung zu einem Knoten in entweder den 
	/// (physikalichen oder?) BeldatixNet oder die HallNet übermittelt.
	/// </summary>
	[DataContract]
	public class BeldatixNetFrame
	{
		/// <summary>
		/// DataContractSerializer does not run this constructor when deserializing, so Options is
		/// null if the incoming frame lacks it.
		/// </summary>
		public BeldatixNetFrame()
		{
			// A newly built frame always carries Options, even if the sender never sets them.
			this.Options = new BeldatixNetOptions();
		}

		/// <summary>
		/// Gibt den Typ des Frames an auf einer abstrakten Netzwerkebene zu einem höheren
		/// Anwendungslayer ähnlich. So kann MessageType im Framecontainer übernommen werden...
		/// </summary>
		[DataMember]
		public string Type { get; set; }

		/// <summary>
		/// Der Host in den BeldatixNet (-Schread)
		/// Kann bei einer primären Kommunikation (Auftreten vom Client) leer sein
		/// </summary>
		[DataMember]
		public string Host { get; set; }

		/// <summary>
		/// Die Nachricht die in einem bestimmten Protokoll (in der HallProt?)
		/// </summary>
		[DataMember]
		public string Message { get; set; }

		/// <summary>
		/// Die aktuelle Serveroptionen
		/// </summary>
		[DataMember]
		public BeldatixNetOptions Options { get; set; }
	}
}
