' Turns directory-definition text into a flat token list that always ends with an EndOfFile token,
' recording line and column so the parser can report positions. Peek looks ahead without
' consuming, ReadChar consumes one character and advances the counters, and Tokenize drives both
' in a single pass. After '@(' everything up to the next ')' becomes one PathValue token, so paths
' may contain characters that are otherwise skipped. Characters that start no token are dropped
' without any error.
Namespace ELLETO.DirectoryParser
Public Class Lexer

    Private ReadOnly _input As String
    Private _pos As Integer = 0
    Private _line As Integer = 1
    Private _column As Integer = 1

    Public Sub New(input As String)
        Me._input = input
    End Sub

    Private Function Peek() As Char
        If _pos >= _input.Length Then
            ' ChrW(0) marks the end of input. It is neither whitespace nor a token character, so
            ' every scanning loop stops on it.
            Return ChrW(0)
        End If
        Return _input(_pos)
    End Function

    Private Function ReadChar() As Char
        Dim currentChar As Char = Peek()
        _pos += 1
        ' Only a line feed starts a new line. In CRLF input the carriage return first bumps the
        ' column, and the following LF then resets it to 1.
        If currentChar = vbLf Then
            _line += 1
            _column = 1
        Else
            _column += 1
        End If
        Return currentChar
    End Function

    Private Sub SkipWhitespace()
        While Char.IsWhiteSpace(Peek())
            ReadChar()
        End While
    End Sub

    Public Function Tokenize() As List(Of Token)
        Dim tokens As New List(Of Token)()

        While _pos < _input.Length
            SkipWhitespace()
            ' SkipWhitespace may have consumed the rest of the input, so the bound is checked
            ' again before peeking.
            If _pos >= _input.Length Then Exit While

            Dim currentChar As Char = Peek()
            Dim startLine As Integer = _line
            Dim startColumn As Integer = _column

            Select Case currentChar
                Case "@"c
                    ReadChar()
                    tokens.Add(New Token(TokenType.AtSign, "@", startLine, startColumn))

                    If Peek() = "("c Then
                        ReadChar()
                        ' Recorded at the column of '(' itself, because ReadChar has already moved
                        ' one past it.
                        tokens.Add(New Token(TokenType.OpenParen, "(", _line, _column - 1))

                        Dim pathValue As String = ""
                        ' Whitespace and line breaks inside the parentheses are kept, because this
                        ' loop bypasses SkipWhitespace. For example, '@(./a b/)' gives the path
                        ' './a b/'.
                        While Peek() <> ")"c AndAlso _pos < _input.Length
                            pathValue &= ReadChar()
                        End While

                        ' If input ends before ')', the collected path is dropped and neither
                        ' PathValue nor CloseParen is emitted. The parser then fails when it tries
                        ' to match PathValue.
                        If Peek() = ")"c Then
                            ' The position stored is that of the closing parenthesis, not the
                            ' start of the path.
                            tokens.Add(New Token(TokenType.PathValue, pathValue, _line, _column))
                            ReadChar()
                            tokens.Add(New Token(TokenType.CloseParen, ")", _line, _column - 1))
                        End If
                    End If

                Case "{"c
                    ReadChar()
                    tokens.Add(New Token(TokenType.OpenBrace, "{", startLine, startColumn))
                Case "}"c
                    ReadChar()
                    tokens.Add(New Token(TokenType.CloseBrace, "}", startLine, startColumn))
                Case ":"c
                    ReadChar()
                    tokens.Add(New Token(TokenType.Colon, ":", startLine, startColumn))
                Case "("c
                    ReadChar()
                    tokens.Add(New Token(TokenType.OpenParen, "(", startLine, startColumn))
                Case ")"c
                    ReadChar()
                    tokens.Add(New Token(TokenType.CloseParen, ")", startLine, startColumn))

                Case Else
                    ' Letters, digits, '-', '.' and '/' form identifiers, so 'haus-g' or
                    ' './campus/' outside parentheses each become a single Identifier.
                    If Char.IsLetterOrDigit(currentChar) OrElse currentChar = "-"c OrElse currentChar = "."c OrElse currentChar = "/"c Then
                        Dim identifier As String = ""
                        While Char.IsLetterOrDigit(Peek()) OrElse Peek() = "-"c OrElse Peek() = "."c OrElse Peek() = "/"c
                            identifier &= ReadChar()
                        End While
                        tokens.Add(New Token(TokenType.Identifier, identifier, startLine, startColumn))
                    Else
                        ' Any other character, such as ';', is consumed and discarded so the loop
                        ' always makes progress.
                        ReadChar()
                    End If
            End Select
        End While

        ' Empty input still yields this single token, so the parser always has an end marker.
        tokens.Add(New Token(TokenType.EndOfFile, "", _line, _column))
        Return tokens
    End Function
End Class
End Namespace
