using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.Main
{
	/// <summary>
	/// Die Serveroptionen, die ein Knoten mit "jh-jenninet/server-options" sendet.
	/// </summary>
	[DataContract]
	public class BeldatixNetOptions
	{
	}
}
