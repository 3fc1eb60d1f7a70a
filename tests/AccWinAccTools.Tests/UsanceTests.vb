' Checks azLoanCalculator.Calculate against hand-worked totals on a principal of 1,000,000: simple
' interest, compounding by month and by year, the three ways of treating a last partial period,
' and the schedule rows it writes into a Usance table.
Imports Xunit
Imports AccWin.AccTools
Imports Calc = AccWin.AccTools.UsanceBill.azLoanCalculator

Public Class UsanceTests
    <Fact>
    Public Sub SimpleInterestCountsThirtyDayMonths()
        ' 3% a month for 12 months: 360 days at 0.1% a day.
        Assert.Equal(1360000D, Calc.Calculate(1000000D, 12D, 3D, Calc.TermTypes.Month, Calc.RateTypes.Monthly, Calc.LoanTypes.Simple))
        Assert.Equal(1360000D, Calc.Calculate(1000000D, 1D, 36D, Calc.TermTypes.Year, Calc.RateTypes.Yearly, Calc.LoanTypes.Simple))
    End Sub

    <Fact>
    Public Sub CompoundInterestTreatsTheLastPartialPeriodAsChosen()
        ' 45 days at 10% a month: one whole month, then half a month.
        Assert.Equal(1100000D, Calc.Calculate(1000000D, 45D, 10D, Calc.TermTypes.Day, Calc.RateTypes.Monthly, Calc.LoanTypes.Monthly, Calc.PartialTypes.Ingnore))
        ' Divide charges the leftover pro rata, 1,100,000 × (1 + 0.10 × 15/30) = 1,155,000; Full
        ' charges a whole month, 1,100,000 × 1.1 = 1,210,000.
        Assert.Equal(1155000D, Calc.Calculate(1000000D, 45D, 10D, Calc.TermTypes.Day, Calc.RateTypes.Monthly, Calc.LoanTypes.Monthly, Calc.PartialTypes.Divide))
        Assert.Equal(1210000D, Calc.Calculate(1000000D, 45D, 10D, Calc.TermTypes.Day, Calc.RateTypes.Monthly, Calc.LoanTypes.Monthly, Calc.PartialTypes.Full))
        ' Yearly compounding at 1% a month is 12% a year: 1,000,000 × 1.12 × 1.12 = 1,254,400.
        Assert.Equal(1254400D, Calc.Calculate(1000000D, 24D, 1D, Calc.TermTypes.Month, Calc.RateTypes.Monthly, Calc.LoanTypes.Yearly))
        Dim rows As New AccWinData.dsTemp.UsanceDataTable
        Calc.Calculate(1000000D, 45D, 10D, Calc.TermTypes.Day, Calc.RateTypes.Monthly, Calc.LoanTypes.Monthly, Calc.PartialTypes.Divide, rows)
        ' One row per period: the whole month and the partial one.
        Assert.Equal(2, rows.Rows.Count)
    End Sub
End Class
