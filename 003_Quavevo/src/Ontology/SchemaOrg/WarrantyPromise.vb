Namespace Ontology.SchemaOrg
    ''' <summary>
    ''' Defines a warranty for a product or a promise for a service.
    ''' </summary>
    Public Class WarrantyPromise
        Inherits StructuredValue
        ''' <summary>
        ''' The duration of coverage of the warranty promise.
        ''' </summary>
        Public Property DurationOfWarranty() As QuantitativeValue
        ''' <summary>
        ''' The scope of the warranty promise.
        ''' </summary>
        Public Property WarrantyScope() As WarrantyScope
        ''' <summary>
        ''' Parameterless constructor, so an instance can be created first and its properties set
        ''' afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
End Namespace
