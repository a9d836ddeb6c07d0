' Request bodies for dolphin calls: AddDolphinRequest carries a new dolphin with its image as
' Base64 text and its delphinariat id, and AhStateRequest carries a single state value.
Namespace DTO
    Public Class AddDolphinRequest

        Public Property DolphinEntity As String
        Public Property FirstName As String
        Public Property LastName As String
        Public Property Story As String
        Public Property ImageBase64 As String
        Public Property DelphinariatId As Integer
        Public Property StaticContext As Guid

    End Class

    <Runtime.Serialization.DataContract>
    Public Class AhStateRequest
        ''' <summary>
        ''' Serializers that honor DataMember send this under the name "ah-state".
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ah-state")>
        Public Property AhState As String
    End Class

End Namespace
