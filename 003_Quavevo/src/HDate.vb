' Date value stored as a whole number of days since 1 January 1970, usable as a SQL Server
' user-defined type and in ordinary .NET code. Every constructor, operator and parse path reduces
' to that day count, so equality, ordering, hashing and arithmetic are plain integer operations.
' Calendar parts are derived on demand by adding the count back onto the epoch as a DateTime. The
' 'ROOT-DATE+n' text that ToString writes is accepted again by Parse, which also falls back to
' ordinary date strings.
Imports System.Data.SqlTypes
Imports Microsoft.SqlServer.Server

<Serializable()>
<SqlUserDefinedType(Format.Native, Name:="HDate", IsByteOrdered:=True)>
Public Structure HDate
    Implements IEquatable(Of HDate), IComparable(Of HDate)

    ''' <summary>
    ''' Day 0 of the count; negative counts are dates before it.
    ''' </summary>
    Private Shared ReadOnly _epoch As DateTime = New DateTime(1970, 1, 1)
    Private ReadOnly _days As Integer

    Public Sub New(daysSinceEpoch As Integer)
        _days = daysSinceEpoch
    End Sub

    Public Sub New(absoluteDate As DateTime)
        ' The time of day is dropped before subtracting, so the difference is a whole number of
        ' days and CInt loses nothing. For example, 2 January 1970 at 23:59 becomes 1.
        _days = CInt((absoluteDate.Date - _epoch).TotalDays)
    End Sub

    Public ReadOnly Property Days As Integer
        Get
            Return _days
        End Get
    End Property

    ''' <summary>
    ''' True only for 1 January 1970 itself.
    ''' </summary>
    Public ReadOnly Property IsRoot As Boolean
        Get
            Return _days = 0
        End Get
    End Property

    Public ReadOnly Property AbsoluteDate As DateTime
        Get
            ' Always midnight of the stored day.
            Return _epoch.AddDays(_days)
        End Get
    End Property

    ''' <summary>
    ''' Each calendar part rebuilds the DateTime from the day count.
    ''' </summary>
    Public ReadOnly Property Year As Integer
        Get
            Return AbsoluteDate.Year
        End Get
    End Property

    Public ReadOnly Property Month As Integer
        Get
            Return AbsoluteDate.Month
        End Get
    End Property

    Public ReadOnly Property Day As Integer
        Get
            Return AbsoluteDate.Day
        End Get
    End Property

    Public Shared ReadOnly Property Root As HDate
        Get
            Dim rootDate = New HDate(0)
            Return rootDate
        End Get
    End Property

    ''' <summary>
    ''' Based on the machine's local date.
    ''' </summary>
    Public Shared ReadOnly Property Today As HDate
        Get
            Dim todayDate = New HDate(DateTime.Today)
            Return todayDate
        End Get
    End Property

    ' --- Ab hier: Methoden zur Konvertierung und Vergleich ---
    Public Overrides Function ToString() As String
        If IsRoot Then
            Return "ROOT-DATE+0"
        End If

        ' Negative counts produce text such as 'ROOT-DATE+-5', which Parse reads back as -5.
        Return "ROOT-DATE+" & _days.ToString()
    End Function

    Public Overloads Function ToString(format As String) As String
        ' The format is applied to midnight of the stored day.
        Return AbsoluteDate.ToString(format)
    End Function

    Public Overloads Function ToString(format As String, provider As IFormatProvider) As String
        Return AbsoluteDate.ToString(format, provider)
    End Function

    ' --- Gleichheits- und Vergleichs-Methoden ---
    Public Overrides Function Equals(obj As Object) As Boolean
        ' Nothing and boxed values of any other type compare unequal.
        If Not TypeOf obj Is HDate Then
            Return False
        Else
            Return Me.Equals(DirectCast(obj, HDate))
        End If
    End Function

    Public Overloads Function Equals(other As HDate) As Boolean Implements IEquatable(Of HDate).Equals
        Return _days = other._days
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return _days.GetHashCode()
    End Function

    Public Function CompareTo(other As HDate) As Integer Implements IComparable(Of HDate).CompareTo
        Return _days.CompareTo(other._days)
    End Function

    ' --- Operatorüberladungen ---
    Public Shared Operator =(left As HDate, right As HDate) As Boolean
        Return left.Equals(right)
    End Operator

    Public Shared Operator <>(left As HDate, right As HDate) As Boolean
        Return Not left.Equals(right)
    End Operator

    Public Shared Operator <(left As HDate, right As HDate) As Boolean
        Return left._days < right._days
    End Operator

    Public Shared Operator >(left As HDate, right As HDate) As Boolean
        Return left._days > right._days
    End Operator

    Public Shared Operator <=(left As HDate, right As HDate) As Boolean
        Return left._days <= right._days
    End Operator

    Public Shared Operator >=(left As HDate, right As HDate) As Boolean
        Return left._days >= right._days
    End Operator


    ' Konvertiert HDate implizit in das .NET DateTime
    Public Shared Widening Operator CType(hDate As HDate) As DateTime
        ' Yields midnight of the stored day.
        Return hDate.AbsoluteDate
    End Operator

    ' Konvertiert .NET DateTime explizit in HDate (fangt den Zeit-Anteil ab)
    Public Shared Narrowing Operator CType(dt As DateTime) As HDate
        ' The time of day is discarded, as in the DateTime constructor.
        Dim convertedDate = New HDate(dt)
        Return convertedDate
    End Operator

    ' Addiert eine Anzahl von Tagen zum HDate
    Public Shared Operator +(hDate As HDate, days As Integer) As HDate
        Dim newHDate = New HDate(hDate.Days + days)
        Return newHDate
    End Operator

    ' Subtrahiert eine Anzahl von Tagen vom HDate
    Public Shared Operator -(hDate As HDate, days As Integer) As HDate
        Dim newHDate = New HDate(hDate.Days - days)
        Return newHDate
    End Operator

    ' Subtrahiert zwei HDate-Objekte und gibt die Tage-Differenz zurück
    Public Shared Operator -(left As HDate, right As HDate) As Integer
        ' The result is a day difference: 11 January 1970 minus 1 January 1970 gives 10.
        Return left.Days - right.Days
    End Operator


    ' --- Parse-Methoden ---
    Public Shared Function Parse(s As String) As HDate
        If String.IsNullOrWhiteSpace(s) Then
            ' Null, empty and whitespace-only input all raise ArgumentNullException.
            Throw New ArgumentNullException("s")
        End If

        Dim trimS = s.Trim()
        Dim numericPart As String
        Dim parsedDate As HDate

        ' The prefix is matched case-insensitively, so 'root-date+42' parses to day 42.
        If trimS.ToUpper().StartsWith("ROOT-DATE+") Then
            numericPart = trimS.ToUpper().Replace("ROOT-DATE+", "")
            Dim daysResult = Integer.Parse(numericPart)
            parsedDate = New HDate(daysResult)
        Else
            ' Any other text goes through Date.Parse with the current culture, and its time of day
            ' is discarded.
            parsedDate = New HDate(Date.Parse(trimS).Date)
        End If

        Return parsedDate
    End Function

    Public Shared Function TryParse(s As String, ByRef result As HDate) As Boolean
        Try
            result = Parse(s)
            Return True
        Catch
            ' On failure the result is Root, which is also a valid date, so callers must check the
            ' return value.
            result = Root
            Return False
        End Try
    End Function

End Structure
