' A WPF custom control whose static constructor makes its default style key its own type, so the
' theme style defined for MatrixHint supplies its look. It offers a setter taking an optional
' frame rate, font, size, brushes and character set.
Imports System.Windows
Imports System.Windows.Media
Imports System.Windows.Controls

Public Class MatrixHint
    Inherits Control

    Shared Sub New()
        DefaultStyleKeyProperty.OverrideMetadata(GetType(MatrixHint), _
                New FrameworkPropertyMetadata(GetType(MatrixHint)))
    End Sub

    Public Sub SetParameter(Optional framePerSecond As Integer = 0, _
                            Optional fontFamily As FontFamily = Nothing, _
                            Optional fontSize As Integer = 0, _
                            Optional backgroundBrush As Brush = Nothing, _
                            Optional textBrush As Brush = Nothing, _
                            Optional characterToDisplay As String = "")
    End Sub

End Class
