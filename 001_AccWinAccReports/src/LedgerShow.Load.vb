' Prepares the ledger display form when it loads, before any rows are shown. The Load handler
' reads the user's access rights, the company and global settings in AppConfig, the
' AccToolsSettings colours and fonts, My.Settings column widths, and the options on _LedgerForm,
' if one is set. From these it decides which columns and sell-factor choices appear, how amounts
' are formatted, and how tall the bottom panels must be. Only after all of that does it maximize
' the window and call LoadReport. The sell-factor choices come from an integer bitmask kept as
' text in lblShowSellfactorFlags.
Imports Telerik.WinControls.UI
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports AccWin.AccTools
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.AccConfigurationValues.CompanyInfo
Imports System.Drawing.Printing
Imports AccWin.AccTools.Common

Partial Public Class LedgerShow
    Inherits AccWin.AccTools.BaseFormRad


    ''' <summary>
    ''' Runs when the form loads and does nothing in the designer. The steps are ordered so that
    ''' every column format, binding and width is in place before LoadReport runs at the end.
    ''' </summary>
    Private Sub Ledger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not DesignMode Then
            Cursor = Cursors.WaitCursor

            Dim numFormat As String

            If HasSystemAccess(SystemAccessType.CanSeeSellFactors) Then
                cbShowSellfactor.Visible = True
                btnShowSellfactor.Visible = True
                ' The label's text must parse as an integer. Bits 1 to 512 check list items 1 to
                ' 10 in order, and bit 1024 checks item 12. For example, flags = 5 (1 + 4) checks
                ' items 1 and 3, and then falls to the final Else, which unchecks items 0 and 11.
                Dim flags As Integer = CInt(lblShowSellfactorFlags.Text)
                If (flags And 1) > 0 Then
                    lvShowSellfactor.Items(1).Checked = True
                End If
                If (flags And 2) > 0 Then
                    lvShowSellfactor.Items(2).Checked = True
                End If
                If (flags And 4) > 0 Then
                    lvShowSellfactor.Items(3).Checked = True
                End If
                If (flags And 8) > 0 Then
                    lvShowSellfactor.Items(4).Checked = True
                End If
                If (flags And 16) > 0 Then
                    lvShowSellfactor.Items(5).Checked = True
                End If
                If (flags And 32) > 0 Then
                    lvShowSellfactor.Items(6).Checked = True
                End If
                If (flags And 64) > 0 Then
                    lvShowSellfactor.Items(7).Checked = True
                End If
                If (flags And 128) > 0 Then
                    lvShowSellfactor.Items(8).Checked = True
                End If
                If (flags And 256) > 0 Then
                    lvShowSellfactor.Items(9).Checked = True
                End If
                If (flags And 512) > 0 Then
                    lvShowSellfactor.Items(10).Checked = True
                End If
                If (flags And 1024) > 0 Then
                    lvShowSellfactor.Items(12).Checked = True
                End If
                ' Items 0 and 11 act as summary choices for the ten low bits. Item 11 is checked
                ' when none of them is set (0, or 1024 alone), and item 0 when all ten are set
                ' (1023, or 2047 with bit 1024).
                If flags = 0 OrElse flags = 1024 Then
                    lvShowSellfactor.Items(11).Checked = True
                ElseIf flags = 1023 OrElse flags = 2047 Then
                    lvShowSellfactor.Items(0).Checked = True
                Else
                    lvShowSellfactor.Items(11).Checked = False
                    lvShowSellfactor.Items(0).Checked = False
                End If
            Else
                cbShowSellfactor.Visible = False
                btnShowSellfactor.Visible = False
            End If

            ' This runs whether or not the user has sell-factor access, so GenFullDoc overrides
            ' any check that bit 1024 put on item 12.
            If SharedData.AppConfig.Company.SellFactor.GenFullDoc Then
                lvShowSellfactor.Items(12).Checked = False
            End If

            ' Only users in the Windows Administrator role can use the change-account button.
            btnChangeAccount.Enabled = My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator)

            dgcDescription.DefaultCellStyle.WrapMode = IIf(AppConfig.Global.UseMultilineDescription, DataGridViewTriState.True, DataGridViewTriState.False)

            ' One format string is chosen from RialDecimalLedger and shared by every amount column
            ' and sum label below. RoundTomanNoDecimal and NoDecimal both use NumberFormat(0), and
            ' any other value takes NumberFormat() with no argument.
            Select Case AppConfig.Company.RialDecimalLedger
                Case DecimalCutType.ShowOneDecimal
                    numFormat = NumberFormat(5)
                Case DecimalCutType.RoundTomanNoDecimal
                    numFormat = NumberFormat(0)
                Case DecimalCutType.NoDecimal
                    numFormat = NumberFormat(0)
                Case Else
                    numFormat = NumberFormat()
            End Select

            dgcDebit.DefaultCellStyle.Format = numFormat
            dgcCredit.DefaultCellStyle.Format = numFormat
            dgcDebitPrev.DefaultCellStyle.Format = numFormat
            dgcCreditPrev.DefaultCellStyle.Format = numFormat
            dgcRemain.DefaultCellStyle.Format = numFormat

            ' Cells whose value is null show "--" instead of an empty cell.
            dgcDebit.DefaultCellStyle.NullValue = "--"
            dgcCredit.DefaultCellStyle.NullValue = "--"
            dgcDebitPrev.DefaultCellStyle.NullValue = "--"
            dgcCreditPrev.DefaultCellStyle.NullValue = "--"
            dgcRemain.DefaultCellStyle.NullValue = "--"


            dgcDebitMil.DefaultCellStyle.Format = numFormat
            dgcCreditMil.DefaultCellStyle.Format = numFormat
            lblDebitRem.Format = numFormat
            lblCreditRem.Format = numFormat
            lblDebitSum.Format = numFormat
            lblCreditSum.Format = numFormat

            lblSelDebitRem.Format = numFormat
            lblSelCreditRem.Format = numFormat
            lblSelDebitSum.Format = numFormat
            lblSelCreditSum.Format = numFormat

            ' The remain column is hidden here whatever the report mode, even though its width is
            ' set further down in brief-by-date mode.
            dgcRemain.Visible = False
            ' The previous-period debit and credit columns show only when a parent ledger form
            ' exists and its brief-by-date option is checked.
            If _LedgerForm Is Nothing OrElse Not _LedgerForm.rbBriefByDate.IsChecked Then
                dgcDebitPrev.Visible = False
                dgcCreditPrev.Visible = False
            Else
                dgcDebitPrev.Visible = True
                dgcCreditPrev.Visible = True
            End If

            ' The binding is picked before LoadReport runs, so rows fill the date column from
            ' DocDatePer when TarikhShamsi is set and from DocDate otherwise.
            If AppConfig.Company.TarikhShamsi Then
                dgcDate.DataPropertyName = "DocDatePer"
            Else
                dgcDate.DataPropertyName = "DocDate"
            End If

            ' Suspends grid layout while its styles and widths change. It is paired with the
            ' ResumeLayout after the column widths.
            grdMainNoAutoSize.SuspendLayout()

            'تنظیمات رنگ'

            pnlUp.BackColor = AccToolsSettings.ReportBackColor
            pnlDown.BackColor = AccToolsSettings.ReportBackColor
            ' The flags label takes the panel's colour for both background and text, so it holds
            ' the bitmask without showing it.
            lblShowSellfactorFlags.BackColor = pnlDown.BackColor
            lblShowSellfactorFlags.ForeColor = lblShowSellfactorFlags.BackColor

            Label3.BackColor = AccToolsSettings.ReportBackColor
            Label7.BackColor = AccToolsSettings.ReportBackColor


            ' The header labels and the title panel share the list-header colours, so the totals
            ' headings match the grid header.
            Label8.BackColor = AccToolsSettings.ListHeaderBackColor
            Label15.BackColor = AccToolsSettings.ListHeaderBackColor
            Label18.BackColor = AccToolsSettings.ListHeaderBackColor
            Label21.BackColor = AccToolsSettings.ListHeaderBackColor
            Label22.BackColor = AccToolsSettings.ListHeaderBackColor
            Label23.BackColor = AccToolsSettings.ListHeaderBackColor
            pnlTitle.BackColor = AccToolsSettings.ListHeaderBackColor

            Label8.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label15.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label18.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label21.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label22.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label23.ForeColor = AccToolsSettings.ListHeaderForeColor
            pnlTitle.ForeColor = AccToolsSettings.ListHeaderForeColor

            pnlSum.BackColor = AccToolsSettings.ListBackColor
            pnlSum.ForeColor = AccToolsSettings.ListForeColor
            lblCreditRem.BackColor = AccToolsSettings.ListBackColor
            lblCreditSum.BackColor = AccToolsSettings.ListBackColor
            lblDebitRem.BackColor = AccToolsSettings.ListBackColor
            lblDebitSum.BackColor = AccToolsSettings.ListBackColor
            lblDebitItem.BackColor = AccToolsSettings.ListBackColor
            lblCreditItem.BackColor = AccToolsSettings.ListBackColor
            lblTotalItem.BackColor = AccToolsSettings.ListBackColor

            pnlTitle.Font = AccToolsSettings.ListHeaderFont
            pnlSum.Font = AccToolsSettings.ListBodyFont
            pnlSelectionSum.Font = AccToolsSettings.ListBodyFont

            ' BotPanelSize starts from the bottom panel's designed height and grows by every
            ' height change made to the title and sum rows below.
            BotPanelSize = pnlDown.Height

            'تعدیل عرض ستونها'

            Using g As Graphics = CreateGraphics()

                'اندازه گیری ارتفاع عنوان'

                Dim size2 As SizeF = g.MeasureString("متن نمونه اصلی", AccToolsSettings.ListHeaderFont)
                ' The title row is resized to the measured height of sample text in the header
                ' font. The bottom panel grows by the same amount, so for a measured 20 against 18
                ' it grows by 2.
                If size2.Height <> Label23.Height Then
                    BotPanelSize += size2.Height - pnlTitle.Height
                    pnlTitle.Height += size2.Height - pnlTitle.Height
                End If

                'اندازه گیری ارتفاع'

                size2 = g.MeasureString("متن نمونه اصلی", AccToolsSettings.ListBodyFont)
                ' The body-font height is added twice because pnlSelectionSum is given the same
                ' new height as pnlSum. For a measured 17 against 15, the bottom panel grows by 4.
                If size2.Height <> pnlSum.Height Then
                    BotPanelSize += 2 * (size2.Height - pnlSum.Height)
                    pnlSum.Height += size2.Height - pnlSum.Height
                    pnlSelectionSum.Height = pnlSum.Height
                End If

                ' The bottom panel is only reassigned when the accumulated size differs from its
                ' current height.
                If pnlDown.Height <> BotPanelSize Then
                    pnlDown.Height = BotPanelSize
                End If

            End Using

            lblFrom.BackColor = AccToolsSettings.ReportBackColor
            lblFromValue.BackColor = AccToolsSettings.ReportBackColor
            lblTitle.BackColor = AccToolsSettings.ReportBackColor
            lblTo.BackColor = AccToolsSettings.ReportBackColor
            lblToValue.BackColor = AccToolsSettings.ReportBackColor
            lblAccount.BackColor = AccToolsSettings.ReportBackColor
            lblCode.BackColor = AccToolsSettings.ReportBackColor
            lblAccount.BackColor = AccToolsSettings.ReportBackColor
            lblSumCreditPrev.BackColor = AccToolsSettings.ReportBackColor
            lblSumDebitPrev.BackColor = AccToolsSettings.ReportBackColor


            ' Caption labels use the ReportLabel colour, while labels that show figures or names
            ' use ReportValue.
            Label3.ForeColor = AccToolsSettings.ReportLabel
            Label7.ForeColor = AccToolsSettings.ReportLabel
            Label19.ForeColor = AccToolsSettings.ReportLabel

            lblCreditRem.ForeColor = AccToolsSettings.ReportValue
            lblCreditSum.ForeColor = AccToolsSettings.ReportValue
            lblDebitRem.ForeColor = AccToolsSettings.ReportValue
            lblDebitSum.ForeColor = AccToolsSettings.ReportValue
            lblFrom.ForeColor = AccToolsSettings.ReportLabel
            lblFromValue.ForeColor = AccToolsSettings.ReportValue
            lblTitle.ForeColor = AccToolsSettings.ReportValue
            lblTo.ForeColor = AccToolsSettings.ReportLabel
            lblToValue.ForeColor = AccToolsSettings.ReportValue
            lblCode.ForeColor = AccToolsSettings.ReportValue
            lblAccount.ForeColor = AccToolsSettings.ReportValue
            lblDebitItem.ForeColor = AccToolsSettings.ReportValue
            lblCreditItem.ForeColor = AccToolsSettings.ReportValue
            lblTotalItem.ForeColor = AccToolsSettings.ReportValue

            ' The selection-sum row, the colour button and the grid's selected rows all use one
            ' selection colour, so the button shows the colour currently in use.
            pnlSelectionSum.BackColor = AccToolsSettings.ListSelectionBackColor
            lblSelCreditItem.BackColor = AccToolsSettings.ListSelectionBackColor
            lblSelCreditRem.BackColor = AccToolsSettings.ListSelectionBackColor
            lblSelCreditSum.BackColor = AccToolsSettings.ListSelectionBackColor
            lblSelDebitItem.BackColor = AccToolsSettings.ListSelectionBackColor
            lblSelDebitRem.BackColor = AccToolsSettings.ListSelectionBackColor
            lblSelDebitSum.BackColor = AccToolsSettings.ListSelectionBackColor
            lblSelTotalItem.BackColor = AccToolsSettings.ListSelectionBackColor
            btnSelectionColor.BackColor = AccToolsSettings.ListSelectionBackColor
            grdMainNoAutoSize.SelectionColor = AccToolsSettings.ListSelectionBackColor

            dgcCredit.Width = My.Settings.NumberColumnWidth
            dgcDebit.Width = My.Settings.NumberColumnWidth
            dgcDate.Width = My.Settings.DateColumnWidth
            ' The end-date column is shown at the stored date width only when the parent form asks
            ' for it.
            If Not (_LedgerForm Is Nothing) AndAlso _LedgerForm.cbShowEndDate.IsChecked Then
                dgcEndDate.Width = My.Settings.DateColumnWidth
                dgcEndDate.Visible = True
            Else
                ' The end-date column gets its smallest width as well as being hidden, so it
                ' takes no space.
                dgcEndDate.Width = dgcEndDate.MinimumWidth
                dgcEndDate.Visible = False
            End If
            dgcNumber.Width = My.Settings.DocNoColumnWidth
            ' This repeats the brief-by-date test from above. Without brief-by-date the
            ' previous-period columns stay hidden, and otherwise they get the stored number width.
            If Not (_LedgerForm Is Nothing) AndAlso _LedgerForm.rbBriefByDate.IsChecked Then
                dgcCreditPrev.Width = My.Settings.NumberColumnWidth
                dgcDebitPrev.Width = My.Settings.NumberColumnWidth
                dgcRemain.Width = My.Settings.NumberColumnWidth
            Else
                dgcCreditPrev.Visible = False
                dgcDebitPrev.Visible = False
            End If

            grdMainNoAutoSize.ResumeLayout()

            ' LoadReport is called last, after every display setting above has been applied to the
            ' grid.
            WindowState = FormWindowState.Maximized
            LoadReport()

            If AccToolsSettings.AutoResizeLists Then
            End If

            ' The normal cursor comes back only after LoadReport has returned.
            Cursor = Cursors.Default
        End If

    End Sub


End Class
