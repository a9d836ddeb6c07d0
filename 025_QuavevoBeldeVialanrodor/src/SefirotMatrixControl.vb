Imports System.Windows.Forms

''' <summary>
''' UserControl zur Darstellung der Sefirot als Matrix. 
''' </summary>
Public Class SefirotMatrixControl

End Class
