' Point in time stored as fractional days since 1 January 1970 in a Double, usable as a SQL Server
' user-defined type and in .NET code. Constructors, arithmetic and comparisons all work on that
' Double; TimeSpans and hours are converted to days first, and DateTime is built only for calendar
' parts and formatting. A separate flag represents SQL NULL, and only Null sets it. The instance
' members in the convenience region check the flag, while Equals, comparisons and operators look
' only at the day value. The time-zone helpers treat the stored value as Central European
' wall-clock time when converting to or from UTC.
Imports System.Data.SqlTypes
Imports System.Globalization
Imports Microsoft.SqlServer.Server

<Serializable()>
<SqlUserDefinedType(Format.Native, Name:="HDateTime", IsByteOrdered:=True)>
Public Structure HDateTime
    Implements IEquatable(Of HDateTime), IComparable(Of HDateTime), INullable

    ' --- Felder und Konstruktoren ---
    Private Shared ReadOnly _singularity As DateTime = New DateTime(1970, 1, 1)
    Private ReadOnly _totalDays As Double
    ''' <summary>
    ''' Not ReadOnly, so the object initializer in Null can set it.
    ''' </summary>
    Private _isNull As Boolean


    Public Sub New(totalDaysSinceSingularity As Double)
        _totalDays = totalDaysSinceSingularity
    End Sub

    Public Sub New(absoluteDateTime As DateTime)
        ' The time of day is kept: 2 January 1970 at 06:00 becomes 1.25.
        _totalDays = (absoluteDateTime - _singularity).TotalDays
    End Sub

    ' --- Eigenschaften ---
    Public ReadOnly Property TotalDays As Double
        Get
            Return _totalDays
        End Get
    End Property

    Public ReadOnly Property AbsoluteDateTime As DateTime
        Get
            Return _singularity.AddDays(_totalDays)
        End Get
    End Property

    Public ReadOnly Property IsSingularity As Boolean
        Get
            ' Exact comparison: only a value of precisely zero days, such as midnight of the
            ' epoch, qualifies.
            Return _totalDays = 0.0
        End Get
    End Property

    ' --- Statische Eigenschaften ---
    Public Shared ReadOnly Property Singularity As HDateTime
        Get
            Dim singularityValue = New HDateTime(0.0)
            Return singularityValue
        End Get
    End Property

    ' --- Methoden ---
    Public Overrides Function Equals(obj As Object) As Boolean
        If TypeOf obj Is HDateTime Then
            Return Equals(CType(obj, HDateTime))
        End If
        Return False
    End Function

    Public Overloads Function Equals(other As HDateTime) As Boolean Implements IEquatable(Of HDateTime).Equals
        ' Doubles are compared exactly, so values that differ only by rounding are unequal. Null
        ' also has zero days and the flag is not compared, so Null equals Singularity.
        Return _totalDays = other._totalDays
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return _totalDays.GetHashCode()
    End Function

    Public Function CompareTo(other As HDateTime) As Integer Implements IComparable(Of HDateTime).CompareTo
        Return _totalDays.CompareTo(other._totalDays)
    End Function

    ' --- Operatorüberladungen ---
    Public Shared Operator =(left As HDateTime, right As HDateTime) As Boolean
        Return left.Equals(right)
    End Operator

    Public Shared Operator <>(left As HDateTime, right As HDateTime) As Boolean
        Return Not left.Equals(right)
    End Operator

    ' Konvertiert HDateTime implizit in das .NET DateTime
    Public Shared Widening Operator CType(hdt As HDateTime) As DateTime
        Return hdt.AbsoluteDateTime
    End Operator

    ' .NET DateTime in HDateTime konvertieren (explizit, da Datenverlust möglich ist)
    Public Shared Narrowing Operator CType(dt As DateTime) As HDateTime
        Dim converted = New HDateTime(dt)
        Return converted
    End Operator

    ' HDate in eine HDateTime konvertieren
    Public Shared Widening Operator CType(hd As HDate) As HDateTime
        ' Uses the HDate's midnight, so HDate day 3 becomes exactly 3.0.
        Dim converted = New HDateTime(hd.AbsoluteDate)
        Return converted
    End Operator

    ' Unterstützt das Addieren und Subtrahieren einer normalen Timespan
    Public Shared Operator +(hdt As HDateTime, ts As TimeSpan) As HDateTime
        ' The TimeSpan is added as days: adding 12 hours adds 0.5.
        Dim newHdt = New HDateTime(hdt.TotalDays + ts.TotalDays)
        Return newHdt
    End Operator

    Public Shared Operator -(hdt As HDateTime, ts As TimeSpan) As HDateTime
        Dim newHdt = New HDateTime(hdt.TotalDays - ts.TotalDays)
        Return newHdt
    End Operator

    ' Add days
    Public Shared Operator +(hdt As HDateTime, days As Double) As HDateTime
        ' Adds days directly, with fractions allowed, as in AddDays but without the null check.
        Dim newHdt = New HDateTime(hdt.TotalDays + days)
        Return newHdt
    End Operator

    ' Berechnet die Zeitdifferenz zweier HDateTime-Objekte
    Public Shared Operator -(left As HDateTime, right As HDateTime) As TimeSpan
        ' For example, 1.5 minus 1.0 days gives a TimeSpan of 12 hours.
        Return TimeSpan.FromDays(left.TotalDays - right.TotalDays)
    End Operator

    ' Vergleichsoperatoren
    Public Shared Operator <(left As HDateTime, right As HDateTime) As Boolean
        Return left._totalDays < right._totalDays
    End Operator

    Public Shared Operator >(left As HDateTime, right As HDateTime) As Boolean
        Return left._totalDays > right._totalDays
    End Operator

    Public Shared Operator <=(left As HDateTime, right As HDateTime) As Boolean
        Return left._totalDays <= right._totalDays
    End Operator

    Public Shared Operator >=(left As HDateTime, right As HDateTime) As Boolean
        Return left._totalDays >= right._totalDays
    End Operator


    Public Shared Function Parse(s As String) As HDateTime
        If String.IsNullOrWhiteSpace(s) Then Throw New ArgumentNullException("s")

        Dim trimS = s.Trim()
        ' The prefix is matched case-insensitively. The number is read with the invariant culture,
        ' so '.' is the decimal separator, matching the text ToString writes.
        If trimS.ToUpper().StartsWith("H-DATETIME+") Then
            Dim numericPart = trimS.ToUpper().Replace("H-DATETIME+", "")
            Dim daysResult As Double = Double.Parse(numericPart, CultureInfo.InvariantCulture)
            Dim parsedValue = New HDateTime(daysResult)
            Return parsedValue
        Else
            ' Other text uses DateTime.Parse with the current culture, and the time of day is
            ' kept.
            Dim parsedDateTime As DateTime = DateTime.Parse(trimS)
            Dim parsedValue = New HDateTime(parsedDateTime)
            Return parsedValue
        End If
    End Function

    Public Overrides Function ToString() As String
        If IsSingularity Then
            ' Null also has zero days and prints this same text.
            Return "H-DATETIME+0"
        End If
        ' 'F6' keeps six decimals of a day, about 0.0864 seconds, so a round trip through this
        ' text can shift the value by up to half that.
        Return "H-DATETIME+" & _totalDays.ToString("F6", CultureInfo.InvariantCulture)
    End Function

    Public Overloads Function ToString(provider As IFormatProvider) As String
        ' Formats with the provider's default date and time pattern.
        Return AbsoluteDateTime.ToString(provider)
    End Function

    Public Overloads Function ToString(format As String, provider As IFormatProvider) As String
        Return AbsoluteDateTime.ToString(format, provider)
    End Function

#Region "SQL Server UDT Support"

    Public ReadOnly Property IsNull As Boolean Implements INullable.IsNull
        Get
            Return _isNull
        End Get
    End Property

    ' Definiert einen statischen "Null"-Wert.
    Public Shared ReadOnly Property Null As HDateTime
        Get
            ' Zero days plus the null flag; it differs from Singularity only in IsNull.
            Return New HDateTime() With {._isNull = True}
        End Get
    End Property

    ' Verkürzte Methode, die einen SqlString als Argument akzeptiert
    Public Shared Function Parse(s As SqlString) As HDateTime
        ' SQL NULL maps to Null; any other value goes to the string overload.
        If s.IsNull Then
            Return Null
        Else
            Return Parse(s.Value)
        End If
    End Function

#End Region

#Region "Methods for SQL Server and Program Convenience"

    ' --- Read Only Properties ---

    Public ReadOnly Property Year As Integer
        Get
            ' Null reports 0 for every calendar part, as the properties below do too.
            If IsNull Then Return 0
            Return (AbsoluteDateTime).Year
        End Get
    End Property

    Public ReadOnly Property Month As Integer
        Get
            If IsNull Then Return 0
            Return (AbsoluteDateTime).Month
        End Get
    End Property

    Public ReadOnly Property Day As Integer
        Get
            If IsNull Then Return 0
            Return (AbsoluteDateTime).Day
        End Get
    End Property

    Public ReadOnly Property Hour As Integer
        Get
            If IsNull Then Return 0
            Return (AbsoluteDateTime).Hour
        End Get
    End Property

    Public ReadOnly Property Minute As Integer
        Get
            If IsNull Then Return 0
            Return (AbsoluteDateTime).Minute
        End Get
    End Property

    ' Liefert die aktuelle Zeit
    Public Shared ReadOnly Property Now As HDateTime
        Get
            ' Based on the machine's local clock.
            Dim currentValue = New HDateTime(DateTime.Now)
            Return currentValue
        End Get
    End Property

    ' Fügt eine angegebene Anzahl von Stunden hinzu (nützlich für Zeitberechnungen)
    Public Function AddHours(value As Double) As HDateTime
        If IsNull Then Return Null
        ' Hours are divided by 24, so adding 6 hours adds 0.25 days.
        Dim newHdt = New HDateTime(TotalDays + value / 24.0)
        Return newHdt
    End Function

    ' Fügt eine angegebene Anzahl von Tagen hinzu
    Public Function AddDays(value As Double) As HDateTime
        If IsNull Then Return Null
        Dim newHdt = New HDateTime(TotalDays + value)
        Return newHdt
    End Function

    Public Overloads Function ToString(format As String) As String
        ' Null formats as the literal "NULL", whatever format is requested.
        If IsNull Then Return "NULL"
        Return (AbsoluteDateTime).ToString(format)
    End Function

#End Region

#Region "Time Zone Handling"

    ' Konvertiert den Zeitpunkt aus der Zeitzone "W. Europe Standard Time" nach UTC
    Public ReadOnly Property AbsoluteUtc As DateTime
        Get
            ' Treats the stored value as wall-clock time in that Windows zone; times skipped by
            ' the spring change throw ArgumentException.
            Return TimeZoneInfo.ConvertTimeToUtc(AbsoluteDateTime, WEuropeZone())
        End Get
    End Property

    ' Windows names the zone "W. Europe Standard Time", the IANA database (Linux, Mono) "Europe/Berlin".
    Private Shared Function WEuropeZone() As TimeZoneInfo
        Try
            Return TimeZoneInfo.FindSystemTimeZoneById("W. Europe Standard Time")
        Catch ex As TimeZoneNotFoundException
            ' If neither zone id exists, the exception from this second lookup propagates to the
            ' caller.
            Return TimeZoneInfo.FindSystemTimeZoneById("Europe/Berlin")
        End Try
    End Function

    ' Hilfsfunktion: Erstellt ein HDateTime-Objekt aus einem UTC-Zeitpunkt.
    ' Der UTC-Zeitpunkt wird zuerst in die Zeitzone "W. Europe Standard Time" konvertiert
    ' und danach in ein HDateTime umgewandelt.
    Public Shared Function FromUtc(utc As DateTime) As HDateTime
        ' In winter, 12:00 UTC is stored as 13:00. ConvertTimeFromUtc rejects a DateTime whose
        ' Kind is Local.
        Dim localDateTime As DateTime = TimeZoneInfo.ConvertTimeFromUtc(utc, WEuropeZone())
        Dim converted = New HDateTime(localDateTime)
        Return converted
    End Function

#End Region

End Structure
