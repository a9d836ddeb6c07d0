' Turns text into a dash-separated string of two-digit codes, one per character. Transcoode first
' collects a code and a "-" for each character in a list, then joins the list and drops the final
' dash. Problems while joining or trimming are written to the application's default file log under
' the "QuavevoDecryptionAlgoritmus" category rather than raised.
Namespace QuavevoAppwork.Xcoode.Transcoder
Public Class InvokeTranscoode

    ''' <summary>
    ''' Example: "abz" gives "01-02-26". Only lowercase a–z and ä, ö, ü have codes, so uppercase
    ''' letters, digits and spaces add no digits, and "a?b" gives "01--02".
    ''' </summary>
    Function Transcoode(ByVal DataText As String) As String
        Dim Datastream As New List(Of String)
        For Each Dcodee In DataText
            Select Case Dcodee
                Case "a"
                    Datastream.Add("01")
                Case "b"
                    Datastream.Add("02")
                Case "c"
                    Datastream.Add("03")
                Case "d"
                    Datastream.Add("04")
                Case "e"
                    Datastream.Add("05")
                Case "f"
                    Datastream.Add("06")
                Case "g"
                    Datastream.Add("07")
                Case "h"
                    Datastream.Add("08")
                Case "i"
                    Datastream.Add("09")
                Case "j"
                    Datastream.Add("10")
                Case "k"
                    Datastream.Add("11")
                Case "l"
                    Datastream.Add("12")
                Case "m"
                    Datastream.Add("13")
                Case "n"
                    Datastream.Add("14")
                Case "o"
                    Datastream.Add("15")
                Case "p"
                    Datastream.Add("16")
                Case "q"
                    Datastream.Add("17")
                Case "r"
                    Datastream.Add("18")
                Case "s"
                    Datastream.Add("19")
                Case "t"
                    Datastream.Add("20")
                Case "u"
                    Datastream.Add("21")
                Case "v"
                    Datastream.Add("22")
                Case "w"
                    Datastream.Add("23")
                Case "x"
                    Datastream.Add("24")
                Case "y"
                    Datastream.Add("25")
                Case "z"
                    Datastream.Add("26")
                ' The umlauts carry on the numbering after z, so codes run from 01 to 29.
                Case "ä"
                    Datastream.Add("27")
                Case "ö"
                    Datastream.Add("28")
                Case "ü"
                    Datastream.Add("29")
            End Select
            ' The separator is added after every character, matched or not. This is why unmatched
            ' characters show up as empty slots between dashes.
            Datastream.Add("-")
        Next
        Dim DataStreama As String = String.Empty
        ' Each entry is appended in order. A failure is logged and the loop moves on to the next
        ' entry.
        For Each Dcode In Datastream
            Try
                DataStreama = DataStreama & Dcode
            Catch ex As Exception
                My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "QuavevoDecryptionAlgoritmus")
            End Try
        Next
        Try
            ' This removes the dash left after the last character. For empty input the string is
            ' empty, Remove(-1, 1) throws, the error is logged, and an empty string is returned.
            DataStreama = DataStreama.Remove(DataStreama.Length - 1, 1)
        Catch ex As Exception
            My.Application.Log.DefaultFileLogWriter.WriteLine(ex.Message, "QuavevoDecryptionAlgoritmus")
        End Try
        Return DataStreama
    End Function
End Class
End Namespace
