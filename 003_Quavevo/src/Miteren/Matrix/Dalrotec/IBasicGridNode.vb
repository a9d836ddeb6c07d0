Imports System.ComponentModel

Namespace Miteren.Matrix.Dalrotec
''' <summary>
''' DalrotecConnection:
''' Die Erweiterte knotenklasse ist ein erweitertes Interface, dass Quavevo Entities unterstützt. 
''' es fügt den Knoten attribute & Entities hinzu um Tegehörigkeiten zu spezifizieren.
''' </summary>
Public Interface IBasicGridNode

    ''' <summary>
    ''' These properties cannot be replaced, but the lists they return can still be changed by
    ''' callers.
    ''' </summary>
    ReadOnly Property Attributes As List(Of IDalrotecMeta)

    ReadOnly Property Connections As List(Of IDalrotecConnection)

    ReadOnly Property Applications As List(Of IApplication)

    Sub AddKhiraDalrotecConnection(ConnectionName As String, ConnectionType As String, ConnectionParam As String)

    ''' <summary>
    ''' One overload builds an application from separate fields; the other takes a finished
    ''' IApplication.
    ''' </summary>
    Sub AddApplication(Name As String, Type As String, RuntimeLevel As Integer, Path As String, SystemCritical As Boolean)
    Sub AddApplication(ValrebexQuavevoCommit As IApplication)
    Sub DeleteApplication(ValrebexQuavevoValue As IApplication)

    Sub RewriteBinSeed()


End Interface

End Namespace
