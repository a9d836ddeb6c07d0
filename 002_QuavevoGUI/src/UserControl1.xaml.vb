' Code-behind for a WPF user control; its Loaded handler is empty.
Imports System.Windows.Controls

Public Class UserControl1

    Private Sub UserControl1_Loaded(sender As Object, e As Windows.RoutedEventArgs) Handles Me.Loaded

    End Sub

End Class
