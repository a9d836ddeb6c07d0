Option Strict On
Option Explicit On


<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0")>  _
Partial Friend NotInheritable Class mail
    Inherits Global.System.Configuration.ApplicationSettingsBase
    
    Private Shared defaultInstance As mail = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New mail()),mail)
    
    Public Shared ReadOnly Property [Default]() As mail
        Get
            Return defaultInstance
        End Get
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>  _
    Public Property smtp_server() As String
        Get
            Return CType(Me("smtp_server"),String)
        End Get
        Set
            Me("smtp_server") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("2525")>  _
    Public Property smtp_port() As String
        Get
            Return CType(Me("smtp_port"),String)
        End Get
        Set
            Me("smtp_port") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property ssl() As Boolean
        Get
            Return CType(Me("ssl"),Boolean)
        End Get
        Set
            Me("ssl") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property username() As String
        Get
            Return CType(Me("username"),String)
        End Get
        Set
            Me("username") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("")>  _
    Public Property passwort() As String
        Get
            Return CType(Me("passwort"),String)
        End Get
        Set
            Me("passwort") = value
        End Set
    End Property
End Class
