Imports Quavevo.Integration

''' <summary>
''' The program's main window: an MDI container that holds the controller, loads the plug-ins and
''' offers every screen of the parts in its menu.
''' </summary>
Public Class MainForm
    Inherits Form

    Private ReadOnly MainMenu As New MenuStrip
    Private WithEvents Plugins As PluginController

    Public Property Controller As QuavevoController

    Public ReadOnly Property ControllerProxy As QuavevoController
        Get
            Return Controller
        End Get
    End Property

    Public Sub New()
        Text = "Quavevo"
        IsMdiContainer = True
        Size = New Size(1200, 850)
        MainMenu.LayoutStyle = ToolStripLayoutStyle.Flow
        MainMenuStrip = MainMenu
        Controls.Add(MainMenu)
        ' Every part writes to the one shared log writer: each line goes to the file at once.
        My.Application.Log.DefaultFileLogWriter.AutoFlush = True
        Controller = New QuavevoController(My.Application.Info.DirectoryPath)
        QuavevoToolset.LocalController = Controller
        ' The Facebook token the configuration holds is the one the program posts with.
        Controller.RuntimeSettings.Value("FacebookAccesToken") = Controller.Value("FacebookAccesToken")
        AddScreens()
    End Sub

    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)
        Plugins = New PluginController(Controller)
        Plugins.MyMainForm = Me
        Plugins.Init()
        Plugins.Execute()
        For Each app As QuavevoApplication In Plugins.ApplicationsManager.Applications
            Dim ui As Form = app.UI
            ' A screen the user closed is disposed: the entry opens a new one of its type.
            AddItem("Integration", app.Meta.Name, Sub()
                                                      If ui.IsDisposed Then ui = CType(Activator.CreateInstance(ui.GetType()), Form)
                                                      ShowScreen(ui)
                                                  End Sub)
        Next
    End Sub

    Private Sub Plugins_PluginFound(sender As Object, e As PluginFoundEventArgs) Handles Plugins.PluginFound
        Dim plugin As IPlugin = e.Plugin
        If plugin Is Nothing Then Return
        AddItem("Integration", plugin.Name & ": Start", Sub() plugin.Execute(Controller, Me))
        AddItem("Integration", plugin.Name & ": Home", Sub() ShowScreen(plugin.HomeScreen))
        AddItem("Integration", plugin.Name & ": Kill", Sub() plugin.Kill())
    End Sub

    ''' <summary>Adds an entry to the menu of a part.</summary>
    Public Function AddItem(part As String, name As String, open As Action) As ToolStripMenuItem
        Dim top As ToolStripMenuItem = MainMenu.Items.OfType(Of ToolStripMenuItem).FirstOrDefault(Function(i) i.Text = part)
        If top Is Nothing Then
            top = New ToolStripMenuItem(part)
            MainMenu.Items.Add(top)
        End If
        Dim item As New ToolStripMenuItem(name)
        AddHandler item.Click, Sub() open()
        top.DropDownItems.Add(item)
        Return item
    End Function

    ''' <summary>asChild: a dialog-style form that is made to run as an MDI child (it reads its MdiParent).</summary>
    Public Sub AddScreen(part As String, name As String, create As Func(Of Form), Optional asChild As Boolean = False)
        AddItem(part, name, Sub() ShowScreen(create(), asChild))
    End Sub

    ''' <summary>A control or user control is shown docked in a plain MDI child.</summary>
    Public Sub AddControl(part As String, name As String, create As Func(Of Control))
        AddItem(part, name, Sub()
                                Dim child As New Form With {.Text = name, .Size = New Size(640, 480)}
                                Dim c As Control = create()
                                c.Dock = DockStyle.Fill
                                child.Controls.Add(c)
                                ShowScreen(child)
                            End Sub)
    End Sub

    ''' <summary>Shows a screen as an MDI child, or a dialog-style form as the dialog it is.</summary>
    Public Sub ShowScreen(f As Form, Optional asChild As Boolean = False)
        If f Is Nothing Then Return
        If f.FormBorderStyle = FormBorderStyle.FixedDialog AndAlso Not asChild Then
            f.ShowDialog(Me)
            f.Dispose()
            Return
        End If
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>Asks for a file; Nothing when cancelled.</summary>
    Public Function AskFile() As String
        Using d As New OpenFileDialog
            Return If(d.ShowDialog(Me) = DialogResult.OK, d.FileName, Nothing)
        End Using
    End Function
End Class
