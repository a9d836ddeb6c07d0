' Holds one control-station endpoint and refuses to be built without one, so _link is never
' Nothing after construction.
Namespace Satelites.Velvevia.Cariola
    Public Class CariolaController

#Region "Fields"

        Protected _link As CariolaControllStationBase

#End Region

        Public Sub New(ByVal Link As CariolaControllStationBase)
            If Link Is Nothing Then Throw New NoNullAllowedException("Der Endpoint muss angegeben werden!", New ArgumentException("Invalid Argument", NameOf(Link)))

            _link = Link
        End Sub

    End Class
End Namespace
