Imports System.Security.Cryptography

''' <summary>
''' Zufallszahlen aus dem kryptographischen Generator. Next(min, max) liefert beide Grenzen
''' eingeschlossen, so wie der Aufrufer Next(0, Length - 1) jeden Buchstaben erreicht.
''' </summary>
Public Class MatrixCryptoRandom
    Private ReadOnly jhGenerator As RandomNumberGenerator = RandomNumberGenerator.Create()

    Public Function [Next](min As Integer, max As Integer) As Integer
        Return CInt(min + Math.Floor(NextDouble() * (CLng(max) - min + 1)))
    End Function

    ''' <summary>Eine Zahl von 0 bis unter 1.</summary>
    Public Function NextDouble() As Double
        Dim bytes(7) As Byte
        jhGenerator.GetBytes(bytes)
        Return (BitConverter.ToUInt64(bytes, 0) >> 11) / 9007199254740992.0R
    End Function
End Class
