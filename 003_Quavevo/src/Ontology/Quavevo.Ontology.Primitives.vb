Namespace Ontology
    ''' <summary>
    ''' Generischer Collection-Typ für Schema.org Properties (MVP: List(Of T)).
    ''' Liefert einen impliziten Konvertierungsoperator: ein einzelnes T wird zu einer Liste [T].
    ''' </summary>
    Public Class SchemaList(Of T)
        Inherits List(Of T)

        ''' <summary>
        ''' Initialisiert eine leere Liste.
        ''' </summary>
        Public sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initialisiert eine Liste mit einem Startelement.
        ''' </summary>
        Public sub New(item As T)
            MyBase.New()
            ' A Nothing item is still added, which gives a one-element list.
            Add(item)
        End Sub

        ' Implizite Konvertierung: T -> SchemaList(Of T)
        Public Overloads Shared Widening Operator CType(item As T) As SchemaList(Of T)
            ' A single T can be assigned where a SchemaList(Of T) is expected, e.g. "a" becomes a
            ' one-element list.
            Return New SchemaList(Of T)(item)
        End Operator
    End Class
End Namespace
