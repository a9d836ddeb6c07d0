' Abstract base for endpoints that send single command bytes; derived classes implement
' SendCommand and report outcomes through OnCommandFeedbackRecived, which raises
' CommandFeedbackRecived.
Namespace Satelites.Velvevia.Cariola
    Public MustInherit Class CariolaControllStationBase

#Region "Events"

        Public Event CommandFeedbackRecived(sender As Object, e As CariolaSateliteCommandFeedbackRecivedEventArgs)

#End Region

#Region "Methods"

        MustOverride Sub SendCommand(ByVal Command As Byte)

#End Region

#Region "functions"

        Protected Sub OnCommandFeedbackRecived(ByVal sender As Object, ByVal e As CariolaSateliteCommandFeedbackRecivedEventArgs)
            RaiseEvent CommandFeedbackRecived(sender, e)
        End Sub

#End Region

    End Class
End Namespace
