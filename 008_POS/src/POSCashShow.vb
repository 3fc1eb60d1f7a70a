''' <summary>
''' Shows a cash register's transactions in a grid, with running balances. On load, LoadReport
''' builds a SQL filter from PanelForm, or from the saved cash name when there is no panel. It fills
''' dsoPOS, fills in display columns for each row, then calls SumUpto over every row before binding
''' the grid. Moving the current cell calls SumUpto again, stopping at the selected row, so the
''' labels show the balance as of that row. PanelForm must be set before the form loads for its
''' filters to apply.
''' </summary>
Public Class POSCashShow

    Public Property PanelForm As POSCashPanel

    Private Sub LoadReport()

        Using data As New POSData
            ' Detaches the grid while the table is refilled and its rows rewritten; it is
            ' reattached only after remainders and colours are set.
            grdMain.DataSource = vbNullString
            grdMain.DataMember = ""

            '=============Fill Data=================
            Dim Criteria As String = "1=1"
            ' Starting from "1=1" lets each optional filter be appended with AND; with no filter
            ' chosen, every row loads.
            If Not PanelForm Is Nothing Then
                ' Dates are written as yyyy/MM/dd with the invariant culture, matching SQL Server
                ' style 111, and use the Gregorian value of the date boxes.
                If PanelForm.rbByDate.Checked Then _
                    Criteria = Criteria & " AND CashDate >=  Convert(datetime,'" & PanelForm.txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) " &
                        " AND CashDate <= Convert(datetime,'" & PanelForm.txtDateTo.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"

                ' Single quotes are doubled so the typed name stays inside the SQL literal; the N
                ' prefix keeps it Unicode.
                If PanelForm.cbCashNames.Text.Trim.Length > 0 Then _
                Criteria = Criteria & " AND CashName = N'" & Replace(PanelForm.cbCashNames.Text.Trim, "'", "''") & "'"
            Else
                ' With no panel, the criteria is replaced outright, so no date filter applies.
                Criteria = " CashName = N'" & Replace(My.Settings.CashName, "'", "''") & "'"
            End If

            data.FillCash(dsoPOS, Criteria)

            '========Fill User Names=============
            Dim Per As New DorraTia.PersianDate
            For Each Row As dsPOS.POSCashRow In dsoPOS.POSCash
                Per.GeorgianValue = Row.UpdateDate
                Row.PerUpdateDate = Per.GetDateTime(True, False)
                Row.ActionName = POSCash.ActionName(Row.Action)

                ' Falls back to the inserter when the updater is missing or zero, and to a
                ' placeholder when neither is known.
                If Row.IsUpdaterNull OrElse Row.Updater = 0 Then
                    If Row.Inserter > 0 Then
                        Row.UpdaterName = AccWin.AccTools.Security.GetUserName(Row.Inserter)
                    Else
                        Row.UpdaterName = "«نامشخص»"
                    End If
                Else
                    Row.UpdaterName = AccWin.AccTools.Security.GetUserName(Row.Updater)
                End If
            Next

            '==========Calculate Remainder==========
            SumUpto(Nothing)

            grdMain.DataSource = dsoPOS.POSCash.DefaultView
        End Using
    End Sub

    ''' <summary>
    ''' Walks DefaultView in display order, so sorting changes the running balances; with EndRow
    ''' Nothing it covers every row. Balance = PayCash − CashOut − CashMissed + CashAdd. For
    ''' example, PayCash 500 then CashOut 200 gives 300, with no colour; a later CashMissed 300
    ''' gives 0, shown green.
    ''' </summary>
    Private Sub SumUpto(EndRow As dsPOS.POSCashRow)
        Dim OutSum As Decimal = 0
        Dim InSum As Decimal = 0
        Dim ReturnSum As Decimal = 0
        Dim FreeOutSum As Decimal = 0
        Dim FreeInSum As Decimal = 0
        Dim PayPOS As Decimal = 0

        For Each ViewRow As DataRowView In dsoPOS.POSCash.DefaultView
            Dim Row As dsPOS.POSCashRow = ViewRow.Row
            'Calculate remainder
            Select Case Row.Action
                Case POSCash.CashTypes.PayCash
                    OutSum = OutSum + Row.Value
                Case POSCash.CashTypes.CashOut
                    InSum = InSum + Row.Value
                Case POSCash.CashTypes.CashMissed
                    ReturnSum = ReturnSum + Row.Value
                Case POSCash.CashTypes.CashAdd
                    FreeInSum = FreeInSum + Row.Value
                Case POSCash.CashTypes.PayCredit
                    FreeOutSum = FreeOutSum + Row.Value
                Case POSCash.CashTypes.PayPOS
                    PayPOS = PayPOS + Row.Value
            End Select
            ' Red marks a negative running balance and green an exact zero; rows after EndRow keep
            ' colours from earlier calls.
            If Decimal.Add(OutSum - InSum - ReturnSum, FreeInSum) < 0 Then
                Row.ForeColor = Color.Red.ToArgb
            ElseIf Decimal.Add(OutSum - InSum - ReturnSum, FreeInSum) = 0 Then
                Row.ForeColor = Color.Green.ToArgb
            Else
                Row.SetForeColorNull()
            End If
            Row.SetBackColorNull()
            If Row Is EndRow Then Exit For
        Next

        lblPayPOS.Value = PayPOS
        lblRemainder.Value = OutSum - InSum - ReturnSum + FreeInSum
        ' The total adds POS payments, tallied separately, to the cash remainder.
        lblTotal.Value = lblPayPOS.Value + lblRemainder.Value

    End Sub

    Private Sub POSCashShow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadReport()
        Me.WindowState = FormWindowState.Maximized
    End Sub


    Private Sub grdMain_CurrentCellChanged(sender As Object, e As EventArgs) Handles grdMain.CurrentCellChanged
        ' Acts only when the current row is backed by a DataRowView.
        If grdMain.CurrentRow IsNot Nothing AndAlso grdMain.CurrentRow.DataBoundItem.GetType.Equals(GetType(DataRowView)) Then
            Dim Row As dsPOS.POSCashRow = CType(CType(grdMain.CurrentRow.DataBoundItem, DataRowView).Row, dsPOS.POSCashRow)
            lblCounter.Text = grdMain.CurrentRowIndex + 1 & " از " & grdMain.Rows.Count
            SumUpto(Row)
        End If
    End Sub

    Private Sub POSCashShow_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        grdMain.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
    End Sub

    Private Sub grdMain_EnterPressed(sender As Object, e As KeyEventArgs) Handles grdMain.EnterPressed
        ' Enter in the grid runs the same action as the show-document button.
        btnShowDoc_Click(sender, Nothing)
    End Sub

    Private Sub btnShowDoc_Click(sender As Object, e As EventArgs) Handles btnShowDoc.Click
        DorraTia.DalsaTor.ShowUnderConstruction()
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        grdMain.SelectRow()
    End Sub

    Private Sub btnEnd_Click(sender As Object, e As EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        Using Frm As New POSPrintCashList
            Frm.Owner = Me
            ' Whether Shift is held at the click is passed as the third argument.
            Frm.ShowDialog(dsoPOS.POSCash, False, My.Computer.Keyboard.ShiftKeyDown)
            Frm.Dispose()
        End Using
    End Sub
End Class
