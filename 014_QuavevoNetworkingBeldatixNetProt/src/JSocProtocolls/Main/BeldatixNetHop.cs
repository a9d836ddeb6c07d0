using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.Main
{
	/// <summary>
	/// Diese Klasse stellt einen Interhochwegpunkt dar. Also halt ein exit eines Knotens.
	/// </summary>
	[DataContract]
	public class BeldatixNetHop
	{
		/// <summary>
		/// Gibt den Networknode Identifier dieses Teilknotens an.
		/// </summary>
		[DataMember]
		public int Node { get; set; }

		/// <summary>
		/// Gibt den (technischen) Servenamen woraus dieser Knoten besteht.
		/// </summary>
		[DataMember]
		public string Server { get; set; }

		/// <summary>
		/// Gibt den Hallname in dem der routingpunkt das Lied gefunden hat an.
		/// </summary>
		[DataMember]
		public string Hallnet { get; set; }
	}
}
