/*
 * Data contract wrapping one serialized string, the XauthAccessToken value.
 */
using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.OldXetra
{
	[DataContract]
	public class Xauth
	{
		[DataMember]
		public string XauthAccessToken { get; set; }
	}
}
