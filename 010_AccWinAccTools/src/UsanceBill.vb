' Computes what an amount grows to under interest, either simple or compounded daily, monthly or
' yearly, and shows the total, the interest and the interest as a percentage. The click handler
' checks that the inputs are non-zero, maps the radio-button groups to the calculator's enums, and
' calls the shared Calculate function. When the detail checkbox is on, Calculate also fills the
' DsTemp.Usance table, which the grid shows through UsanceBindingSource, with one row per period.
' Toggling that checkbox resizes the form and empties the table. The menu item reuses the button's
' handler.
Imports AccData
Imports DorraTia
Imports FenletorTools

<CLSCompliant(True)> _
Public Class UsanceBill

    ''' <summary>
    ''' Validates, calculates and fills the three result labels; the menu item calls it through
    ''' PerformClick, so both paths run the same code.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' Clears earlier error marks first, so only the field that fails this run is flagged.
        epMain.SetError(txtValue, "")
        epMain.SetError(txtTime, "")
        epMain.SetError(txtRate, "")

        ' The checks run in order and stop at the first zero field, which gets the error mark and
        ' the focus. Because zero values are rejected, the percentage division further down never
        ' divides by zero.
        If txtValue.Value = 0 Then
            epMain.SetError(txtValue, "مقدار وارد نشده است.")
            txtValue.Focus()
        ElseIf txtTime.Value = 0 Then
            epMain.SetError(txtTime, "مقدار وارد نشده است.")
            txtTime.Focus()
        ElseIf txtRate.Value = 0 Then
            epMain.SetError(txtRate, "مقدار وارد نشده است.")
            txtRate.Focus()
        Else
            '------گرفتن اطلاعات
            Dim TermType As azLoanCalculator.TermTypes = azLoanCalculator.TermTypes.Day
            Dim RateType As azLoanCalculator.RateTypes = azLoanCalculator.RateTypes.Daily
            Dim LoanType As azLoanCalculator.LoanTypes = azLoanCalculator.LoanTypes.Daily
            Dim PartialType As azLoanCalculator.PartialTypes = azLoanCalculator.PartialTypes.Ingnore
            If rbTimeDay.Checked Then
                TermType = azLoanCalculator.TermTypes.Day
            ElseIf rbTimeMonth.Checked Then
                TermType = azLoanCalculator.TermTypes.Month
            ElseIf rbTimeYear.Checked Then
                TermType = azLoanCalculator.TermTypes.Year
            End If
            If rbRateDay.Checked Then
                RateType = azLoanCalculator.RateTypes.Daily
            ElseIf rbRateMonth.Checked Then
                RateType = azLoanCalculator.RateTypes.Monthly
            ElseIf rbRateYear.Checked Then
                RateType = azLoanCalculator.RateTypes.Yearly
            End If
            If rbLoanSimple.Checked Then
                LoanType = azLoanCalculator.LoanTypes.Simple
            ElseIf rbLoanDaily.Checked Then
                LoanType = azLoanCalculator.LoanTypes.Daily
            ElseIf rbLoanMonthly.Checked Then
                LoanType = azLoanCalculator.LoanTypes.Monthly
            ElseIf rbLoanYearly.Checked Then
                LoanType = azLoanCalculator.LoanTypes.Yearly
            End If
            ' The partial-period choice only affects monthly and yearly loans, which matches when
            ' its panel is enabled.
            If rbPartialIgnore.Checked Then
                PartialType = azLoanCalculator.PartialTypes.Ingnore
            ElseIf rbPartialDivide.Checked Then
                PartialType = azLoanCalculator.PartialTypes.Divide
            ElseIf rbPartialFull.Checked Then
                PartialType = azLoanCalculator.PartialTypes.Full
            End If
            If cbShowDetail.Checked Then
                '----شروع محاسبه با هشدار
                grdMain.DataSource = Nothing
                lblResult.Value = azLoanCalculator.Calculate(txtValue.Value, txtTime.Value, txtRate.Value, TermType, RateType, LoanType, PartialType, IIf(cbShowDetail.Checked, DsTemp.Usance, Nothing))
                WaitMessage.Show("در حال نمايش جزئيات محاسبات...", "")
                grdMain.DataSource = UsanceBindingSource
                WaitMessage.Hide()
            Else
                lblResult.Value = azLoanCalculator.Calculate(txtValue.Value, txtTime.Value, txtRate.Value, TermType, RateType, LoanType, PartialType)
            End If
            ' Math.Round with no mode uses banker's rounding, so a midpoint goes to the even whole
            ' number (1020.5 becomes 1020).
            lblResult.Value = Math.Round(lblResult.Value)
            ' The interest is the rounded total minus the principal. For example, 1000 that grows
            ' to 1020.1 gives a total of 1020 and interest of 20.
            lblUsance.Value = Math.Round(lblResult.Value - txtValue.Value)
            ' The percentage is worked out from the rounded interest, to two decimals: 20 on 1000
            ' gives 2.
            lblPercent.Value = Math.Round(lblUsance.Value / txtValue.Value * 100, 2)
            ' Focus and selection are reset only when a sender is passed. The button and the menu
            ' item both pass one, so the user can type a new amount at once.
            If sender IsNot Nothing Then
                txtValue.Focus()
                txtValue.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The taller height leaves room for the detail grid. Clearing the table means rows from an
    ''' earlier detailed run are not left behind.
    ''' </summary>
    Private Sub cbShowDetail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShowDetail.CheckedChanged
        If cbShowDetail.Checked Then
            Me.Height = 510
        Else
            Me.Height = 310
        End If
        DsTemp.Usance.Clear()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all four loan-type buttons. Partial-period options are enabled only for
    ''' monthly or yearly compounding, the only cases where Calculate reads them.
    ''' </summary>
    Private Sub rbLoanMonthly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLoanMonthly.CheckedChanged, rbLoanYearly.CheckedChanged, rbLoanDaily.CheckedChanged, rbLoanSimple.CheckedChanged
        pnlPartialType.Enabled = rbLoanMonthly.Checked OrElse rbLoanYearly.Checked
    End Sub

    Private Sub miCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCalc.Click
        btnCalc.PerformClick()
    End Sub

    ''' <summary>
    ''' Shared calculator with no instance state; every input comes in as a parameter, and detail
    ''' rows go out through the optional table.
    ''' </summary>
    <CLSCompliant(True)> Public Class azLoanCalculator

        Public Enum TermTypes
            Day
            Month
            Year
        End Enum
        Public Enum RateTypes
            Daily
            Monthly
            Yearly
        End Enum
        Public Enum LoanTypes
            Simple
            Daily
            Monthly
            Yearly
        End Enum
        Public Enum PartialTypes
            Ingnore
            Divide
            Full
        End Enum

        ''' <summary>
        ''' Returns the final amount, principal plus all interest, not the interest alone. Rate is a
        ''' percentage per period. It and Term are first converted to the loan's own period, using
        ''' 30-day months, 360-day years and 12 months per year. When DtOut is given, it is cleared
        ''' and gets one row per charged period: the period number, the amount at the start of that
        ''' period and the interest for it.
        ''' </summary>
        Public Shared Function Calculate(ByVal Amount As Decimal, ByVal Term As Decimal, ByVal Rate As Decimal, ByVal TermType As TermTypes, ByVal RateType As RateTypes, ByVal LoanType As LoanTypes, _
                                  Optional ByVal PartialType As PartialTypes = PartialTypes.Ingnore, Optional ByVal DtOut As AccWinData.dsTemp.UsanceDataTable = Nothing) As Decimal
            ' The wait message is shown only when detail rows are being built.
            If DtOut IsNot Nothing Then
                WaitMessage.Show("در حال انجام محاسبات", "")
            End If
            Try
                If DtOut IsNot Nothing Then
                    DtOut.Clear()
                End If
                Dim Usance As Decimal = 0
                Select Case LoanType
                    Case LoanTypes.Simple
                        '-------------------------------
                        '=================
                        '   Rate
                        '=================
                        'viaDaily
                        'viaMonthly
                        'viaYearly
                        Select Case RateType
                            ' Simple interest works in days, so a monthly or yearly rate is
                            ' divided down to a daily rate.
                            Case RateTypes.Daily
                            Case RateTypes.Monthly
                                Rate = Rate / 30
                            Case RateTypes.Yearly
                                Rate = Rate / 360
                        End Select
                        '=================
                        '   TotalTime
                        '=================
                        'viaDays
                        'viaMonths
                        'viaYears
                        Select Case TermType
                            ' The term is likewise converted to days.
                            Case TermTypes.Day
                            Case TermTypes.Month
                                Term = Term * 30
                            Case TermTypes.Year
                                Term = Term * 360
                        End Select
                        '-------
                        Usance = ((Term * Amount * Rate) / 100)
                        ' Simple interest is charged once on the original amount and writes a
                        ' single detail row. Example: 1000 for 2 months (60 days) at 3% monthly
                        ' (0.1% daily) gives 60 × 1000 × 0.1 / 100 = 60, so the function returns
                        ' 1060.
                        If DtOut IsNot Nothing Then
                            DtOut.AddUsanceRow(1, Amount, Usance, "")
                        End If
                        Amount += Usance
                        '-------------------------------
                    Case LoanTypes.Daily
                        '-------------------------------
                        '=================
                        '   Rate
                        '=================
                        'viaDaily
                        'viaMonthly
                        'viaYearly
                        Select Case RateType
                            Case RateTypes.Daily
                            Case RateTypes.Monthly
                                Rate = Rate / 30
                            Case RateTypes.Yearly
                                Rate = Rate / 360
                        End Select
                        '=================
                        '   TotalTime
                        '=================
                        'viaDays
                        'viaMonths
                        'viaYears
                        Select Case TermType
                            Case TermTypes.Day
                            Case TermTypes.Month
                                Term = Term * 30
                            Case TermTypes.Year
                                Term = Term * 360
                        End Select
                        '-------
                        Usance = 0
                        ' Daily compounding charges each whole day on the amount grown so far, and
                        ' any fraction of a day is dropped. Example: 1000 for 2 days at 1% daily
                        ' gives 10, then 10.1, ending at 1020.1.
                        For i As Integer = 1 To Math.Floor(Term)
                            Usance = (((Amount * Rate) / 100))
                            If DtOut IsNot Nothing Then
                                DtOut.AddUsanceRow(i, Amount, Usance, "")
                            End If
                            Amount += Usance
                        Next
                        '-------------------------------
                    Case LoanTypes.Monthly
                        '-------------------------------
                        '=================
                        '   Rate
                        '=================
                        'viaDaily
                        'viaMonthly
                        'viaYearly
                        Select Case RateType
                            ' Monthly compounding turns a daily rate into a monthly one (×30) and
                            ' a yearly rate into a monthly one (÷12).
                            Case RateTypes.Daily
                                Rate = Rate * 30
                            Case RateTypes.Monthly
                            Case RateTypes.Yearly
                                Rate = Rate / 12
                        End Select
                        '=================
                        '   TotalTime
                        '=================
                        'viaDays
                        'viaMonths
                        'viaYears
                        Select Case TermType
                            ' The term in months can have a fraction: 75 days become 2.5 months.
                            Case TermTypes.Day
                                Term = Term / 30
                            Case TermTypes.Month
                            Case TermTypes.Year
                                Term = Term * 12
                        End Select
                        '-------
                        Usance = 0
                        Dim j As Integer
                        ' One compounding step runs per whole month. If the term is under one
                        ' month, the loop does not run and j stays at 1.
                        For j = 1 To Math.Floor(Term)
                            Usance = (((Amount * Rate) / 100))
                            If DtOut IsNot Nothing Then
                                DtOut.AddUsanceRow(j, Amount, Usance, "")
                            End If
                            Amount += Usance
                        Next
                        ' After the loop, j is one past the last whole month (or 1 if none ran),
                        ' so subtracting 1 gives the number of whole months charged.
                        j -= 1
                        ' This is true only when the term has a fractional part. Example: 2.5
                        ' months gives j = 2 and a remaining half month.
                        If j < Term Then
                            Select Case PartialType
                                Case PartialTypes.Divide
                                    ' Divide charges the fraction in proportion to its length.
                                    ' With 0.5 left, the interest is half a full month's interest
                                    ' on the amount grown so far.
                                    Usance = (((Term - j) * Amount * Rate) / 100)
                                    If DtOut IsNot Nothing Then
                                        DtOut.AddUsanceRow(j + 1, Amount, Usance, "")
                                    End If
                                    Amount += Usance
                                Case PartialTypes.Full
                                    ' Full charges the leftover fraction as a whole extra month.
                                    Usance = (((Amount * Rate) / 100))
                                    If DtOut IsNot Nothing Then
                                        DtOut.AddUsanceRow(j + 1, Amount, Usance, "")
                                    End If
                                    Amount += Usance
                                ' Ingnore leaves the fraction uncharged, so the result covers only
                                ' whole months.
                                Case PartialTypes.Ingnore

                            End Select
                        End If
                        '-------------------------------
                    Case LoanTypes.Yearly
                        '-------------------------------
                        '=================
                        '   Rate
                        '=================
                        'viaDaily
                        'viaMonthly
                        'viaYearly
                        Select Case RateType
                            ' Yearly compounding scales a daily rate by 360 and a monthly rate by
                            ' 12 to get a yearly rate.
                            Case RateTypes.Daily
                                Rate = Rate * 360
                            Case RateTypes.Monthly
                                Rate = Rate * 12
                            Case RateTypes.Yearly
                        End Select
                        '=================
                        '   TotalTime
                        '=================
                        'viaDays
                        'viaMonths
                        'viaYears
                        Select Case TermType
                            ' The term becomes years and can have a fraction: 18 months become 1.5
                            ' years.
                            Case TermTypes.Day
                                Term = Term / 360
                            Case TermTypes.Month
                                Term = Term / 12
                            Case TermTypes.Year
                        End Select
                        '-------
                        Usance = 0
                        Dim j As Integer
                        ' Works like the monthly loop, but one step is one year.
                        For j = 1 To Math.Floor(Term)
                            Usance = (((Amount * Rate) / 100))
                            If DtOut IsNot Nothing Then
                                DtOut.AddUsanceRow(j, Amount, Usance, "")
                            End If
                            Amount += Usance
                        Next
                        ' Leaves j equal to the number of whole years charged, which the
                        ' partial-year check below compares against Term.
                        j -= 1
                        If j < Term Then
                            Select Case PartialType
                                Case PartialTypes.Divide
                                    ' Example: 1.5 years with Divide charges half a year's
                                    ' interest on the amount after the first year.
                                    Usance = (((Term - j) * Amount * Rate) / 100)
                                    If DtOut IsNot Nothing Then
                                        DtOut.AddUsanceRow(j + 1, Amount, Usance, "")
                                    End If
                                    Amount += Usance
                                Case PartialTypes.Full
                                    Usance = (((Amount * Rate) / 100))
                                    If DtOut IsNot Nothing Then
                                        DtOut.AddUsanceRow(j + 1, Amount, Usance, "")
                                    End If
                                    Amount += Usance
                                Case PartialTypes.Ingnore

                            End Select
                        End If

                        '-------------------------------
                End Select
                ' The wait message is hidden here on success; the Catch block hides it when the
                ' calculation fails.
                If DtOut IsNot Nothing Then
                    WaitMessage.Hide()
                End If
                ' For a loan type outside the four cases, Amount comes back unchanged.
                Return Amount
            Catch ex As Exception
                If DtOut IsNot Nothing Then
                    WaitMessage.Hide()
                End If
                ' The error is shown to the user and also reported. The function then returns the
                ' amount as it stood when the failure happened, including any periods already
                ' added.
                azExceptionShow.Show(ex, "", "وضعيت پيش بيني نشده در محاسبه سود")
                Common.ReportErrors(ex, "", True)
                Return Amount
            End Try
        End Function
    End Class

End Class
