Imports Quavevo.Miteren.Ontology

Namespace Ontology.InnerWorld.Hall
Public Class TimeCluster
    Implements Utility.IJSONSerialisizble

    '''<summary>
    '''A name for better retrival
    '''</summary>
    Public Property Name As String

    '''<summary>
    '''A short description what this time cluster is about. Keywords mostly to detect what happend here is maybe important for matching right away.
    '''</summary>
    Public Property Description As String

    Public Property StartTime As Date

    Public Property EndTime As Date

    Public Property ParrentCluster As TimeCluster
    Public Property Bias As Double

    Public Function GetDuration() As Double
        ' Fractional minutes; negative when EndTime is before StartTime.
        Return (Me.EndTime - Me.StartTime).TotalMinutes
    End Function

    Public Function IsActive() As Boolean
        Dim currentTime As Date = DateTime.UtcNow()

        ' Both bounds count as active. The check uses UtcNow, and Date comparison ignores Kind, so
        ' StartTime and EndTime must be in UTC.
        If currentTime < StartTime OrElse currentTime > EndTime Then
            Return False
        End If

        Return True
    End Function

    Public Function GetTotalBias() As Double
        ' Sums up the whole parent chain. Example: 0.1 with parent 0.2 and grandparent 0.3 gives
        ' 0.6. A cycle in ParrentCluster recurses without end.
        Dim bias As Double = Me.Bias

        If Not Me.ParrentCluster Is Nothing Then
            bias += Me.ParrentCluster.GetTotalBias()
        End If

        Return bias
    End Function


    Public Property [uuid] As Guid

    Public Property Context As Guid

    Public Property Iteration As Guid

    Public Function ToJSON() As String Implements Utility.IJSONSerialisizble.ToJSON
        Return Utility.SerializeObject(Of TimeCluster)(Me)
    End Function
End Class
End Namespace
