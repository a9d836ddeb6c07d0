''' <summary>
''' One behaviour analysis (DBT "Verhaltensanalyse") as it is written to a *.2eva file.
''' </summary>
Public Class DataObjectVerhaltensanalyse2E
    Public Property VerhaltensanaylseZu As String
    Public Property ReizFuerProblemVerhalten As String
    Public Property AnfealligkeitsFaktoren As String
    Public Property Gedaken As String
    Public Property Gefuele As String
    Public Property KoerperlicheReaktion As String
    Public Property Problemverhalten As String
    Public Property KonsequenzenKurzfristig As String
    Public Property KonsequzenzenLangfristig As String
    Public Property SituationVerändern As String
    Public Property AnfaeligkeitsfaktorenVerginern As String
    Public Property AndersReagieren As String
    Public Property ZukunftHilfreicheKonsequenzenVeraenderung As String
    Public Property Bezugsgruppe1 As String
    Public Property Bezugsgruppe2 As String
    Public Property Bezugsgruppe3 As String
    Public Property AbgenommenVon As String
End Class
