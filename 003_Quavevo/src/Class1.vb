''' <summary>
''' An empty class with no members or behavior of its own.
''' </summary>
Public Class Class1
End Class
