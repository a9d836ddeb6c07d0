Namespace DecisionSupport
Public Class DecisionOption
    Public Property Name As String
    Public Property Description As String
    Public Property Weight As Integer      ' 1 – 10
    Public Property IsActive As Boolean
    Public Property RelatedType As String  ' z. B. "Concert", "Movie"
    Public Property Tags As New List(Of String)
    Public Property Priority As Integer      ' Optional: Höherer Wert = höhere Priorität
    Public Property Source As String         ' Optional: Herkunft der Empfehlung (z.B. „Freund A“)
    ''' <summary>
    ''' Only this dictionary feeds DecisionMatrix scores; Weight, Priority and IsActive are not used
    ''' there.
    ''' </summary>
    Public Property Scores As New Dictionary(Of String, Double)
End Class
End Namespace
