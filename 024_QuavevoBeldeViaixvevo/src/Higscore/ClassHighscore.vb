' Keeps a list of name and score entries sorted by descending score and capped at a maximum count,
' and raises HighscoreListUpdated after each add or load. Each add sorts the list and removes the
' entry at index maxcount when the count goes over. The list is saved with BinaryFormatter.
' Loading goes through a binder that accepts only the list, its entry structure and an array of
' entries, so any other type named in the file raises a SerializationException.
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary


Namespace Higscore
<Serializable()> _
Public Class ClassHighscore
    <Serializable()> _
    Structure highscore
        Dim Name As String
        Dim Score As Integer

        Public Sub New(ByVal n As String, ByVal s As Integer)
            Name = n
            Score = s
        End Sub
    End Structure

    Private HighScores As List(Of highscore)
    Public Event HighscoreListUpdated()
    Private _maxcount As Integer = 10

    Sub New(ByVal maxcount As Integer)
        _maxcount = maxcount
        HighScores = New List(Of highscore)
    End Sub

    Public Function AddItem(ByVal name As String, ByVal score As Integer) As Boolean
        Dim hs As highscore = New highscore(name, score)
        Return additemtolist(hs)
    End Function
    Public Function AddItem(ByVal hs As highscore) As Boolean
        Return additemtolist(hs)
    End Function
    ''' <summary>
    ''' Add, sort, then trim. With max 3 and scores 90, 70, 50, adding 60 gives 90, 70, 60, 50, and
    ''' index 3 (the 50) is dropped. Only one entry is removed per add, so a longer list loaded from
    ''' file stays longer.
    ''' </summary>
    Private Function additemtolist(ByVal hs As highscore) As Boolean
        HighScores.Add(hs)
        HighScores.Sort(AddressOf sort_highscores)
        If HighScores.Count > _maxcount Then
            HighScores.RemoveAt(_maxcount)
        End If
        RaiseEvent HighscoreListUpdated()
        Return False
    End Function

    Private Function sort_highscores(ByVal hs1 As highscore, ByVal hs2 As highscore) As Integer
        ' The arguments are compared in reverse so higher scores sort first; List.Sort is not
        ' stable, so equal scores may change order.
        Return hs2.Score.CompareTo(hs1.Score)
    End Function

    ''' <summary>
    ''' Returns the live list rather than a copy, so changes made through it skip the cap and raise
    ''' no event.
    ''' </summary>
    Public ReadOnly Property GetHighscoreList() As List(Of highscore)
        Get
            Return HighScores
        End Get
    End Property

    Public Sub Load(ByVal filename As String)
        ' A missing file throws a plain Exception before any stream is opened.
        If Not File.Exists(filename) Then
            Throw New Exception("File not Found")
        End If

        Dim fs As FileStream = New FileStream(filename, FileMode.Open)

        Dim bf As BinaryFormatter = New BinaryFormatter
        bf.Binder = New HighscoreBinder
        Try
            HighScores = bf.Deserialize(fs)
        Finally
            fs.Close()
        End Try
        RaiseEvent HighscoreListUpdated()
    End Sub

    Public Sub Save(ByVal filename As String)

        Dim fs As FileStream = New FileStream(filename, FileMode.Create)


        Dim bf As BinaryFormatter = New BinaryFormatter
        bf.Serialize(fs, HighScores)
        fs.Close()

    End Sub

    ' Only the highscore list and its entries may be read back from a file.
    Private Class HighscoreBinder
        Inherits SerializationBinder

        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            If typeName = GetType(List(Of highscore)).FullName Then Return GetType(List(Of highscore))
            If typeName = GetType(highscore).FullName Then Return GetType(highscore)
            If typeName = GetType(highscore()).FullName Then Return GetType(highscore())
            Throw New SerializationException("Unexpected type in highscore file: " & typeName)
        End Function
    End Class
End Class
End Namespace
