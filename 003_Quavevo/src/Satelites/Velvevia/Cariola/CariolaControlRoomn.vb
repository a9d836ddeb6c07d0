Namespace Satelites.Velvevia.Cariola
    ''' <summary>
    ''' Zentraler Service zur Koordination mehrerer CariolaController Instanzen.
    ''' </summary>
    Public Class CariolaControlRoomn

#Region "Fields"

        Protected Controllers As List(Of CariolaController)

#End Region

        Public Sub New()
            MyBase.New()

            ' The list starts empty here, so Controllers is never Nothing after construction.
            Controllers = New List(Of CariolaController)

        End Sub

    End Class
End Namespace
