''' <summary>
''' Describes one request by URL and host, stamped with the local creation time and a new random
''' Guid at construction. The host is extracted from the URL through System.Uri; if the URL cannot
''' be parsed, for example a relative or empty string, a fixed placeholder host is stored instead.
''' Setting Url later does not update Host, and ToString reports the id, host and creation time.
''' </summary>
Public Class QuavevoRequest
    Private _host As String
    Private _url As String
    Private _requestTimestamp As DateTime
    Private _requestId As Guid


    Public Property Host As String
        Get
            Return _host
        End Get
        Set(value As String)
            _host = value
        End Set
    End Property


    Public Property Url As String
        Get
            Return _url
        End Get
        Set(value As String)
            _url = value
        End Set
    End Property


    Public ReadOnly Property RequestId As Guid
        Get
            Return _requestId
        End Get
    End Property

    Public Sub New(initialUrl As String)
        Me._url = initialUrl
        Me._host = ExtractHostFromUrl(initialUrl)

        Me._requestTimestamp = DateTime.Now
        Me._requestId = Guid.NewGuid()
    End Sub

    Private Function ExtractHostFromUrl(url As String) As String
        Try
            Dim uriObject As New Uri(url)
            Return uriObject.Host
        Catch
            Return "unknown.quavevo.example"
        End Try
    End Function

    Public Overrides Function ToString() As String
        Return $"[ID: {Me.RequestId}] Request to {Me.Host} at {Me._requestTimestamp}"
    End Function
End Class
