Imports Quavevo.Valrebex.Weldedex

Public Class WeldedexTests
    Private Shared Function Entry(config As String) As Verhaltensanalyse_NewEntry
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "Quavevo.config"), config)
        Dim main As New Quavevo.Host.MainForm With {.Controller = New Quavevo.Valrebex.UI.QuavevoController(dir)}
        Dim f As New Verhaltensanalyse_NewEntry With {.MdiParent = main}
        UiHelper.AnswerBoxes(AddressOf main.Show)
        f.Show()
        For Each box In AllControls(f).OfType(Of TextBoxBase)()
            box.Text = box.Name & " Text"
        Next
        Return f
    End Function

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    <Fact>
    Public Sub CompleteEntryIsSavedAsJson()
        Dim f = Entry("sk-ad.haus2.2e.dbt.saveproviver_va=2E_FileJSON_FileProvier")
        Dim target = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".2eva")
        Field(Of SaveFileDialog)(f, "skFileSaver").FileName = target
        Dim boxes = UiHelper.AnswerBoxes(AddressOf Field(Of Button)(f, "OK_Button").PerformClick)
        Assert.Empty(boxes)
        Dim json = File.ReadAllText(target)
        Assert.Equal(17, json.Split(New String() {"Text"""}, StringSplitOptions.None).Length - 1)
        Assert.Contains("""AbgenommenVon"":""aproved_from Text""", json)
        Assert.Contains("""Bezugsgruppe3"":""peergroup3 Text""", json)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub EmptyFieldWarnsAndMissingConfigurationIsReported()
        Dim f = Entry("")
        Field(Of TextBox)(f, "peergroup2").Text = ""
        Assert.Equal({"2E DBT-Verhaltensanalyse"}, UiHelper.AnswerBoxes(AddressOf Field(Of Button)(f, "OK_Button").PerformClick))
        Field(Of TextBox)(f, "peergroup2").Text = "x"
        Assert.Equal({Quavevo.Valrebex.Public.ValrebexQuavevoApplicationName}, UiHelper.AnswerBoxes(AddressOf Field(Of Button)(f, "OK_Button").PerformClick))
        ' Nothing was saved, so the entry stays open.
        Assert.False(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub StimmungOpensTheMoodDialogAndFertigNeedsAMood()
        Dim main As New Quavevo.Host.MainForm
        Dim window As New WeldedexWindow With {.MdiParent = main}
        UiHelper.AnswerBoxes(AddressOf main.Show)
        window.Show()
        Field(Of Button)(window, "Button2").PerformClick()
        Dim f = main.MdiChildren.OfType(Of qeFeelCounter)().Single()
        Assert.Single(UiHelper.AnswerBoxes(AddressOf Field(Of Button)(f, "OK_Button").PerformClick))
        Field(Of Button)(f, "Button4").PerformClick()
        Assert.Equal(4, f.CurrentCedomSelection)
        Assert.Empty(UiHelper.AnswerBoxes(AddressOf Field(Of Button)(f, "OK_Button").PerformClick))
        Assert.Equal(DialogResult.OK, f.DialogResult)
    End Sub

    <Fact>
    Public Sub QueueKeepsInsertionOrder()
        Dim q As New WeldedexQuere(Of String)
        q.Add("a") : q.Add("b") : q.Add("c")
        q.Kill("b")
        Assert.Equal({"a", "c"}, q.ToArray())
        q.Kill()
        Assert.Empty(q)
        ' StackQuere's Flush empties its queue.
        Dim stack As New StackQuere
        stack.Insert("a") : stack.Insert("b")
        stack.Flush()
        Assert.Empty(CType(GetType(StackQuere).GetField("Quere", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(stack), WeldedexQuere(Of String)))
    End Sub
End Class
