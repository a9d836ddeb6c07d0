' A plug-in for the tests of the plug-in scan: one attributed screen, then the plug-in itself.
<QuavevoApplicationAtribute(Name:="Sample Screen")>
Public Class SampleScreen
    Inherits Form
End Class

Public Class SamplePlugin
    Implements IPlugin

    Public Sub Execute(Controller As QuavevoController, MainForm As Form) Implements IPlugin.Execute
        MainForm.Tag = Controller
    End Sub

    Public Sub Execute(Controller As QuavevoController, MainForm As Form, Params As String) Implements IPlugin.Execute
        MainForm.Tag = Controller
    End Sub

    Public Sub Kill() Implements IPlugin.Kill
    End Sub

    Public ReadOnly Property HomeScreen As Form Implements IPlugin.HomeScreen
    Public ReadOnly Property Name As String = "Sample" Implements IPlugin.Name
    Public ReadOnly Property Descreption As String Implements IPlugin.Descreption
    Public ReadOnly Property Website As String Implements IPlugin.Website
    Public ReadOnly Property SupportMail As String Implements IPlugin.SupportMail

    Public Sub PluginKlickHandler(sender As Object, e As EventArgs) Implements IPlugin.PluginKlickHandler
    End Sub

    Public Event ReconfigurationReqwired(sender As Object, e As ReconfigurationReqwiredEventArgs) Implements IPlugin.ReconfigurationReqwired
End Class
