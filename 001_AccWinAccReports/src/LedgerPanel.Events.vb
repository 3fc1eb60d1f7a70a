Imports Telerik.WinControls.UI

Partial Public Class LedgerPanel

    Private Sub Ledger_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated, Me.Shown
        If acAccount.Enabled Then
            FocusAccount = True
        Else
            txtDateFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keeps trying on each tick until the account box has the focus that Ledger_Activated asked for.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If FocusAccount AndAlso acAccount.CanFocus Then
            acAccount.Focus()
            acAccount.SelectAll()
            If acAccount.Focused Then FocusAccount = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub miShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miShow.Click
        If btnShow.Enabled Then btnShow_Click(sender, e)
    End Sub

    Private Sub miPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miPrint.Click
        If btnPrint.Enabled Then btnPrint_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Prints through the ledger window, which loads the rows first.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        If Not ValidateOk() Then Exit Sub
        Dim frm As New LedgerShow
        AddHandler frm.ShowDocument, AddressOf frmLedgerShow_ShowDocument
        frm.MdiParent = MdiParent
        frm.Show(Me, False, _PreSelectItems)
        frm.btnPrint.PerformClick()
    End Sub

    ''' <summary>
    ''' Sets the date range (and chooses it) from From to To.
    ''' </summary>
    Private Sub SetDateRange(ByVal [From] As Date, ByVal [To] As Date)
        txtDateFrom.DateValue = New PersianDate([From])
        txtDateTo.DateValue = New PersianDate([To])
        rbByDate.IsChecked = True
    End Sub

    Private Sub btnToday_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnToday.Click
        SetDateRange(Today, Today)
    End Sub

    ''' <summary>
    ''' From the Saturday that starts this week.
    ''' </summary>
    Private Sub btnThisWeek_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnThisWeek.Click
        SetDateRange(Today.AddDays(-((Today.DayOfWeek + 1) Mod 7)), Today)
    End Sub

    Private Sub btnThisMonth_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnThisMonth.Click
        Dim Now_ As New PersianDate(Today)
        SetDateRange(New PersianDate(Now_.Year, Now_.Month, 1).GeorgianValue, Today)
    End Sub

    Private Sub btnThisYear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnThisYear.Click
        Dim Y As Integer = New PersianDate(Today).Year
        SetDateRange(New PersianDate(Y, 1, 1).GeorgianValue, New PersianDate(Y + 1, 1, 1).GeorgianValue.AddDays(-1))
    End Sub

    ''' <summary>
    ''' The list holds the four seasons and then the twelve months of the current year.
    ''' </summary>
    Private Sub cbOthers_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbOthers.SelectedIndexChanged
        If cbOthers.SelectedIndex < 0 Then Exit Sub
        Dim Y As Integer = New PersianDate(Today).Year
        Dim FirstMonth As Integer = If(cbOthers.SelectedIndex < 4, cbOthers.SelectedIndex * 3 + 1, cbOthers.SelectedIndex - 3)
        Dim Months As Integer = If(cbOthers.SelectedIndex < 4, 3, 1)
        Dim NextStart As PersianDate = If(FirstMonth + Months > 12, New PersianDate(Y + 1, 1, 1), New PersianDate(Y, FirstMonth + Months, 1))
        SetDateRange(New PersianDate(Y, FirstMonth, 1).GeorgianValue, NextStart.GeorgianValue.AddDays(-1))
    End Sub

    ''' <summary>
    ''' The year is the last word of the database name when it is a number, else 1385; checked,
    ''' only that year's databases are offered in the units list.
    ''' </summary>
    Private Sub cbCurYear_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbCurYear.CheckStateChanged
        If Not AccToolsSettings.UseCombinedReports Then Exit Sub
        Dim CY As Integer = 1385
        Dim DBName() As String = SharedData.MainConnection.Database.Split(" "c)
        If DBName.Length > 1 AndAlso IsNumeric(DBName(DBName.Length - 1)) Then CY = Integer.Parse(DBName(DBName.Length - 1))
        cbCurYear.Text = "فقط سال " & CY
        CurYear = If(cbCurYear.IsChecked, CY, 0)
        FillSystemList()
    End Sub

    ''' <summary>
    ''' Checked shows only lines made by forms, cleared only manual lines, the third state both.
    ''' </summary>
    Private Sub cbFromForm_ToggleStateChanged(ByVal sender As Object, ByVal e As StateChangedEventArgs) Handles cbFromForm.ToggleStateChanged
        Select Case cbFromForm.CheckState
            Case CheckState.Checked : cbFromForm.Text = "فقط فرم‌ها"
            Case CheckState.Unchecked : cbFromForm.Text = "فقط دستی"
            Case Else : cbFromForm.Text = "نمایش همه (دستی و فرم)"
        End Select
    End Sub

    ''' <summary>
    ''' Cheques not yet due are told by the date in txtDateNow.
    ''' </summary>
    Private Sub cbNotSumUnreciveableCheque_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbNotSumUnreciveableCheque.CheckStateChanged
        txtDateNow.Enabled = cbNotSumUnreciveableCheque.IsChecked
    End Sub

    Private Sub cbStandardBooks_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbStandardBooks.CheckStateChanged
        AccToolsSettings.StandardBooks = cbStandardBooks.IsChecked
    End Sub

    Private Sub rbBrief_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbBrief.CheckStateChanged, rbBriefByDate.CheckStateChanged, rbDetailed.CheckStateChanged
        pnlBriefByDate.Enabled = rbBriefByDate.IsChecked
    End Sub

    ''' <summary>
    ''' An account range (to acAccountTo) is used only by the normal ledger.
    ''' </summary>
    Private Sub rbType_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbTypeCombined.CheckStateChanged, rbTypeNormal.CheckStateChanged, rbTypeUnCombined.CheckStateChanged
        acAccountTo.Enabled = rbTypeNormal.IsChecked AndAlso Type <> AccTypes.BookType.Journal
    End Sub

    Private Sub rbCostCenter_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbCostCenterDar.CheckStateChanged, rbCostCenterNaDar.CheckStateChanged, rbCostCenterRange.CheckStateChanged
        pnlCostCenterFrom.Enabled = rbCostCenterRange.IsChecked
        pnlCostCenterTo.Enabled = rbCostCenterRange.IsChecked
    End Sub

    Private Sub rbProject_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbProjectDar.CheckStateChanged, rbProjectNaDar.CheckStateChanged, rbProjectRange.CheckStateChanged
        pnlProjectFrom.Enabled = rbProjectRange.IsChecked
        pnlProjectTo.Enabled = rbProjectRange.IsChecked
    End Sub

    ''' <summary>
    ''' Picks more accounts for the same ledger; the ledger reads them from AccForm.
    ''' </summary>
    Private Sub btnMoreAccount_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMoreAccount.Click
        AccForm.Show(acAccount, Text)
    End Sub
End Class
