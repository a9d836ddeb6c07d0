Imports BeldatixFRameContentControll

Public Class HsIndexTests
    ' hs_Index.Date announces its change under the property's own name, which bindings to Date listen for.
    <Fact>
    Public Sub DateChangeIsAnnouncedAsDate()
        Dim entry As New hs_Index
        Dim changed As New List(Of String)
        AddHandler entry.PropertyChanged, Sub(s, e) changed.Add(e.PropertyName)
        entry.Date = New Date(2020, 5, 17)
        Assert.Equal({"Date"}, changed)
    End Sub
End Class
