''' <summary>
''' Define the plugin contract: IPlugin is what the controller creates from each DLL and passes to
''' PluginFound handlers, with two Execute overloads that differ only by a parameter string, plus
''' Kill, descriptive properties, a click handler and a reconfiguration event.
''' </summary>
Public Interface IQuavevoExtendFunctions
    Event Syntaxror(ByVal jhSyntax As String)
End Interface

Public Interface IPlugin


    Sub Execute(ByVal Controller As QuavevoController, ByVal MainForm As System.Windows.Forms.Form)
    Sub Execute(ByVal Controller As QuavevoController, ByVal MainForm As System.Windows.Forms.Form, ByVal Params As String)
    Sub Kill()
    ReadOnly Property HomeScreen As Windows.Forms.Form
    ReadOnly Property Name As String
    ReadOnly Property Descreption As String
    ReadOnly Property Website As String
    ReadOnly Property SupportMail As String
    Sub PluginKlickHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Event ReconfigurationReqwired(ByVal sender As Object, ByVal e As ReconfigurationReqwiredEventArgs)
End Interface
