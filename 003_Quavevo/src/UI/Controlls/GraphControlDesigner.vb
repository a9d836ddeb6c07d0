' Adds smart-tag actions to GraphControl at design time: the designer builds one action list on
' first request and caches it, and that list offers docking to fill the parent, undocking and
' fitting the graph to its viewport.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design

Namespace UI.Controlls
Friend Class GraphControlActionList
    Inherits DesignerActionList

    Private ReadOnly _ctrl As Control
    Private ReadOnly _svc As DesignerActionUIService

    Public Sub New(component As IComponent)
        MyBase.New(component)
        _ctrl = TryCast(component, Control)
        _svc = TryCast(Me.GetService(GetType(DesignerActionUIService)), DesignerActionUIService)
    End Sub

    Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
        Dim col As New DesignerActionItemCollection()

        col.Add(New DesignerActionHeaderItem("GraphControl Aufgaben"))
        ' Each DesignerActionMethodItem names its target by string, so these must match the public
        ' method names below exactly.
        col.Add(New DesignerActionMethodItem(Me, "DockInParentContainer", "In übergeordnetem Container andocken", True))
        col.Add(New DesignerActionMethodItem(Me, "Undock", "Andocken aufheben", True))
        col.Add(New DesignerActionMethodItem(Me, "FitGraph", "Fit Graph to Viewport", True))

        Return col
    End Function

    ' === "Sprung" Methoden ===

    Public Sub DockInParentContainer()
        If _ctrl Is Nothing Then Exit Sub
        If _ctrl.Parent Is Nothing Then Exit Sub

        ' Properties are set through their descriptors rather than directly so the design surface
        ' is notified of the change; Location is reset to the origin as well.
        Dim dock = TypeDescriptor.GetProperties(_ctrl)("Dock")
        dock.SetValue(_ctrl, DockStyle.Fill)

        Dim loc = TypeDescriptor.GetProperties(_ctrl)("Location")
        loc.SetValue(_ctrl, New Point(0, 0))

        ' Refresh redraws the smart-tag panel for the control after the change.
        If _svc IsNot Nothing Then _svc.Refresh(_ctrl)
    End Sub

    Public Sub Undock()
        If _ctrl Is Nothing Then Exit Sub
        Dim dock = TypeDescriptor.GetProperties(_ctrl)("Dock")
        dock.SetValue(_ctrl, DockStyle.None)

        If _svc IsNot Nothing Then _svc.Refresh(_ctrl)
    End Sub

    Public Sub FitGraph()
        Dim gc = TryCast(_ctrl, GraphControl)
        ' Nothing happens when the component is not a GraphControl.
        If gc Is Nothing Then Exit Sub

        gc.FitGraphToViewport()
    End Sub

End Class

Public Class GraphControlDesigner
    Inherits ControlDesigner

    Private _lists As DesignerActionListCollection
    Public Overrides ReadOnly Property ActionLists As DesignerActionListCollection
        Get
            If _lists Is Nothing Then
                _lists = New DesignerActionListCollection()
                _lists.Add(New GraphControlActionList(Me.Component))
            End If

            Return _lists
        End Get
    End Property
End Class

End Namespace
