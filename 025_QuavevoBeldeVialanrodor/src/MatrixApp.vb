''' <summary>
''' Declares an empty class that holds no state or behavior.
''' </summary>
Public Class MatrixApp

End Class
