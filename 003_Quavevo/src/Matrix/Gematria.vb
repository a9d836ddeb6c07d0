' Scores text by summing the alphabet positions of its Latin letters, checks a score or a text
' against three fixed values, and tests whether two integers are congruent modulo m.
Option Strict On

Namespace Matrix
    Public Module Gematria

        Public Function G_Latin(text As String) As Integer
            If String.IsNullOrEmpty(text) Then Return 0

            Dim sum As Integer = 0
            ' Lower-casing makes upper-case letters count the same, and any other character adds
            ' nothing, so "Ab1" scores 1+2 = 3.
            Dim t As String = text.ToLowerInvariant()

            For i As Integer = 0 To t.Length - 1
                Dim ch As Char = t(i)
                If ch >= "a"c AndAlso ch <= "z"c Then
                    sum += (AscW(ch) - AscW("a"c) + 1) ' a=1 ... z=26
                End If
            Next

            Return sum
        End Function

        Public Function IsSacred(value As Integer) As Boolean
            Return value = 14 OrElse value = 15 OrElse value = 26
        End Function

        Public Function IsSacred(text As String) As Boolean
            Return IsSacred(G_Latin(text))
        End Function

        Public Function IsAligned(x As Integer, y As Integer, m As Integer) As Boolean
            If m <= 0 Then Return False
            ' VB Mod keeps the sign of the dividend, but zero still means congruent: x=3, y=17,
            ' m=7 gives -14 Mod 7 = 0.
            Return ((x - y) Mod m) = 0
        End Function

    End Module
End Namespace
