' One lexical token: its kind, its text, and the line and column where the lexer recorded it.
' ToString formats all four for diagnostics.
Namespace ELLETO.DirectoryParser
Public Class Token
    Public Property Type As TokenType
    Public Property Value As String
    ''' <summary>
    ''' Line and Column are both 0 for the synthetic EndOfFile that the parser creates when reading
    ''' past the list.
    ''' </summary>
    Public Property Line As Integer
    Public Property Column As Integer

    Public Sub New(type As TokenType, value As String, line As Integer, column As Integer)
        Me.Type = type
        Me.Value = value
        Me.Line = line
        Me.Column = column
    End Sub

    Public Overrides Function ToString() As String
        Return String.Format("{0}: '{1}' (Line {2}, Col {3})", Type, Value, Line, Column)
    End Function
End Class
End Namespace
