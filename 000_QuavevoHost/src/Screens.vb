Partial Public Class MainForm
    ''' <summary>One menu entry per screen of every part in the build.</summary>
    Private Sub AddScreens()
    End Sub
End Class
