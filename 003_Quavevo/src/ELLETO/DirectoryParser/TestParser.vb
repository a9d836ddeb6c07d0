' Console harness that runs two sample inputs through Lexer, Parser and a printing visitor.
' RunTest chains the three stages and reports the message of the first exception instead of
' letting it escape. AstVisualizer prints each node on its own line, indented two spaces per
' nesting level, with references after colons and any path in parentheses. In test 1, for example,
' campus prints at two spaces, and its '(PathOnly)' child and haus-g print at four.
Imports Quavevo.ELLETO.DirectoryParser

Namespace ELLETO.DirectoryParser
Module TestParser

    ' Hauptprozedur zum Starten der Tests
    Sub Main()
        ' Testfall 1: Verschachtelte Struktur
        Dim testCase1 As String = " @campus{" & vbCrLf &
            "    @(./campus/)" & vbCrLf &
            "    @haus-g{" & vbCrLf &
            "        @(./campus/haus-g/)" & vbCrLf &
            "        @quavevo{" & vbCrLf &
            "            @(./campus/haus-g/quavevo/)" & vbCrLf &
            "            @alice{" & vbCrLf &
            "                @(./campus/haus-g/quavevo/alice/)" & vbCrLf &
            "            }" & vbCrLf &
            "            @bob{" & vbCrLf &
            "                @(./campus/haus-g/quavevo/bob/)" & vbCrLf &
            "            }" & vbCrLf &
            "        }" & vbCrLf &
            "    }" & vbCrLf &
            "}"
        ' Testfall 2: Anonymer Block mit Referenzen
        Dim testCase2 As String = " @{" & vbCrLf &
            "    @campus:haus-g:quavevo{" & vbCrLf &
            "    }" & vbCrLf &
            "}"

        Console.WriteLine("--- Test 1 ---")
        RunTest(testCase1)
        Console.WriteLine(vbCrLf & "--- Test 2 ---")
        RunTest(testCase2)
    End Sub

    ' Führt Lexer und Parser auf dem gegebenen Input aus
    Public Sub RunTest(input As String)
        ' A failure in the lexer or parser lands in the Catch, so the later stages are skipped for
        ' that input.
        Try
            ' 1. Lexer
            Dim lexer As New Lexer(input)
            Dim tokens As List(Of Token) = lexer.Tokenize()
            ' The count includes the final EndOfFile token. Test 2 yields 12: @ { @ campus :
            ' haus-g : quavevo { } } and EndOfFile.
            Console.WriteLine("Lexer erfolgreich. " & tokens.Count & " Tokens generiert.")

            ' 2. Parser
            Dim parser As New Parser(tokens)
            Dim ast As RootNode = parser.Parse()
            Console.WriteLine("Parser erfolgreich.")

            ' 3. Visualisierung
            Dim visitor As New AstVisualizer()
            ast.Accept(visitor)

        Catch ex As Exception
            Console.WriteLine("Fehler: " & ex.Message)
        End Try
    End Sub

    ' Eine einfache Klasse, die dem Visitor-Muster folgt, um den AST auszugeben
    Public Class AstVisualizer
        Implements IVisitor

        ''' <summary>
        ''' Depth state shared by both Visit overloads. Each overload raises it before visiting
        ''' children and lowers it afterwards, so it returns to its previous value.
        ''' </summary>
        Private _indent As Integer = 0

        Public Sub Visit(node As RootNode) Implements IVisitor.Visit
            Console.WriteLine("Root")
            ' Top-level definitions therefore print with two spaces of indentation.
            _indent += 2
            For Each definition As DirectoryNode In node.Definitions
                definition.Accept(Me)
            Next
            _indent -= 2
        End Sub

        Public Sub Visit(node As DirectoryNode) Implements IVisitor.Visit
            Dim indentation As String = New String(" "c, _indent)
            ' For test 2 this prints '  @(Anonymous)' and then '    @campus:haus-g:quavevo'.
            Console.Write(indentation & "@" & node.Name)
            
            If node.References.Count > 0 Then
                Console.Write(":" & String.Join(":", node.References.ToArray()))
            End If
            
            ' Only path-only nodes carry a path, so they print as '@(PathOnly) (./campus/)'.
            If Not String.IsNullOrEmpty(node.Path) Then
                Console.Write(" (" & node.Path & ")")
            End If
            Console.WriteLine()

            ' Children are printed two spaces deeper than this node.
            _indent += 2
            For Each child As DirectoryNode In node.Children
                child.Accept(Me)
            Next
            _indent -= 2
        End Sub
    End Class

End Module
End Namespace
