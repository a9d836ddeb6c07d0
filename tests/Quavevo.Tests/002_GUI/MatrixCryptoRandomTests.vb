Imports Quavevo.GUI

Public Class MatrixCryptoRandomTests
    ' The rain picks letters with Next(0, Length - 1), so both bounds must come out.
    <Fact>
    Public Sub NextGivesEveryValueFromMinToMax()
        Dim random As New MatrixCryptoRandom
        Dim seen = Enumerable.Range(0, 2000).Select(Function(i) random.Next(0, 3)).Distinct().OrderBy(Function(v) v)
        Assert.Equal({0, 1, 2, 3}, seen)
    End Sub
End Class
