''' <summary>
''' Lets the user choose an image, previews it by loading it asynchronously into the picture box,
''' and posts it with the rich text box's text through the assigned client's account. InnerClient
''' must be set before Save, because its setter hooks up the event source whose upload progress
''' drives the progress bar and whose completion closes the window. Save does nothing if the chosen
''' file no longer exists.
''' </summary>
Public Class UploadImmage

    Protected _InnerClient As Facebook.FacebookClient
    Public Property InnerClient As Facebook.FacebookClient
        Get
            Return _InnerClient
        End Get
        Set(value As Facebook.FacebookClient)
            AccountController = value.Account
            _InnerClient = value
        End Set
    End Property

    Protected WithEvents AccountController As Facebook.FacebookAccountInfo

    Public Sub Open()
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return
        Me.PictureBox1.LoadAsync(OpenFileDialog1.FileName)
    End Sub

    Public Sub Save()
        If Not System.IO.File.Exists(OpenFileDialog1.FileName) Then Return
        AccountController.PostImage(OpenFileDialog1.FileName, RichTextBox1.Text)
    End Sub

    Private Sub AccountController_FacebookUploadFertig(sender As Object, e As System.Net.UploadFileCompletedEventArgs) Handles AccountController.FacebookUploadFertig
        Me.Close()
    End Sub

    Private Sub AccountController_FacebookUploadProgessChange(sender As Object, e As System.Net.UploadProgressChangedEventArgs) Handles AccountController.FacebookUploadProgessChange
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

End Class
