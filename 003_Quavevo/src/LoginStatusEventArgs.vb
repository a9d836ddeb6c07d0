''' <summary>
''' Event data telling whether a user is logged in and under which name. Both values are fixed by
''' the constructor and exposed read-only; the login flag is held as an Object and converted back to
''' Boolean when read.
''' </summary>
Public Class LoginStatusEventArgs
    Inherits EventArgs
    Protected _IsLoggedIn As Object
    Protected _Username As String

    Public ReadOnly Property IsLoggedIn As Boolean
        Get
            Return _IsLoggedIn
        End Get
    End Property

    Public ReadOnly Property Username As String
        Get
            Return _Username
        End Get
    End Property

    Public Sub New(ByVal loggedIn As Boolean,
                   ByVal user As String)
        _IsLoggedIn = loggedIn
        _Username = user
    End Sub
End Class
