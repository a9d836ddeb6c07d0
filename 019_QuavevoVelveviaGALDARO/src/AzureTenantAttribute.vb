''' <summary>
''' Marks a class with the id of the Azure tenant it belongs to.
''' </summary>
<AttributeUsage(AttributeTargets.Class)>
Public Class AzureTenantAttribute
    Inherits Attribute

    Public ReadOnly Property TenantId As String

    Public Sub New(tenantId As String)
        Me.TenantId = tenantId
    End Sub
End Class
