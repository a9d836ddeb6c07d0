' Holds terminal output lines as wrapping TextBlocks in an observable collection, so bound views
' show each line as it is appended.
Imports System.Windows.Controls
Imports System.Collections.ObjectModel

Public Class TerminalDataProvider
    Inherits ObservableCollection(Of TextBlock)

    Public Sub AddElement(Text As String)
        Dim tb As TextBlock = New TextBlock
        ' Wrapping keeps long lines inside the view's width instead of clipping them.
        tb.TextWrapping = System.Windows.TextWrapping.Wrap
        tb.Text = Text
        Add(tb)
    End Sub
End Class
