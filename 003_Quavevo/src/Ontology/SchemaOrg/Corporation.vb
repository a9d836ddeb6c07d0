' Organization subtype adding ISIN code, ticker symbol, legal form and QuantitativeValue employee
' count.
Namespace Ontology.SchemaOrg

    Public Class Corporation : Inherits Organization

        Public Property IsinCode As String

        Public Property TickerSymbol As String

        Public Property NumberOfEmployees As QuantitativeValue

        Public Property LegalForm As String

    End Class

End Namespace
