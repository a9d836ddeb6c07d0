Imports System.IO

Namespace Valrebex.UI
    ''' <summary>
    ''' The program's configuration: the key=value lines of Quavevo.config in the program's folder
    ''' (lines starting with # are comments), and the settings set while the program runs.
    ''' </summary>
    Public Class QuavevoController
        Private Const ConfigFileName As String = "Quavevo.config"
        Private ReadOnly _values As New Dictionary(Of String, String)

        Public Sub New()
            Me.New(My.Application.Info.DirectoryPath)
        End Sub

        Public Sub New(directoryPath As String)
            RootDir = directoryPath.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim file As String = RootDir & ConfigFileName
            If Not IO.File.Exists(file) Then Return
            For Each line As String In IO.File.ReadAllLines(file)
                Dim i As Integer = line.IndexOf("="c)
                If i > 0 AndAlso Not line.TrimStart().StartsWith("#") Then _values(line.Substring(0, i).Trim()) = line.Substring(i + 1).Trim()
            Next
        End Sub

        ''' <summary>The folder the configuration was read from, ending with a path separator.</summary>
        Public ReadOnly Property RootDir As String

        ''' <summary>The configured value of a key; Nothing when the configuration has none.</summary>
        Public ReadOnly Property Value(key As String) As String
            Get
                Dim result As String = Nothing
                _values.TryGetValue(key, result)
                Return result
            End Get
        End Property

        Public ReadOnly Property RuntimeSettings As New QuavevoRuntimeSettings
    End Class

    ''' <summary>Values set while the program runs; they are not saved.</summary>
    Public Class QuavevoRuntimeSettings
        Private ReadOnly _values As New Dictionary(Of String, String)

        Public Property Value(key As String) As String
            Get
                Dim result As String = Nothing
                _values.TryGetValue(key, result)
                Return result
            End Get
            Set(value As String)
                _values(key) = value
            End Set
        End Property
    End Class
End Namespace
