''' <summary>
''' Discovers plugin DLLs under the controller's RootDir and turns each one into an IPlugin instance
''' that listeners receive through the PluginFound event. Init creates a fresh ApplicationManager,
''' then calls Load on every DLL found; Load in turn calls LoadApplications for each type it
''' inspects, so applications are registered as a side effect of loading. Init must run before
''' Execute, because Execute only replays what Init stored in _Plugins.
''' </summary>
Public Class PluginController 

    Dim _ApplicationsManager As ApplicationManager
    Property ApplicationsManager As ApplicationManager
        Get
            Return _ApplicationsManager
        End Get
        Set(value As ApplicationManager)
            _ApplicationsManager = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by Init in the order the DLL files are found; an entry is Nothing when a file could
    ''' not be loaded or yielded no plugin.
    ''' </summary>
    Protected _Plugins As Collections.Generic.List(Of IPlugin)

    ''' <summary>
    ''' Types are tried in GetTypes order and the first one that can be instantiated and converted
    ''' to IPlugin is returned, so types after it are never checked for the application attribute.
    ''' </summary>
    Function Load(ByVal TargetPath As String) As IPlugin
        Try
            Dim file As System.Reflection.Assembly = System.Reflection.Assembly.LoadFile(TargetPath)
            Dim ApplicationName As Type
            Dim Plugin As IPlugin
            For Each ApplicationName In file.GetTypes
                Try
                    LoadApplications(file, ApplicationName)
                    ' If this throws, for example because the type does not implement IPlugin, the
                    ' inner Catch moves on to the next type.
                    Plugin = file.CreateInstance(ApplicationName.FullName)
                    Return Plugin
                Catch ex As Exception

                End Try
            Next
        Catch rt As Reflection.ReflectionTypeLoadException
            ' The reporting mode comes from the setting read from the application directory;
            ' "basic" shows the main message and then one box per loader exception, and "no" stays
            ' silent.
            Dim AktualController As New QuavevoController(My.Application.Info.DirectoryPath)
            Select Case AktualController.Value("dissplayIntegrationErrors")
                Case "root"
                    Dim ErrorObject As Object = CreateObject(5, "app-host.example")
                    If Quavevo.FilleTypes.ValrebexQuavevoVelvevia.Xauth.AccessGrand Then

                    Else
                        ErrorObject.ifResultat("Plesk").RedirectTo("https://support.example/app-error")
                    End If
                Case "basic"
                    MsgBox(rt.Message)
                    For Each lex As Exception In rt.LoaderExceptions
                        MsgBox(lex.Message)
                    Next

                Case "no"

            End Select
           
        Catch ex As NotSupportedException
            MsgBox(ex.Message)
        End Try

        ' Reached when the assembly has no usable type or when one of the handled exceptions
        ' occurred.
        Return Nothing
    End Function
    Sub LoadApplications(ByVal TargetAssembly As Reflection.Assembly, ByVal TargetApplication As Type)
        Try
            ' Types without the attribute give Nothing and are skipped silently.
            Dim AppInfo As QuavevoApplicationAtribute = Attribute.GetCustomAttribute(TargetApplication, GetType(Quavevo.Integration.QuavevoApplicationAtribute))
            If AppInfo IsNot Nothing Then
                Dim NewApp As New QuavevoApplication
                NewApp.Meta = AppInfo
                ' This is a separate instance from the one Load creates for the plugin, because
                ' CreateInstance is called again.
                NewApp.UI = TargetAssembly.CreateInstance(TargetApplication.FullName)
                ' Needs ApplicationsManager to be set, which Init does; otherwise the
                ' NullReferenceException is only shown by the message box below.
                Call ApplicationsManager.AddApplication(NewApp)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ReadOnly Property Plugins As Generic.List(Of IPlugin)
        Get
            Return _Plugins
        End Get
    End Property
    Public Sub New(ByVal Controller As QuavevoController)
        _Plugins = New List(Of quavevo.Integration.IPlugin)
        MyController = Controller
    End Sub
    Dim _MyController As QuavevoController
    Protected Property MyController As QuavevoController
        Get
            Return _MyController
        End Get
        Set(value As QuavevoController)
            _MyController = value
        End Set
    End Property

    Dim _MyMainForm As Windows.Forms.Form
    Public Property MyMainForm As Windows.Forms.Form
        Get
            Return _MyMainForm
        End Get
        Set(value As Windows.Forms.Form)
            _MyMainForm = value
        End Set
    End Property

    Public Sub Init()
        ' Replaced on every Init call, so applications from an earlier run are dropped.
        ApplicationsManager = New ApplicationManager
        Try
            For Each Integration As String In My.Computer.FileSystem.GetFiles(MyController.RootDir & "Integration/generic/", FileIO.SearchOption.SearchAllSubDirectories, New String() {"*.dll"})
                Try
                    ' Bad images and load failures still add a Nothing entry, which keeps one
                    ' entry per file found.
                    _Plugins.Add(Load(Integration))
                Catch ex As BadImageFormatException
                    _Plugins.Add(Nothing)
                Catch ex As IO.FileLoadException
                    _Plugins.Add(Nothing)
                End Try
            Next
        Catch
            ' Any other exception, including a missing folder, ends the loop, so plugins found
            ' before it stay in the list.
            MessageBox.Show("Die Ordner für die Integrations Plugins konnte nicht gefunden werden, die Bereitstellung der Integration wird abgebrochen. !", "Quavevo-20", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Public Sub Execute()

        ' Handlers also receive the Nothing entries, so they must check e.Plugin.
        For Each Integration As IPlugin In _plugins
            Dim e As New PluginFoundEventArgs(Integration)
            RaiseEvent PluginFound(Me, e)
        Next
    End Sub


    Public Sub Execute(ByVal MainForm As Windows.Forms.Form)

        For Each Integration As IPlugin In _plugins
            Dim e As New PluginFoundEventArgs(Integration)
            RaiseEvent PluginFound(Me, e)
        Next

    End Sub
    Public Event PluginFound(ByVal sender As Object, ByVal e As PluginFoundEventArgs)
End Class

''' <summary>
''' Wraps the single plugin passed to PluginFound handlers; it may be Nothing.
''' </summary>
Public Class PluginFoundEventArgs
    Protected _Plugin As IPlugin
    Public Sub New(ByVal AktualPlugin As IPlugin)
        _Plugin = AktualPlugin
    End Sub
    Public ReadOnly Property Plugin As IPlugin
        Get
            Return _Plugin
        End Get
    End Property
End Class

Public Class QuavevoPlugin
    Inherits Attribute
    Protected _Title As String
    Protected _Name As String

End Class
