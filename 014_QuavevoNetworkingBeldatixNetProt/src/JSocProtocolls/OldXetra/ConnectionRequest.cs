/*
 * Carries a connection's Host, ApplicationIdentifire and LikePrivilege flag; only DataMember
 * properties take part in serialization.
 */
using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.OldXetra
{
	[DataContract]
	public class ConnectionRequest
	{
		[DataMember]
		public string Host { get; set; }
		[DataMember]
		public string ApplicationIdentifire { get; set; }
		[DataMember]
		public bool LikePrivilege { get; set; }
	}
}
