Namespace Satelites.Velvevia.Cariola
    ''' <summary>
    ''' Repräsentiert den Erfolg bzw. Misserfolg eines an ein Virtual Cariola Satelite
    ''' übermittelten Commands.
    ''' </summary>
    Public Class CariolaSateliteCommandFeedbackRecivedEventArgs
        Inherits EventArgs

#Region "Fields"

        ''' <summary>
        ''' Der Befehl der zurück gemeldet wird.
        ''' </summary>
        Protected _SourceCommand As Byte

        ''' <summary>
        ''' Gibt an ob der Befehl erfolgreich an das Virtual Cariola Satelite
        ''' übermittelt und ausgeführt werden konnte.
        ''' </summary>
        Protected _Successfully As Boolean

#End Region

#Region "Constructors"

        ''' <summary>
        ''' The values are stored once and exposed only through read-only properties. Only
        ''' subclasses can change the protected fields.
        ''' </summary>
        Public Sub New(ByVal SourceCommand As Byte, ByVal Successfully As Boolean)
            MyBase.New()

            _SourceCommand = SourceCommand
            _Successfully = Successfully
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' Ruft den Befehl ab, der zurück gemeldet wird!
        ''' </summary>
        ReadOnly Property SourceCommand() As Byte
            Get
                ' This is the raw byte, not a ByteCommand. Convert it before looking it up in
                ' ByteCommandMap.Map.
                Return _SourceCommand
            End Get
        End Property

        ''' <summary>
        ''' Gibt an ob der Befehl erfolgreich vom Virtual Cariola Satelite
        ''' emfangen und ausgeführt werden konnte!
        ''' </summary>
        ReadOnly Property Successfully() As Boolean
            Get
                ' False covers both a failed transmission and a failed execution, and the two
                ' cannot be told apart here.
                Return _Successfully
            End Get
        End Property

#End Region

    End Class
End Namespace
