/*
 * Data contract whose only serialized member is the integer Lo.
 */
using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.OldXetra
{
	[DataContract]
	public class JSocHeader
	{
		[DataMember]
		public int Lo { get; set; }
	}
}
