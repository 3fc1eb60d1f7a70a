Partial Public Class BalancePanel

    Private Sub Balance_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.Shown, Me.Enter, Me.GotFocus
        If acAccount.Enabled Then
            FocusAccount = True
        Else
            txtDateFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keeps trying on each tick until the account box has the focus that Balance_Activated asked for.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If FocusAccount AndAlso acAccount.CanFocus Then
            acAccount.Focus()
            acAccount.SelectAll()
            If acAccount.Focused Then FocusAccount = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' btnPrint_Click tells continuous printing from the sender's name.
    ''' </summary>
    Private Sub btnPrintContinues_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintContinues.Click
        btnPrint_Click(sender, e)
    End Sub

    Private Sub miShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShow.Click
        If btnShow.Enabled Then btnShow_Click(sender, e)
    End Sub

    Private Sub miPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPrint.Click
        If btnPrint.Enabled Then btnPrint_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The year is the last word of the database name when it is a number, else 1385; checked,
    ''' only that year's databases are offered in the units list.
    ''' </summary>
    Private Sub cbCurYear_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCurYear.CheckStateChanged, cbCurYear.ToggleStateChanged
        If Not AccToolsSettings.UseCombinedReports Then Exit Sub
        Dim CY As Integer = 1385
        Dim DBName() As String = SharedData.MainConnection.Database.Split(" "c)
        If DBName.Length > 1 AndAlso IsNumeric(DBName(DBName.Length - 1)) Then CY = Integer.Parse(DBName(DBName.Length - 1))
        cbCurYear.Text = "فقط سال " & CY
        CurYear = If(cbCurYear.Checked, CY, 0)
        FillSystemList()
    End Sub

    ''' <summary>
    ''' The From/To pickers can be edited only while the range option is checked.
    ''' </summary>
    Private Sub rbCostCenter_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCostCenterDar.CheckStateChanged, rbCostCenterNaDar.CheckStateChanged, rbCostCenterRange.CheckStateChanged
        pnlCostCenterFrom.Enabled = rbCostCenterRange.IsChecked
        pnlCostCenterTo.Enabled = rbCostCenterRange.IsChecked
    End Sub

    Private Sub rbProject_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbProjectDar.CheckStateChanged, rbProjectNaDar.CheckStateChanged, rbProjectRange.CheckStateChanged
        pnlProjectFrom.Enabled = rbProjectRange.IsChecked
        pnlProjectTo.Enabled = rbProjectRange.IsChecked
    End Sub

    ''' <summary>
    ''' Enter in a range box moves on to the next box.
    ''' </summary>
    Private Sub txtRange_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtDateFrom.KeyPress, txtDateTo.KeyPress, txtDocFrom.KeyPress, txtDocTo.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub
End Class
