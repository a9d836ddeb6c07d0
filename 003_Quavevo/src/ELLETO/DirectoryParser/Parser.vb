' Recursive-descent parser that turns the lexer's tokens into a RootNode whose Definitions are the
' top-level DirectoryNodes. Check inspects the current token, and Match consumes it or throws with
' its line and column. ParseDirectoryNode recurses for each '@' inside a brace block. Tokens that
' do not begin an '@' form are skipped rather than rejected, both at top level and inside blocks.
Namespace ELLETO.DirectoryParser
Public Class Parser

    Private ReadOnly _tokens As List(Of Token)
    Private _pos As Integer = 0

    Public Sub New(tokens As List(Of Token))
        Me._tokens = tokens
    End Sub

    Private Function CurrentToken() As Token
        If _pos >= _tokens.Count Then Return New Token(TokenType.EndOfFile, "", 0, 0)
        Return _tokens(_pos)
    End Function

    Private Function Match(type As TokenType) As Token
        Dim token As Token = CurrentToken()
        If token.Type = type Then
            _pos += 1
            Return token
        End If
        ' There is no recovery: the first mismatch aborts the whole parse with this message.
        Throw New Exception($"Unerwartetes Token {token.Type} an Zeile {token.Line}, Spalte {token.Column}. Erwartet wurde {type}.")
    End Function

    Private Function Check(type As TokenType) As Boolean
        Return CurrentToken().Type = type
    End Function

    Public Function Parse() As RootNode
    Dim rootNode As New RootNode()
    While Not Check(TokenType.EndOfFile)
        If Check(TokenType.AtSign) Then
            rootNode.Definitions.Add(ParseDirectoryNode())
        Else
            ' Top-level tokens other than '@' are stepped over one at a time.
            _pos += 1
        End If
    End While
    Return rootNode
    End Function

    Private Function ParseDirectoryNode() As DirectoryNode
    Match(TokenType.AtSign)

    ' Szenario A: Nur Pfad (AtSign + Klammer)
    If Check(TokenType.OpenParen) Then
        Match(TokenType.OpenParen)
        Dim pathValue As String = Match(TokenType.PathValue).Value
        Match(TokenType.CloseParen)
        ' Path-only entries become their own child nodes named '(PathOnly)'. In '@campus{
        ' @(./campus/) }' the path therefore does not set campus's Path; it appears as a child of
        ' campus.
        Return New DirectoryNode("(PathOnly)", pathValue)
    End If

    ' Szenario B: Anonymous Block (AtSign + Curly Klammer)
    If Check(TokenType.OpenBrace) Then
        Match(TokenType.OpenBrace)
        Dim anonymousNode As New DirectoryNode("(Anonymous)", Nothing)
        ' Stopping at EndOfFile makes an unclosed block fail in the following Match(CloseBrace)
        ' instead of looping forever.
        While Not Check(TokenType.CloseBrace) AndAlso Not Check(TokenType.EndOfFile)
            If Check(TokenType.AtSign) Then
                anonymousNode.Children.Add(Me.ParseDirectoryNode())
            Else
                _pos += 1 ' Überspringe inkorrekte Tokens
            End If
        End While
        Match(TokenType.CloseBrace)
        Return anonymousNode
    End If
    
    ' Szenario C: Identifizierter Block (AtSign + Name + optionale Curly Klammer)
    Dim nameToken As Token = Match(TokenType.Identifier)
    ' A bare identifier after '@' is required here; '@' followed by anything else throws.
    Dim directoryNode As New DirectoryNode(nameToken.Value, Nothing)
    
    ' Optionale Referenzen (z.B. :haus-g:quavevo)
    While Check(TokenType.Colon)
        Match(TokenType.Colon)
        ' Each ':' must be followed by an identifier. '@campus:haus-g:quavevo' gives the name
        ' 'campus' and the references 'haus-g' and 'quavevo', in that order.
        Dim refToken As Token = Match(TokenType.Identifier)
        directoryNode.References.Add(refToken.Value)
    End While
    
    ' Optionaler Block (z.B. { ... })
    If Check(TokenType.OpenBrace) Then
        ' Without a brace the node ends after its name and references and has no children.
        Match(TokenType.OpenBrace)
        While Not Check(TokenType.CloseBrace) AndAlso Not Check(TokenType.EndOfFile)
            If Check(TokenType.AtSign) Then
                directoryNode.Children.Add(Me.ParseDirectoryNode())
            Else
                _pos += 1 ' Überspringe inkorrekte Tokens
            End If
        End While
        Match(TokenType.CloseBrace)
    End If
    
    Return directoryNode
    End Function
End Class
End Namespace
