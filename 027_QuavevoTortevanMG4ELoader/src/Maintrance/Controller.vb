Imports Quavevo.Valrebex.UI

Namespace Global.Maintrance.Controllers
    ''' <summary>
    ''' The loader's settings: the program's configuration (Quavevo.config in the program's folder),
    ''' read through QuavevoController.
    ''' </summary>
    Public Class Controller
        Protected Configuration As New QuavevoController()

        ''' <summary>The configured value of a key; Nothing when the configuration has none.</summary>
        Public Function Setting(key As String) As String
            Return Configuration.Value(key)
        End Function
    End Class
End Namespace
