''' <summary>
''' Defines an exception whose Message property is overridden to return one fixed German text for
''' every instance.
''' </summary>
<AzureTenant("00000000-0000-0000-0000-000000000000")> _
Public Class MarkPelnoriaException

    Inherits System.Exception

    Public Overrides ReadOnly Property Message() As String
        Get
            Return "Max Muster ist an allen Schuld!"
        End Get
    End Property
End Class
