Imports Xunit

Public Class PersianDateTests
    ' 1403 is a leap year (Esfand has 30 days), 1402 is not.
    <Theory>
    <InlineData(1403, 12, 30, 2025, 3, 20)>
    <InlineData(1404, 1, 1, 2025, 3, 21)>
    <InlineData(1402, 12, 29, 2024, 3, 19)>
    <InlineData(1403, 6, 31, 2024, 9, 21)>
    <InlineData(1403, 7, 30, 2024, 10, 21)>
    Public Sub ConvertsBothWays(py As Integer, pm As Integer, pd As Integer, gy As Integer, gm As Integer, gd As Integer)
        Assert.Equal(New Date(gy, gm, gd), New DorraTia.PersianDate(py, pm, pd).GeorgianValue)
        Dim p As New DorraTia.PersianDate(New Date(gy, gm, gd))
        Assert.Equal({py, pm, pd, 0}, {p.Year, p.Month, p.Day, p.ErrorValue})
    End Sub

    <Fact>
    Public Sub MonthEndsAndInvalidDates()
        Assert.Equal(30, New DorraTia.PersianDate(1403, 12, 1).MonthDays)
        Assert.Equal(29, New DorraTia.PersianDate(1402, 12, 1).MonthDays)
        Assert.Equal(31, New DorraTia.PersianDate(1403, 6, 1).MonthDays)
        Assert.Equal(30, New DorraTia.PersianDate(1403, 7, 1).MonthDays)
        ' A day that doesn't exist is an error (AccDate refuses it); so is a date before the
        ' calendar starts, which reads as year 0 (the report panels fall back on it).
        Assert.Equal(1, New DorraTia.PersianDate(1402, 12, 30).ErrorValue)
        Assert.Equal(1, New DorraTia.PersianDate(1403, 7, 31).ErrorValue)
        Assert.Equal(0, New DorraTia.PersianDate(Date.MinValue).Year)
    End Sub

    <Fact>
    Public Sub AddKeepsToTheCalendar()
        Dim d As New DorraTia.PersianDate(1403, 6, 31)
        d.Add("Month", 1)          ' Mehr has 30 days: the day becomes the month's last
        Assert.Equal("1403/07/30", d.Value(True))
        d.Add("M", 5)              ' to Esfand of a leap year, which has a 30th
        Assert.Equal("1403/12/30", d.Value(True))
        d.Add("D", 1)
        Assert.Equal("1404/01/01", d.Value(True))
        d.Add("Year", -1)
        Assert.Equal("1403/01/01", d.Value(True))
        Assert.Equal(4, d.DayOfWeek) ' Wednesday, counted from Saturday = 0
    End Sub

    <Fact>
    Public Sub TextForms()
        Dim d As New DorraTia.PersianDate(New Date(2025, 3, 20, 14, 5, 9))
        Assert.Equal("30-12-03", d.Value(True, True, True, "-"))
        Assert.Equal("2025/03/20", d(False))
        Assert.Equal("2025/03/20", DorraTia.PersianDate.GeorgianToPersian(d.GeorgianValue, True, False, "/"))
        Assert.Equal("1403/12/30 14:05:09", d.GetDateTime(False, True))
        Assert.Equal("پنجشنبه 30 اسفند 1403", d.GetLongDate(3))
    End Sub
End Class
