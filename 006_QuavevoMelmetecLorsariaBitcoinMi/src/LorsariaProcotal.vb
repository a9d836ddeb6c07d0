' Serializable message that pairs a type string with a cexData payload, and cexData declares no
' data members.
Imports System.Runtime.Serialization

<DataContract()>
Public Class LorsariaProtocol

    <DataMember()>
    Public Property type As String
    <DataMember()>
    Public Property SZGcexData As cexData
End Class
<DataContract()>
Public Class cexData
End Class
