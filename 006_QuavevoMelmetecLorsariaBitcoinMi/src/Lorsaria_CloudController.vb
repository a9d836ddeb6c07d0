Imports System.IO
Imports System.Net

Public Class Lorsaria_CloudController
    Inherits Hbase
    Public Sub GetData()
        ' Create a request for the URL. 
        Dim request As WebRequest = WebRequest.Create(My.Settings.CexBaseAddress & "/api/ghash.io/hashrate")
        request.Method = "POST"
        Dim postData As String = "This is a test that posts this string to a Web server."
        ' Convert the string into a byte array.
        Dim byteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(postData)
        ' Set the ContentType property of the WebRequest.
        request.ContentType = "application/x-www-form-urlencoded"
        Using dataStream As Stream = request.GetRequestStream()
            dataStream.Write(byteArray, 0, byteArray.Length)
        End Using
        request.GetResponse().Close()
    End Sub
End Class
