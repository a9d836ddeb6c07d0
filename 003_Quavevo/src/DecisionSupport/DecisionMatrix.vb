' Computes one weighted total per option. For each option it sums score times criterion weight
' over every criterion the option has a score for.
Namespace DecisionSupport

Public Class DecisionMatrix
    Public Property Criteria As New List(Of Criterion)
    Public Property Options As New List(Of DecisionOption)

    Public Function CalculateScores() As Dictionary(Of String, Double)
        Dim scores As New Dictionary(Of String, Double)
        For Each [option] In Me.Options
            Dim totalScore As Double = 0
            For Each criterion In Me.Criteria
                ' A criterion the option has no score for adds nothing, so it counts as zero
                ' rather than causing an error.
                If [option].Scores.ContainsKey(criterion.Name) Then
                    totalScore += [option].Scores(criterion.Name) * criterion.Weight
                End If
            Next
            ' Options that share a name overwrite each other here, so the last one in the list
            ' wins.
            scores([option].Name) = totalScore
        Next
        Return scores
    End Function
End Class
End Namespace
