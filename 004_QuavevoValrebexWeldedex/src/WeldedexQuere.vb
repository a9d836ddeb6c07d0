''' <summary>
''' Eine generische Quere für Qes.
''' </summary>
Public Class WeldedexQuere(Of QE As Class)
    Inherits Hbase
    Implements IEnumerable(Of QE)
    ''' <summary>
    ''' Backing list keeps insertion order and accepts duplicates and Nothing, since List does no
    ''' checks.
    ''' </summary>
    Protected qeler As New List(Of QE)

    Public Sub Add(ByVal value As QE)
        qeler.Add(value)
    End Sub

    Public Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of QE) Implements System.Collections.Generic.IEnumerable(Of QE).GetEnumerator
        Return qeler.GetEnumerator()
    End Function

    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return qeler.GetEnumerator()
    End Function

    ''' <summary>
    ''' Index returns the element count, not a position; Capazity is the list's allocated size,
    ''' which is at least the count.
    ''' </summary>
    ReadOnly Property Index() As Integer
        Get
            Return qeler.Count
        End Get
    End Property
    ReadOnly Property Capazity() As Integer
        Get
            Return qeler.Capacity
        End Get
    End Property
    ''' <summary>
    ''' Uses the default equality of QE, so reference equality unless QE overrides Equals.
    ''' </summary>
    Function Cointains(ByVal request As QE) As Boolean
        Return qeler.Contains(request)
    End Function
    ''' <summary>Alle Dinge von der Queue nehmen.</summary>
    Sub Kill()
        qeler.Clear()
    End Sub
    ''' <summary>Spezifie Elemente von der Queue nehmen.</summary>
    ''' <param name="target">Wer soll weg?</param>
    Sub Kill(ByVal target As QE)
        ' Removes only the first matching occurrence; a missing target is silently ignored.
        qeler.Remove(target)
    End Sub
End Class
