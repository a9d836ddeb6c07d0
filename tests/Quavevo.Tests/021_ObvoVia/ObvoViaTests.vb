Imports Quavevo.Office.ObvoVia

Public Class ObvoViaTests
    ' The jhWebAdmin panel (WMI objects on pc01.example, LuisaBrix, data set) constructs and shows.
    <Fact>
    Public Sub JhWebAdminOpens()
        Using f As New Form, panel As New jhWebAdmin
            f.Controls.Add(panel)
            f.Show()
            Application.DoEvents()
            Assert.True(panel.Visible)
            Assert.IsType(Of LuisaMatrixLoRender)(panel.Controls.Cast(Of Control)().Single())
        End Using
    End Sub
End Class
