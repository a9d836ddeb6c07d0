Namespace Valrebex.Public
    Public Module ValrebexPublic
        Public Const ValrebexQuavevoApplicationName As String = "Valrebex Quavevo"
    End Module
End Namespace
