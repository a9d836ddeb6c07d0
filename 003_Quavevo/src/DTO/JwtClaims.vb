Option Explicit On 
Option Strict On
Imports Quavevo.Miteren

Namespace DTO
''' <summary>
''' The DataContract and DataMember attributes let a data-contract serializer map the JWT claim
''' names onto these properties.
''' </summary>
<Runtime.Serialization.DataContract>
Public Class JwtClaims
    ''' <summary>
    ''' The standard "sub" claim is bound to UserId.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="sub")>
    Public Property UserId As String

    <Runtime.Serialization.DataMember(Name:="unique_name")>
    Public Property Username As String

    <Runtime.Serialization.DataMember(Name:="role")>
    Public Property Roles As String()

    <Runtime.Serialization.DataMember(Name:="BeldatixFrameRole")>
    Public Property BeldatixFrameRoles As String()

    ''' <summary>
    ''' This holds the raw "exp" claim, and GetExpirationTime converts it to a DateTime.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="exp")>
    Public Property Expiration As Long

    Public Function GetExpirationTime() As DateTime
        ' Utility.GetExpirationDate does the whole conversion.
        Return Utility.GetExpirationDate(Expiration)
    End Function

End Class
End Namespace
