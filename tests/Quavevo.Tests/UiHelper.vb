''' <summary>Test helper: runs UI code and answers every modal box it raises meanwhile.</summary>
Public Module UiHelper
    ''' <summary>
    ''' Runs the action while message boxes are closed and file dialogs are accepted; returns the
    ''' captions of the message boxes.
    ''' </summary>
    Public Function AnswerBoxes(action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.OfType(Of Form).Concat({Form.ActiveForm}).Where(Function(x) x IsNot Nothing).Distinct().ToList()
                                            Dim name = box.GetType().Name
                                            If name.Contains("MessageBox") Then
                                                captions.Add(box.Text)
                                                box.Close()
                                            ElseIf name = "DialogForm" Then
                                                Accept(box)
                                            End If
                                        Next
                                    End Sub
            closer.Start()
            action()
            Application.DoEvents()
        End Using
        Return captions
    End Function

    ''' <summary>Presses the accepting button of a file dialog (the file name was set before it opened).</summary>
    Private Sub Accept(dialog As Control)
        Dim stack As New Stack(Of Control)({dialog})
        While stack.Count > 0
            Dim c = stack.Pop()
            If TypeOf c Is Button AndAlso {"&Save", "Save", "&Open", "Open", "OK", "&OK"}.Contains(c.Text) Then
                CType(c, Button).PerformClick()
                Return
            End If
            For Each child As Control In c.Controls
                stack.Push(child)
            Next
        End While
    End Sub

    ''' <summary>A designer field of a form or control (Friend in its assembly).</summary>
    Public Function Field(Of T)(owner As Object, name As String) As T
        Return CType(owner.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(owner), T)
    End Function

    Public Sub ShowClosingMessageBoxes(f As Form)
        AnswerBoxes(AddressOf f.Show)
    End Sub
End Module
