' Stand-in for the remote COM server "5" on app-host.example that CreateObject(5, "app-host.example") reaches in
' the plug-in error mode "root": it records the redirects it is asked for, and sends nothing anywhere.
Imports System.Collections.Generic

<System.Runtime.InteropServices.ProgId("5")>
Public Class AppHostServer
    Public Shared ReadOnly Redirects As New List(Of String)

    Public Function ifResultat(site As String) As AppHostResult
        Return New AppHostResult(site)
    End Function
End Class

Public Class AppHostResult
    Private ReadOnly _site As String

    Public Sub New(site As String)
        _site = site
    End Sub

    Public Sub RedirectTo(url As String)
        AppHostServer.Redirects.Add(_site & " -> " & url)
    End Sub
End Class
