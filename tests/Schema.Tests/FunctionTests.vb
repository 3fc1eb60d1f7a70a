Imports Xunit

''' <summary>The scalar functions the program's SQL uses, against DorraTia.PersianDate.</summary>
<Collection("Company database")>
Public Class FunctionTests
    Private ReadOnly D As CompanyDatabase

    Public Sub New(ByVal D As CompanyDatabase)
        Me.D = D
    End Sub

    ''' <summary>
    ''' FARSI_DATE2 and the month, season and week keys the ledgers group by, on the days around
    ''' each Persian new year, the turn of the 31- and 30-day halves and the Gregorian year end
    ''' from 1980 to 2060 (leap years on both sides).
    ''' </summary>
    <Fact>
    Public Sub PersianDateFunctionsAgreeWithPersianDate()
        For Y = 1980 To 2060
            Dim Days = {New Date(Y, 3, 19, 23, 30, 0), New Date(Y, 3, 20), New Date(Y, 3, 21), New Date(Y, 3, 22),
                        New Date(Y, 9, 22), New Date(Y, 9, 23, 12, 0, 0), New Date(Y, 12, 31)}
            Dim Sql = String.Join(" + '|' + ", Days.Select(Function(x, i) $"dbo.FARSI_DATE2(@p{i}) + ' ' + dbo.FARSI_DATE_MON(@p{i}) + ' ' + dbo.GetPersianSeason(@p{i}) + ' ' + CONVERT(nvarchar(10), dbo.GetWeekStartSaturday(@p{i}), 120)"))
            Dim Got = D.Column("SELECT " & Sql, Days.Cast(Of Object).ToArray)
            Dim Expected = Days.Select(Function(x)
                                           Dim p As New DorraTia.PersianDate(x)
                                           Return $"{p.Value(True)} {p.Year:0000}/{p.Month:00} {p.Year:0000}/{(p.Month + 2) \ 3} {x.Date.AddDays(-p.DayOfWeek):yyyy-MM-dd}"
                                       End Function)
            Assert.Equal(String.Join("|", Expected), CStr(Got(0)))
        Next
    End Sub

    ''' <summary>
    ''' IsZero splits debit and credit lines; the cash and bank-transfer lines' FormData items
    ''' (CashInOut.GetNewNumber reads item 11, Document the value, ForType and ForID).
    ''' </summary>
    <Fact>
    Public Sub IsZeroAndFormDataItems()
        Assert.Equal("1 1 0", D.Scalar("SELECT CAST(dbo.IsZero(0) AS nvarchar(1)) + ' ' + CAST(dbo.IsZero(NULL) AS nvarchar(1)) + ' ' + CAST(dbo.IsZero(@p0) AS nvarchar(1))", 0.5D))
        Dim r = D.Row("SELECT CAST(dbo.GetFormdataItem(@p0, 11) AS int), dbo.ValueOfCashInFormdata(@p0), dbo.ForTypeOfCashInFormdata(@p0), dbo.ForIDOfCashInFormdata(@p0), " &
                      "dbo.ValueOfPayaInFormdata(@p0), dbo.ForTypeOfPayaInFormdata(@p0), dbo.ForIDOfPayaInFormdata(@p0), dbo.GetFormdataItem(@p0, 6), dbo.GetFormdataItem(@p0, 12)",
                      "Cash1;1410/01/05;2500.5;1;77;;;;;;;42")
        Assert.Equal({42D, 2500.5D, 1D, 77D, 2500.5D, 1D, 77D}, r.Take(7).Select(Function(o) CDec(o)))
        Assert.Equal({"", Nothing}, {CStr(r(7)), If(r(8) Is DBNull.Value, Nothing, CStr(r(8)))})
    End Sub
End Class
