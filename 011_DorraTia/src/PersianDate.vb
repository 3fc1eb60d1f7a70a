Imports System.Globalization

''' <summary>
''' A date kept in the Persian (solar hijri) calendar beside its Gregorian value, which also
''' keeps the time of day. A Gregorian value the Persian calendar can't hold (e.g. Date.MinValue
''' from an empty table) or a Persian year/month/day that does not exist gives year, month and
''' day 0 or the given parts, and ErrorValue 1.
''' </summary>
<Serializable()>
Public Class PersianDate
    Private Shared ReadOnly Cal As New PersianCalendar
    Private Shared ReadOnly MonthNames() As String = {"فروردین", "اردیبهشت", "خرداد", "تیر", "مرداد", "شهریور", "مهر", "آبان", "آذر", "دی", "بهمن", "اسفند"}
    ''' <summary>Index 0 is Saturday, the first day of the Persian week.</summary>
    Private Shared ReadOnly DayNames() As String = {"شنبه", "یکشنبه", "دوشنبه", "سه‌شنبه", "چهارشنبه", "پنجشنبه", "جمعه"}

    Private _Georgian As Date
    Private _Year, _Month, _Day, _Error As Integer

    ''' <summary>Now, with its time of day.</summary>
    Public Sub New()
        GeorgianValue = Now
    End Sub

    Public Sub New(ByVal Georgian As Date)
        GeorgianValue = Georgian
    End Sub

    Public Sub New(ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer)
        Try
            GeorgianValue = Cal.ToDateTime(Year, Month, Day, 0, 0, 0, 0)
        Catch ex As ArgumentOutOfRangeException
            _Georgian = Date.MinValue
            _Year = Year : _Month = Month : _Day = Day
            _Error = 1
        End Try
    End Sub

    Public Property GeorgianValue() As Date
        Get
            Return _Georgian
        End Get
        Set(ByVal value As Date)
            _Georgian = value
            If value < Cal.MinSupportedDateTime Then
                _Year = 0 : _Month = 0 : _Day = 0 : _Error = 1
            Else
                _Year = Cal.GetYear(value) : _Month = Cal.GetMonth(value) : _Day = Cal.GetDayOfMonth(value) : _Error = 0
            End If
        End Set
    End Property

    ''' <summary>The Gregorian value as yyyy/MM/dd.</summary>
    Public Property GeorgianStr() As String
        Get
            Return _Georgian.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
        End Get
        Set(ByVal value As String)
            GeorgianValue = Date.Parse(value, CultureInfo.InvariantCulture)
        End Set
    End Property

    Public Property Ticks() As Long
        Get
            Return _Georgian.Ticks
        End Get
        Set(ByVal value As Long)
            GeorgianValue = New Date(value)
        End Set
    End Property

    Public ReadOnly Property Year() As Integer
        Get
            Return _Year
        End Get
    End Property

    Public ReadOnly Property Month() As Integer
        Get
            Return _Month
        End Get
    End Property

    Public ReadOnly Property Day() As Integer
        Get
            Return _Day
        End Get
    End Property

    ''' <summary>0 when the date is valid; 1 when it does not exist in the Persian calendar.</summary>
    Public ReadOnly Property ErrorValue() As Integer
        Get
            Return _Error
        End Get
    End Property

    ''' <summary>0 for Saturday to 6 for Friday.</summary>
    Public ReadOnly Property DayOfWeek() As Integer
        Get
            Return (CInt(_Georgian.DayOfWeek) + 1) Mod 7
        End Get
    End Property

    ''' <summary>Number of days in this Persian month (29 to 31).</summary>
    Public ReadOnly Property MonthDays() As Integer
        Get
            Return Cal.GetDaysInMonth(_Year, _Month)
        End Get
    End Property

    ''' <summary>
    ''' Adds Number days, months or years, by the first letter of Interval (D, M or Y, any case:
    ''' "D", "Day", "MONTH", ...). Months and years move in the Persian calendar, and a day past
    ''' the new month's end becomes its last day.
    ''' </summary>
    Public Sub Add(ByVal Interval As String, ByVal Number As Integer)
        Select Case Char.ToUpperInvariant(Interval(0))
            Case "D"c
                GeorgianValue = _Georgian.AddDays(Number)
            Case "M"c
                GeorgianValue = Cal.AddMonths(_Georgian, Number)
            Case "Y"c
                GeorgianValue = Cal.AddYears(_Georgian, Number)
        End Select
    End Sub

    ''' <summary>
    ''' The date as text: yyyy/MM/dd in the Persian calendar, or the Gregorian one when Shamsi is
    ''' False; dd/MM/yyyy when Reverse; a two-digit year when NoCentury.
    ''' </summary>
    Default Public ReadOnly Property Value(ByVal Shamsi As Boolean, Optional ByVal Reverse As Boolean = False, Optional ByVal NoCentury As Boolean = False, Optional ByVal Separator As String = "/") As String
        Get
            Dim y As Integer = If(Shamsi, _Year, _Georgian.Year)
            Dim m As Integer = If(Shamsi, _Month, _Georgian.Month)
            Dim d As Integer = If(Shamsi, _Day, _Georgian.Day)
            Dim sYear As String = If(NoCentury, (y Mod 100).ToString("00"), y.ToString("0000"))
            If Reverse Then Return d.ToString("00") & Separator & m.ToString("00") & Separator & sYear
            Return sYear & Separator & m.ToString("00") & Separator & d.ToString("00")
        End Get
    End Property

    ''' <summary>Value(Not Georgian, False, NoCentury, Separator) of a Gregorian date.</summary>
    Public Shared Function GeorgianToPersian(ByVal Georgian As Date, ByVal ToGeorgian As Boolean, ByVal NoCentury As Boolean, Optional ByVal Separator As String = "/") As String
        Return New PersianDate(Georgian).Value(Not ToGeorgian, False, NoCentury, Separator)
    End Function

    ''' <summary>
    ''' Day, month name and year, e.g. "20 فروردین 1385"; Style 3 puts the weekday name first.
    ''' </summary>
    Public Function GetLongDate(ByVal Style As Integer, Optional ByVal NoCentury As Boolean = False) As String
        Return LongDate(Style, NoCentury, True)
    End Function

    ''' <summary>The long date of GetLongDate, or the Gregorian one, followed by the time.</summary>
    Public Function GetLongDateTime(ByVal Style As Integer, ByVal NoCentury As Boolean, ByVal ShowSeconds As Boolean, ByVal Shamsi As Boolean) As String
        Return LongDate(Style, NoCentury, Shamsi) & " " & Time(ShowSeconds)
    End Function

    ''' <summary>The Persian date as Value gives it, followed by the time.</summary>
    Public Function GetDateTime(ByVal NoCentury As Boolean, ByVal ShowSeconds As Boolean) As String
        Return Value(True, False, NoCentury) & " " & Time(ShowSeconds)
    End Function

    Private Function Time(ByVal ShowSeconds As Boolean) As String
        Return _Georgian.ToString(If(ShowSeconds, "HH:mm:ss", "HH:mm"), CultureInfo.InvariantCulture)
    End Function

    Private Function LongDate(ByVal Style As Integer, ByVal NoCentury As Boolean, ByVal Shamsi As Boolean) As String
        If Not Shamsi Then Return _Georgian.ToString(If(Style >= 3, "dddd ", "") & If(NoCentury, "d MMMM yy", "d MMMM yyyy"), CultureInfo.InvariantCulture)
        Dim s As String = _Day & " " & MonthNames(_Month - 1) & " " & If(NoCentury, (_Year Mod 100).ToString("00"), _Year.ToString)
        If Style >= 3 Then s = DayNames(DayOfWeek) & " " & s
        Return s
    End Function
End Class
