' A form that shows a ten-entry highscore table in a two-column list view. It loads the table from
' test.dat in the working directory when the form opens and saves it there when the form closes.
' Adding an entry and loading both fire the list's update event, which rebuilds the list view from
' scratch.
Namespace Higscore
Public Class EntryScore
    Private WithEvents cs As New ClassHighscore(10)

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ListView1.View = View.Details
        Me.ListView1.Columns.Add("Name")
        Me.ListView1.Columns.Add("Score")
        If IO.File.Exists("test.dat") Then cs.Load("test.dat")
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        cs.Save("test.dat")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' TextBox1 holds the name and TextBox2 the score; the score text is parsed as Integer,
        ' and non-numeric text is not added and stays in the boxes.
        Dim score As Integer
        If Not Integer.TryParse(Me.TextBox2.Text, score) Then Return
        cs.AddItem(Me.TextBox1.Text, score)

        Me.TextBox1.Text = ""
        Me.TextBox2.Text = ""
    End Sub

    Private Sub cs_HighscoreListUpdated() Handles cs.HighscoreListUpdated
        Me.ListView1.Items.Clear()
        Dim cnt As Integer = Me.cs.GetHighscoreList.Count - 1
        For i As Integer = 0 To cnt
            ' The Integer score is implicitly converted to a string for the sub-item.
            Me.ListView1.Items.Add(cs.GetHighscoreList(i).Name).SubItems.Add(cs.GetHighscoreList(i).Score)
        Next
    End Sub


End Class
End Namespace
