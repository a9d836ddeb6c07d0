' Principal wrapping a QuavevoIdentity that answers role checks from that identity's claims.
Imports System.Security.Principal

Public Class QuavevoPrincipal
    Implements IPrincipal

    Private _identity As QuavevoIdentity

    Public Sub New(identity As QuavevoIdentity)
        _identity = identity
    End Sub

    Public ReadOnly Property Identity As IIdentity Implements IPrincipal.Identity
        Get
            Return _identity
        End Get
    End Property

    Public Function IsInRole(role As String) As Boolean Implements IPrincipal.IsInRole
        ' A missing claims object or role list yields False instead of an exception; otherwise the
        ' Roles collection's own Contains decides.
        Return _identity.Claims IsNot Nothing AndAlso
               _identity.Claims.Roles IsNot Nothing AndAlso
               _identity.Claims.Roles.Contains(role)
    End Function
End Class
