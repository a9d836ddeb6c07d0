using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.Main
{
	/// <summary>
	/// Die Nutzlast eines "jh-jenninet/payload"-Frames für das angegebene Protokoll.
	/// </summary>
	[DataContract]
	public class BeldatixNetPayload
	{
		[DataMember]
		public string Payload { get; set; }
		[DataMember]
		public string Protocoll { get; set; }
	}
}
