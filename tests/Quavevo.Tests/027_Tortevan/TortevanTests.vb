Imports System.Diagnostics
Imports Quavevo.Tortevan.MG4E.Loader

Public Class TortevanTests
    Private Class Loader
        Inherits TorteVan_MG4E_Loader
        Public Sub New(path As String, atHit1Back2 As Integer)
            MyBase.New(path)
            xHit1Back2 = atHit1Back2
        End Sub
    End Class

    Private Shared Function Text(f As Form, name As String) As String
        Return f.Controls.Find(name, True).Single().Text
    End Function

    ' Shows the loader on a file holding data and waits until the last character is shown.
    Private Shared Function Run(data As String, Optional atHit1Back2 As Integer = 0) As Form
        Dim path As String = IO.Path.GetTempFileName()
        File.WriteAllText(path, data)
        Dim f As New Loader(path, atHit1Back2)
        f.Show()
        Dim last As String = String.Format("{0}/{0}", data.Length - 1)
        Dim watch = Stopwatch.StartNew()
        While Text(f, "Label5") <> last AndAlso watch.ElapsedMilliseconds < 20000
            Application.DoEvents()
        End While
        File.Delete(path)
        Return f
    End Function

    ' The file is stepped through, '@', 'r' and A/M/a/m are counted, the title comes from Quavevo.config.
    <Fact>
    Public Sub StepsThroughFileWithCountersAndTitle()
        Using f = Run("@rMa@xE")
            Assert.Equal("6/6", Text(f, "Label5"))
            Assert.Equal("E", Text(f, "Label4"))
            Assert.Equal(Color.Red, f.Controls.Find("Label4", True).Single().ForeColor)
            Assert.Equal("00000x2", Text(f, "Label1"))
            Assert.Equal("00000x1", Text(f, "Label2"))
            Assert.Equal("00000x2", Text(f, "Label3"))
            Assert.Equal("TorteVan MG4E-Loader", f.Text)
        End Using
    End Sub

    ' The 'r' counter runs on its own counters, whatever the '@' counters hold.
    <Fact>
    Public Sub RCounterIgnoresAtCounters()
        Using f = Run("rr", atHit1Back2:=9)
            Assert.Equal("00000x2", Text(f, "Label2"))
        End Using
    End Sub
End Class
