' Identity built from a set of JWT claims, optionally keeping the raw token string. Its name is
' the claims' Username, and it counts as authenticated when UserId is non-empty. QuavevoPrincipal
' reads the same claims for its role checks.
Imports System.Security.Principal

Public Class QuavevoIdentity
    Implements IIdentity

    ''' <summary>
    ''' Remains Nothing when the one-argument constructor is used.
    ''' </summary>
    Public ReadOnly Property Token As String
    Private _claims As JwtClaims
    Public Sub New(claims As JwtClaims, rawToken As String)
        ' The claims are stored first by the other constructor; only then is the token assigned.
        Me.New(claims) ' Ruf den anderen Konstruktor auf

        ' ...und speichere zusätzlich das Token.
        _token = rawToken
    End Sub

    Public Sub New(claims As JwtClaims)
        _claims = claims
    End Sub

    Public ReadOnly Property Claims As JwtClaims
        Get
            Return _claims
        End Get
    End Property

    Public ReadOnly Property AuthenticationType As String Implements IIdentity.AuthenticationType
        Get
            Return "XAuth"
        End Get
    End Property

    Public ReadOnly Property IsAuthenticated As Boolean Implements IIdentity.IsAuthenticated
        Get
            ' Requires claims to have been supplied; reading UserId from Nothing would throw.
            Return Not String.IsNullOrEmpty(_claims.UserId)
        End Get
    End Property

    Public ReadOnly Property Name As String Implements IIdentity.Name
        Get
            Return _claims.Username
        End Get
    End Property
End Class
