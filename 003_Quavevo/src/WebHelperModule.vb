Imports System.Collections.Specialized
Imports System.Net

Public Module WebHelperModule
    Public Function UnserializeObject(Of T)(json As String) As T
        Return Utility.UnserializeStructObject(Of T)(json)
    End Function

    ''' <summary>
    ''' Posts a message to the feed of the Facebook account whose token the program holds in its
    ''' runtime setting FacebookAccesToken.
    ''' </summary>
    Public Sub PostToFacebook(message As String)
        Dim token As String = QuavevoToolset.LocalController.RuntimeSettings.Value("FacebookAccesToken")
        Using wc As New WebClient()
            wc.UploadValues(My.Settings.GraphBaseAddress & "/me/feed", "POST", New NameValueCollection From {{"message", message}, {"access_token", token}})
        End Using
    End Sub
End Module
