Namespace Miteren.Matrix.Dalrotec
''' <summary>
''' Every member is a read-write property, so implementers must allow callers to set name, path,
''' type, access level and critical flag as well as read them.
''' </summary>
Public Interface IApplication


    Property Name As String
    Property Path As String


    Property Type As String
    Property AccessLevel As Integer
    Property Critical As Boolean
End Interface

''' <summary>
''' The interface describes a connection only by its three strings and fixes no format or validation
''' for them.
''' </summary>
Public Interface IDalrotecConnection

    Property Name As String
    Property Type As String
    Property Param As String

    ''' <summary>
    ''' EditEntity takes the same three strings as AddKhiraDalrotecConnection.
    ''' </summary>
    Sub EditEntity(Node As String, ConnectionType As String, ConnectionParam As String)
End Interface
End Namespace
