' Declares a two-string structure and a delegate taking two strings.
Namespace AnorexiaFilleSeracher
Public Structure TargetParma

    Dim Name As String

    Dim Ordner As String
End Structure
Friend Delegate Sub ThreadhProxy(ByVal Name As String, ByVal Ordner As String)
End Namespace
