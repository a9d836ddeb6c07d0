''' <summary>
''' Button2 opens a new qeFeelCounter, without blocking, as another child of the same MDI parent.
''' </summary>
Public Class WeldedexWindow

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim window As qeFeelCounter = New qeFeelCounter()
        window.MdiParent = Me.MdiParent
        window.Show()
    End Sub
End Class
