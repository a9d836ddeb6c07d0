''' <summary>
''' Marks a class with the id of the Azure tenant it belongs to.
''' </summary>
<AttributeUsage(AttributeTargets.Class)>
Public Class AzureTenantAttribute
    Inherits Attribute

    Public Sub New(tenantId As String)
    End Sub
End Class
