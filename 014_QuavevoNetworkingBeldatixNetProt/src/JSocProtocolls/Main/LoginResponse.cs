using System.Runtime.Serialization;

namespace Quavevo.Networking.BeldatixNet.Protocolls.JSocProtocolls.Main
{
	/// <summary>
	/// Die Antwort eines Knotens auf "jh-xauth/login".
	/// </summary>
	[DataContract]
	public class LoginResponse
	{
		[DataMember]
		public bool IsSuccessfull { get; set; }
		[DataMember]
		public string jhToken { get; set; }
	}
}
