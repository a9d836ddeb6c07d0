''' <summary>Test helper: shows a form and closes every message box it raises meanwhile.</summary>
Public Module UiHelper
    Public Sub ShowClosingMessageBoxes(f As Form)
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.OfType(Of Form).Where(Function(o) o.GetType().Name.Contains("MessageBox")).ToList()
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            f.Show()
            Application.DoEvents()
        End Using
    End Sub
End Module
