' Data-contract type that carries a single serializable id string.
Imports System.Runtime.Serialization
Namespace Facebook.DataModel
<DataContract()> _
 Public Class FacebookIDReturn
    <DataMember()> _
    Property id As String
End Class
End Namespace
