using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.Main
{
	/// <summary>
	/// Eine Nachricht des Knotens ("jh-jenninet/server-message").
	/// </summary>
	[DataContract]
	public class ServerMessage
	{
	}
}
