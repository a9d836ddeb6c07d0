Imports Quavevo.Velvevia.GALDARO

Public Class VelveviaTests
    ' "Init and Connect Velvevia" starts the counter and disables the button.
    <Fact>
    Public Sub InitAndConnectAdvancesCounter()
        Using f As New VelveviaMainApplication
            f.Show()
            Dim button = CType(f.Controls.Find("Button1", True)(0), Button)
            button.PerformClick()
            Dim until = DateTime.Now.AddSeconds(5)
            While f.Controls.Find("AccesValue1", True)(0).Text = "000000.0" AndAlso DateTime.Now < until
                Application.DoEvents()
            End While
            Dim port1 = CDbl(f.Controls.Find("AccesValue1", True)(0).Text.Split("."c)(0))
            Dim port2 = CDbl(f.Controls.Find("AccesValue2", True)(0).Text.Split("."c)(0))
            Assert.True(port1 > 0)
            Assert.Equal(port1, port2)
            Assert.False(button.Enabled)
            f.Close()
        End Using
    End Sub
End Class
