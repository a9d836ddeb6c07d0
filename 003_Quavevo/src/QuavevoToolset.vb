Imports System.Net
Imports Quavevo.Valrebex.UI

Namespace QuavevoToolset
    Public Module QuavevoToolset
        Public Const DocTypePublicHTML40 As String = "<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 4.0//EN"">"

        ''' <summary>The controller of the running program; the main window sets it.</summary>
        Public Property LocalController As QuavevoController

        ''' <summary>Reads a page with an HTTP GET (UTF-8). Callers pass False as flag; it changes nothing.</summary>
        Public Function DownloadWebpage(url As String, Optional flag As Boolean = False) As String
            Using wc As New WebClient()
                wc.Encoding = Text.Encoding.UTF8
                Return wc.DownloadString(url)
            End Using
        End Function

        ''' <summary>Seconds since 1970-01-01 UTC; a date of unspecified kind counts as local time.</summary>
        Public Function ConvertDateToUnixTimestamp(value As Date) As Long
            Return New DateTimeOffset(value).ToUnixTimeSeconds()
        End Function
    End Module
End Namespace

Namespace Global
    ''' <summary>Common base class of the program's controller and analysis classes.</summary>
    Public Class Hbase
    End Class
End Namespace
