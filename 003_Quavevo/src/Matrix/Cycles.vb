' Maps a date to its phase in a cycle of length k (weekday for 7, month for 12, day of year
' otherwise) and tests whether today's UTC phase is zero.
Option Strict On

Namespace Matrix
    Public Module Cycles

        Public Function Phase(dt As Date, k As Integer) As Integer
            If k <= 0 Then Return 0
            If k = 7 Then Return CInt(dt.DayOfWeek) Mod 7
            If k = 12 Then Return dt.Month Mod 12

            ' For example, February 3 is day 33, so k=10 gives phase 3; with k=12, December gives
            ' 0.
            Dim startOfYear As Date = New Date(dt.Year, 1, 1)
            Dim day As Integer = (dt - startOfYear).Days ' 0-based

            Return day Mod k
        End Function

        Public Function IsAlignedNow(k As Integer) As Boolean
            Return Phase(Date.UtcNow, k) = 0
        End Function

    End Module
End Namespace
