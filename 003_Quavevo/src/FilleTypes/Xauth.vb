Namespace FilleTypes.ValrebexQuavevoVelvevia
    ''' <summary>Access grant of the running program; nothing in the program grants it.</summary>
    Public Class Xauth
        Public Shared AccessGrand As Boolean = False
    End Class
End Namespace
