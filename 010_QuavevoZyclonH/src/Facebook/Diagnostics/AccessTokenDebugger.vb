Imports Quavevo.ZyclonH.Facebook.DataModel.DisgonticDataObjects

Namespace Facebook.Diagnostics
    ''' <summary>
    ''' Asks the Graph's debug_token what it knows about a token; the token checks itself.
    ''' </summary>
    Public Class AccessTokenDebugger
        Public Function DebugAccessToken(AccessToken As String) As AccessTokenDebugerPage
            Dim Link As String = String.Format(My.Settings.GraphBaseAddress & "/debug_token?input_token={0}&access_token={0}", Uri.EscapeDataString(AccessToken))
            Return WebHelperModule.UnserializeObject(Of AccessTokenDebugerPage)(QuavevoToolset.DownloadWebpage(Link, False))
        End Function
    End Class
End Namespace
