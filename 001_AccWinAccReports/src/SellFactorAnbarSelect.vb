''' <summary>
''' Picks the warehouse permit (مجوز) a sales order is loaded against (dsoTemp.AnbarSelect).
''' Without ShowAll, permits marked ended are not listed.
''' </summary>
Public Class SellFactorAnbarSelect
    Inherits TempRowSelect

    Public Sub New()
        MyBase.New("AnbarSelect", "انتخاب مجوز")
    End Sub

    Public Property ShowAll() As Boolean
        Get
            ' True only when the view has no row filter at all; any other filter set on View reads
            ' as False.
            Return View.RowFilter = String.Empty
        End Get
        Set(ByVal value As Boolean)
            ' False keeps only rows whose IsEnded is False.
            View.RowFilter = If(value, String.Empty, "IsEnded = False")
        End Set
    End Property

    Private Function Str(ByVal Name As String) As String
        Return CStr(If(Field(Name), String.Empty))
    End Function

    ''' <summary>
    ''' Reads back a date that the caller wrote with PersianDate.Value and "/": the part with four
    ''' digits, or else the first part, is the year (day first when the company's date order is
    ''' reversed), and a two-digit year takes the current century.
    ''' </summary>
    Private Function DateOf(ByVal Name As String) As PersianDate
        Dim Parts() As String = Str(Name).Split("/"c)
        ' A value that does not split into three parts gives a new PersianDate instead of failing.
        If Parts.Length <> 3 Then Return New PersianDate
        Dim n(2) As Integer
        For i As Integer = 0 To 2
            For Each c As Char In Parts(i).Trim
                ' Only digits count, so spaces or other marks are skipped, e.g. " 1402" gives 1402
                ' and an empty part gives 0.
                If Char.IsDigit(c) Then n(i) = n(i) * 10 + CInt(Char.GetNumericValue(c))
            Next
        Next
        With SharedData.AppConfig
            ' "10/05/1402" is day first because the last part has four digits, so y = 1402 and d =
            ' 10. "1402/05/10" is not, because the first part has four digits. For short parts the
            ' RevDate setting decides, and its meaning is flipped when ChangeDigitShapes is on.
            Dim DayFirst As Boolean = Parts(2).Trim.Length = 4 OrElse (Parts(0).Trim.Length <> 4 AndAlso CBool(IIf(.Global.ChangeDigitShapes, .Global.RevDate, Not .Global.RevDate)))
            Dim y As Integer = If(DayFirst, n(2), n(0)), d As Integer = If(DayFirst, n(0), n(2))
            ' The century of the current year is added: with a current year in the 1400s, y = 2
            ' becomes 1402, taking the Persian year when company dates are Shamsi and the
            ' Gregorian year otherwise.
            If y < 100 Then y += If(.Company.TarikhShamsi, New PersianDate().Year, Now.Year) \ 100 * 100
            If .Company.TarikhShamsi Then Return New PersianDate(y, n(1), d)
            ' With Gregorian company dates the parts build a Date first; an impossible month or
            ' day makes the Date constructor throw.
            Return New PersianDate(New Date(y, n(1), d))
        End With
    End Function

    Public ReadOnly Property Keshti() As String
        Get
            Return Str("Keshti")
        End Get
    End Property
    Public ReadOnly Property Mojavez() As String
        Get
            Return Str("Mojavez")
        End Get
    End Property
    Public ReadOnly Property Tonaj() As Decimal
        Get
            ' Numeric columns fall back to 0 when Field gives Nothing, so missing values read as
            ' zero.
            Return CDec(If(Field("Tonaj"), 0))
        End Get
    End Property
    Public ReadOnly Property Remainder() As Decimal
        Get
            Return CDec(If(Field("Remainder"), 0))
        End Get
    End Property
    Public ReadOnly Property Barbari() As String
        Get
            Return Str("Barbari")
        End Get
    End Property
    Public ReadOnly Property Mabda() As String
        Get
            Return Str("Mabda")
        End Get
    End Property
    Public ReadOnly Property Commision() As Double
        Get
            Return CDbl(If(Field("Commision"), 0))
        End Get
    End Property
    Public ReadOnly Property AnbarStart() As PersianDate
        Get
            Return DateOf("StartStr")
        End Get
    End Property
    Public ReadOnly Property AnbarEnd1() As PersianDate
        Get
            Return DateOf("End1Str")
        End Get
    End Property
    Public ReadOnly Property AnbarEnd2() As PersianDate
        Get
            Return DateOf("End2Str")
        End Get
    End Property
    Public ReadOnly Property Afzayesh1() As Decimal
        Get
            Return CDec(If(Field("Ezafeh1"), 0))
        End Get
    End Property
    Public ReadOnly Property Afzayesh2() As Decimal
        Get
            Return CDec(If(Field("Ezafeh2"), 0))
        End Get
    End Property
    ''' <summary>
    ''' 1 for the elevator (آسانسوری) increase, 2 for the stepped one, as the caller labels them.
    ''' </summary>
    Public ReadOnly Property AfzayeshType() As String
        Get
            ' Only the exact text آسانسوری gives "1"; any other value, including an empty one,
            ' gives "2".
            Return If(Str("EzayeshType") = "آسانسوری", "1", "2")
        End Get
    End Property
    Public ReadOnly Property isEnded() As Boolean
        Get
            ' A missing IsEnded reads as False, the same as a permit that has not ended.
            Return CBool(If(Field("IsEnded"), False))
        End Get
    End Property
    Public ReadOnly Property ResidDesc() As String
        Get
            Return Str("Description")
        End Get
    End Property
    Public ReadOnly Property ID() As Long
        Get
            Return CLng(If(Field("ID"), 0))
        End Get
    End Property
    Public ReadOnly Property Days() As Integer
        Get
            Return CInt(If(Field("Days"), 0))
        End Get
    End Property
End Class
