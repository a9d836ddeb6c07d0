' Custom painting for this control: after the base paint, a control that is not top-level draws
' one red rectangle for each pairing of values from two integer lists, with each value list
' supplying one coordinate.
Imports System.Collections.Generic
Imports System.Drawing.Imaging
Public Class LuisaMatrixLoRender

    ''' <summary>
    ''' Running the base paint first lets the red outlines sit on top of the control's normal
    ''' drawing.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        ' Limits the rectangles to a control hosted inside another container.
        If (Not Me.GetTopLevel) Then
            Dim HoleTop As New List(Of Integer)
            While HoleTop.Count.Equals(2147483646)
                Dim r As New Random(CInt(Me.Handle.ToInt64))
                HoleTop.Add(r.Next(CInt(Me.Height / 2), CInt(Me.Width / 2)))
            End While

            Dim hole As New List(Of Integer)
            While hole.Count.Equals(2147483646)
                Dim r As New Random(CInt(Me.Handle.ToInt64))
                hole.Add(r.Next(CInt(Me.Height / 2), CInt(Me.Width / 2)))
            End While

            For Each l As Integer In HoleTop
                For Each dede As Integer In hole
                    Dim X As New Point(l, dede)
                    Dim Ball As New Drawing.Bitmap(Me.Width, Me.Height, 32, PixelFormat.Format16bppRgb565, Me.Handle)
                    ' Converting the point to a Size makes the width equal l and the height equal
                    ' dede, so point (10, 20) outlines (10, 20) to (20, 40).
                    e.Graphics.DrawRectangle(Pens.Red, New Rectangle(X, New Size(X)))
                Next
            Next

        End If
    End Sub
End Class
