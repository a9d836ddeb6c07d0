/*
 * Data contract pairing a Username and a Password string, both serialized DataMember properties.
 */
using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.OldXetra
{
	[DataContract]
	public class XauthRequest
	{
		[DataMember]
		public string Username { get; set; }
		[DataMember]
		public string Password { get; set; }
	}
}
