Namespace Miteren.Matrix

''' <summary>
''' By inheriting IBasicGridNode, every node also carries attributes, connections and applications.
''' </summary>
Public Interface INode
    Inherits Dalrotec.IBasicGridNode

    Property Id As String
    ReadOnly Property QuavevoName As String

    Property HallId As Guid
    ''' <summary>
    ''' Display Name
    ''' </summary>
    Property DisplayName As String

    Property EntityName As String

    Property Color As Drawing.Color

    Property Layer As Layer

    Property Energy As IEnergy

    Property Tags As Dictionary(Of String, String)

End Interface


''' <summary>
''' Unnumbered, so ConnectionAdded is 0 and order fixes the values.
''' </summary>
Public Enum NodeChangeType
    ConnectionAdded
    ConnectionRemoved
    ApplicationAdded
    ApplicationRemoved

End Enum
End Namespace
