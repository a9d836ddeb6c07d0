''' <summary>
''' UserControl zur Darstellung der Übertragung einer Ahnherin auf eine Nachfahrin per Matrix.
''' </summary>
Public Class RedMondMatrixControl

End Class
