' Declares the jhWebAdmin class with no members in its body.
Imports System.Management
Imports Quavevo.UI.Controlls

Public Class jhWebAdmin

End Class
