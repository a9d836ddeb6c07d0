' Data contract for one transaction output; each property is marked as a DataMember, so a data
' contract serializer maps it by its property name.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class AlterTransactionPreOut
    <DataMember()> _
    Property spent As Boolean

     <DataMember()> _
     Property tx_index As String

     <DataMember()> _
     Property type As Integer

     <DataMember()> _
     Property addr As String

     ''' <summary>
     ''' Unsigned 64-bit, so the amount can never be negative.
     ''' </summary>
     <DataMember()> _
     Property value As UInt64

     <DataMember()> _
     Property n As Integer

     <DataMember()> _
     Property script As String
End Class
