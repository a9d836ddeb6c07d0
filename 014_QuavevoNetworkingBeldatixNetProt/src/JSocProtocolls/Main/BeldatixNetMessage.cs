using System.Collections.Generic;
using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.Main
{
	/// <summary>
	/// Diese Klasse wird in der Regel zum Transport der Nachrichten im Networknetz verwendet.
	/// </summary>
	[DataContract]
	public class BeldatixNetMessage
	{
		/// <summary>
		/// Die Trackingliste ist ein Stack in dem verwaltete wird von welchen Kettengliedern/Knoten der weg kommt.
		/// </summary>
		public BeldatixNetMessage()
		{
			// The constructor is skipped on deserialization, so Trace is null when a received
			// message has no Trace element. Check it before appending a hop.
			this.Trace = new List<BeldatixNetHop>();
		}

		/// <summary>
		/// Gibt die Nachricht an die zum anderen Teilnehmer gesendet wird.
		/// </summary>
		[DataMember]
		public object InnerMessage { get; set; }

		/// <summary>
		/// Gibt an was für ein HOP-Verlauf die Webanfrage hat.
		/// </summary>
		[DataMember]
		public List<BeldatixNetHop> Trace { get; set; }
	}
}
