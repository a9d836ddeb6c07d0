' Declares two contracts. The first is a notifier that sends alerts and logs URL rewrites. The
' second is a type that carries a postal address and geocoordinates.
Imports Quavevo.Miteren.Matrix


Public Interface IQuavevoNotify
    Sub SendAlert(source As String, target As String, message As String)

    Sub LogRewrite(originalUrl As String, redirectedUrl As String)

End Interface


Public Interface ILocatable
    Property Address As Ontology.SchemaOrg.PostalAddress
    Property Geo As Ontology.SchemaOrg.GeoCoordinates
End Interface
