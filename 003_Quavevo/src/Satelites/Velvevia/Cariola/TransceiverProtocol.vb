Namespace Satelites.Velvevia.Cariola
    ''' <summary>
    ''' Module zur Bereitstellung des Cariola-Protokolls.
    ''' </summary>
    Public Module TransceiverProtocol

        ''' <summary>
        ''' Baut einen Byte-Frame für die Übergabe an eine beliebige Datenverbindung.
        ''' </summary>
        Public Function BuildFrame(ByVal cmd As ByteCommand, Optional ByVal param As Byte? = Nothing) As Byte()
            ' With a parameter the frame is two bytes. For example, SetTxPower with 200 gives
            ' {opcode, 200}. Without one, the frame is the opcode alone.
            If param.HasValue Then Return New Byte() {cmd, param.Value} Else Return {cmd}
        End Function

    End Module
End Namespace
