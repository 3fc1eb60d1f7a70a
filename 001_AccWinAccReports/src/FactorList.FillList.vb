' Lists the factors of one FactorType within a date range in a grid, shows amount totals under it,
' and opens a chosen factor by raising ShowForm. Show stores the type before the form loads. The
' Load handler formats the columns and calls btnToday_Click, which sets the date range and calls
' FillList. FillList builds a SQL WHERE clause from the checkboxes and loads grouped rows into
' dsoMain.AccFactor. It then marks rows that already have documents, negates برگشتی rows, and
' fills in names and Persian dates. grdMain_CurrentCellChanged later recomputes the totals up to
' the selected row of the Number-sorted DefaultView, which all handlers share.
Imports AccWin.AccTools
Imports AccWin.AccTools.SharedData
Imports DorraTia
Imports System.ComponentModel
Imports AccWin.AccTools.Common
Imports AccWin.AccTools.PublicValues
Imports AccWin.AccTools.AccTypes
Imports System.Data.SqlClient
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Tools
Imports AccWin.SharedFunctions
Imports AccWinData

Partial Public Class FactorList
    Inherits BaseFormRad

    ''' <summary>
    ''' Enter in the grid opens the selected factor, the same as the Modify button.
    ''' </summary>
    Private Sub grdMain_EnterPressed(sender As Object, e As KeyEventArgs) Handles grdMain.EnterPressed
        btnModify_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Keeps the current cell inside the view after rows vanish, and enables Modify only while a
    ''' row is selected.
    ''' </summary>
    Private Sub grdMain_Paint(sender As Object, e As PaintEventArgs) Handles grdMain.Paint

        If dsoMain.AccFactor.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            If grdMain.CurrentRowIndex >= dsoMain.AccFactor.DefaultView.Count Then grdMain.CurrentCell = grdMain.Rows(dsoMain.AccFactor.DefaultView.Count - 1).Cells(grdMain.FirstColumn)
            btnModify.Enabled = True
        Else
            btnModify.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the position of the current row and running totals from the first row of the
    ''' Number-sorted view down to the current row, inclusive. It does not total the whole list.
    ''' With an empty view or no current row, every label is set to zero.
    ''' </summary>
    Private Sub grdMain_CurrentCellChanged(sender As Object, e As EventArgs) Handles grdMain.CurrentCellChanged
        Dim SumPaied As Decimal = 0
        Dim SumTotal As Decimal = 0
        Dim SumAvarez As Decimal = 0
        Dim SumHaml As Decimal = 0
        Dim SumTakhfif As Decimal = 0
        If dsoMain.AccFactor.DefaultView.Count > 0 AndAlso grdMain.CurrentRow IsNot Nothing AndAlso grdMain.CurrentRowIndex >= 0 Then
            lblTotalItem.Text = ((grdMain.CurrentRowIndex) + 1) & " از " & dsoMain.AccFactor.DefaultView.Count
            Dim CurrentFactorRow As dsFactor.AccFactorRow = dsoMain.AccFactor.DefaultView(grdMain.CurrentRowIndex).Row
            ' Walks the DefaultView in display order; the Exit For at the end of the body stops
            ' once the current row has been added.
            For Each fRow As DataRowView In dsoMain.AccFactor.DefaultView
                Dim Row As dsFactor.AccFactorRow = fRow.Row
                ' cbSumAll adds every row as it stands. Otherwise the TaxIns value decides how a
                ' row and the row it points to through IrID count.
                If cbSumAll.Checked Then
                    SumPaied += Row.PaiedPrice
                    SumTotal += Row.TotalPrice
                    SumAvarez += Row.Avarez
                    SumHaml += Row.Haml
                    SumTakhfif += Row.Discont
                Else
                    Select Case Row.TaxIns
                        ' Adds this row and subtracts the row named by IrID, so only the
                        ' difference counts. Example: original TotalPrice 1000 and this row 1200
                        ' give 1000 + 1200 − 1000 = 1200. FindByID searches the whole table, so
                        ' the original is subtracted even when it sorts after the current row.
                        Case Tax.InsStatus.اصلاحی
                            SumPaied += Row.PaiedPrice
                            SumTotal += Row.TotalPrice
                            SumAvarez += Row.Avarez
                            SumHaml += Row.Haml
                            SumTakhfif += Row.Discont
                            Dim OldER = dsoMain.AccFactor.FindByID(Row.IrID)
                            If OldER IsNot Nothing Then
                                SumPaied -= OldER.PaiedPrice
                                SumTotal -= OldER.TotalPrice
                                SumAvarez -= OldER.Avarez
                                SumHaml -= OldER.Haml
                                SumTakhfif -= OldER.Discont
                            End If
                        ' Adds nothing of its own and subtracts the row named by IrID. An original
                        ' of 1000 plus this row gives 1000 − 1000 = 0. If IrID is not loaded, the
                        ' row counts as zero.
                        Case Tax.InsStatus.ابطالی
                            Dim OldER = dsoMain.AccFactor.FindByID(Row.IrID)
                            If OldER IsNot Nothing Then
                                SumPaied -= OldER.PaiedPrice
                                SumTotal -= OldER.TotalPrice
                                SumAvarez -= OldER.Avarez
                                SumHaml -= OldER.Haml
                                SumTakhfif -= OldER.Discont
                            End If
                        ' برگشتی rows were already negated in FillList, so adding them here lowers
                        ' the totals.
                        Case Tax.InsStatus.برگشتی
                            SumPaied += Row.PaiedPrice
                            SumTotal += Row.TotalPrice
                            SumAvarez += Row.Avarez
                            SumHaml += Row.Haml
                            SumTakhfif += Row.Discont
                        Case Else
                            SumPaied += Row.PaiedPrice
                            SumTotal += Row.TotalPrice
                            SumAvarez += Row.Avarez
                            SumHaml += Row.Haml
                            SumTakhfif += Row.Discont
                    End Select
                End If

                If Row Is CurrentFactorRow Then Exit For
            Next

        End If
        lblSumPaied.Value = SumPaied
        lblSumTotal.Value = SumTotal
        lblSumAvarez.Value = SumAvarez
        lblSumHaml.Value = SumHaml
        lblSumTakhfif.Value = SumTakhfif
        ' The totals are final here, so the computing label is hidden.
        lblComputing.Visible = False
    End Sub

    ''' <summary>
    ''' A double click opens the factor only on a data cell outside the "selected" column, so
    ''' ticking that column does not open a form. Calls from any other sender skip the hit test.
    ''' </summary>
    Private Sub grdMain_DoubleClick(sender As Object, e As EventArgs) Handles grdMain.DoubleClick
        If sender Is grdMain Then
            Dim ChitTestInfo As DataGridView.HitTestInfo = grdMain.HitTest(grdMain.PointToClient(MousePosition).X, grdMain.PointToClient(MousePosition).Y)
            If ChitTestInfo.Type <> DataGridViewHitTestType.Cell OrElse grdMain.Columns(ChitTestInfo.ColumnIndex).DataPropertyName.ToLower = "selected" Then Exit Sub
        End If
        btnModify_Click(sender, e)
    End Sub

    ''' <summary>
    ''' _Type must be set before MyBase.Show, because Show triggers Load, which fills the list
    ''' through btnToday_Click and FillList, and both read _Type.
    ''' </summary>
    Public Overloads Sub Show(type As FactorType)
        _Type = type
        Me.Text = $"ثبت اطلاعات {Common.FactorFormName(_Type, 1)}"
        lblTitle.Text = String.Format("لیسـت {0} موجود در محدوده تاریخ مشخص شده", Common.FactorFormName(_Type, 1))
        Select Case _Type
            Case FactorType.ForoshReal
                dgcFromWarehouse.HeaderText = "از حواله"
            Case FactorType.ForoshVirtual
                dgcFromWarehouse.HeaderText = "فاكتور"
            Case FactorType.SellReturnReal
                dgcFromWarehouse.HeaderText = "از حواله"
            Case Else
                dgcFromWarehouse.HeaderText = "از حواله"
        End Select
        MyBase.Show()
    End Sub

    Private Sub FactorList_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        grdMain.Focus()
    End Sub


    ''' <summary>
    ''' Reloads dsoMain.AccFactor from the database using the checkbox and date filters, derives the
    ''' display columns, fills the totals and rebinds the grid.
    ''' </summary>
    Private Sub FillList()

        ' Chooses the computed-column expressions for one of three modes. In the first, Discont
        ' and Avarez are used as amounts: PaiedPrice = TotalPrice − Discont + HamlRial + Avarez.
        If AppConfig.Factor.UseNewTax Then
            dsoMain.AccFactor.AvarezRialColumn.Expression = "Avarez"
            dsoMain.AccFactor.PaiedPriceColumn.Expression = "TotalPrice-Discont+HamlRial+Avarez"
            dsoMain.AccFactor.DiscontRialColumn.Expression = "Discont"
            dsoMain.AccFactor.HamlRialColumn.Expression = "IIf(HamlIsPercent,(TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont)))*Haml/100,Haml)"
        Else
            ' Avarez is a rate on the discounted total here. Example: TotalPrice 1000, Discont 10
            ' percent, Avarez 9 percent, fixed Haml 50 gives discount 100 and Avarez 81 (9% of
            ' 900). PaiedPrice = 1000 − 100 + 50 + 81 = 1031.
            If AppConfig.Factor.AvarezAfterDiscont Then
                dsoMain.AccFactor.AvarezRialColumn.Expression = "IIf(AvarezIsPercent, (TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont))) * Avarez / 100, Avarez)"
                dsoMain.AccFactor.PaiedPriceColumn.Expression = "TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont))+IIf(HamlIsPercent,(TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont)))*Haml/100,Haml)+(IIf(AvarezIsPercent,(TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont)))*Avarez/100,Avarez))"
            Else
                ' Avarez is a rate on the undiscounted total here. The same example gives Avarez
                ' 90 and PaiedPrice 1040.
                dsoMain.AccFactor.AvarezRialColumn.Expression = "IIf(AvarezIsPercent, TotalPrice * Avarez / 100, Avarez)"
                dsoMain.AccFactor.PaiedPriceColumn.Expression = "TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont))+IIf(HamlIsPercent,(TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont)))*Haml/100,Haml)+(IIf(AvarezIsPercent,TotalPrice*Avarez/100,Avarez))"
            End If
        End If


        Me.Cursor = Cursors.WaitCursor
        grdMain.DataSource = Nothing
        ' Sorting by Number fixes the order that grdMain_CurrentCellChanged uses for its running
        ' totals.
        dsoMain.AccFactor.DefaultView.Sort = "Number"
        daFactor.SelectCommand.Connection = MainConnection
        Dim OldSelectCommand = daFactor.SelectCommand.CommandText
        ' The adapter runs on its own opened connection. The Finally block restores the command
        ' text and adapter connection and closes this connection even if Fill throws.
        Dim MainSqlConnection = PublicValues.GetConnection(240)
        SetConnection(daFactor, MainSqlConnection)
        MainSqlConnection.Open()
        Dim oldIndex = grdMain.CurrentRowIndex
        Try
            ' The filter starts with 1=1 so every later clause can begin with AND.
            Dim Filter = " 1=1"


            If cbShowStandard.Checked AndAlso cbShowEbtali.Checked Then
                Filter &= $" AND Type in ({CInt(_Type)},{_Type + 1000})"
            ElseIf cbShowStandard.Checked Then
                Filter &= $" AND Type = {CInt(_Type)}"
            ElseIf cbShowEbtali.Checked Then
                Filter &= $" AND Type= {_Type + 1000}"
            End If

            ' With all three tax-send boxes checked, no TaxUID filter is added.
            If (cbTaxSendFailed.Checked AndAlso cbTaxSendSuccess.Checked) AndAlso cbTaxNotSend.Checked Then
            ElseIf cbTaxSendFailed.Checked AndAlso cbTaxSendSuccess.Checked Then
                ' Keeps rows whose TaxUID is not the zero GUID, not empty and not null, whatever
                ' their result.
                Filter &= " AND TaxUID <> Cast(CAST(0x0 AS UNIQUEIDENTIFIER) as Nvarchar(100)) and TaxUID<>'' and TaxUID is not null "
            ElseIf cbTaxNotSend.Checked Then
                ' Not-sent rows together with one result kind. The success or failure test uses
                ' the TaxResults rows for the factor's UID, with the Status and code literals
                ' exactly as written.
                If cbTaxSendFailed.Checked OrElse cbTaxSendSuccess.Checked Then
                    If cbTaxSendSuccess.Checked Then
                        Filter &= " AND ([UID] IN (select [UID] from TaxResults where [Status]=' SUCCESS' OR ([Status]=' FAILED' AND Type=N'خطا' AND code='0300101')) OR TaxUID = Cast(CAST(0x0 AS UNIQUEIDENTIFIER) as Nvarchar(100)) or TaxUID='' or TaxUID is null)"
                    Else
                        Filter &= " AND (NOT [UID] IN (select [UID] from TaxResults where [Status]=' SUCCESS' OR ([Status]=' FAILED' AND Type=N'خطا' AND code='0300101')) OR TaxUID = Cast(CAST(0x0 AS UNIQUEIDENTIFIER) as Nvarchar(100)) or TaxUID='' or TaxUID is null)"
                    End If

                Else
                    Filter &= " AND (TaxUID = Cast(CAST(0x0 AS UNIQUEIDENTIFIER) as Nvarchar(100)) or TaxUID='' or TaxUID is null)"
                End If
            Else
                ' If fewer than two of the three boxes are checked and cbTaxNotSend is not one of
                ' them, the code ticks both sent boxes and filters to sent rows.
                cbTaxSendFailed.Checked = True
                cbTaxSendSuccess.Checked = True
                Filter &= " AND TaxUID <> Cast(CAST(0x0 AS UNIQUEIDENTIFIER) as Nvarchar(100)) and TaxUID<>'' and TaxUID is not null"
            End If

            If (cbTaxIns1.Checked AndAlso cbTaxIns2.Checked AndAlso cbTaxIns3.Checked) AndAlso cbTaxIns4.Checked Then
                Filter &= " AND (1=1"
            Else
                ' The list starts with 0, so rows with TaxIns 0 are always included. Example: only
                ' boxes 1 and 3 checked give "TaxIns in (0,1,3)".
                Dim InsList = "0"
                If cbTaxIns1.Checked Then
                    InsList &= ",1"
                End If
                If cbTaxIns2.Checked Then
                    InsList &= ",2"
                End If
                If cbTaxIns3.Checked Then
                    InsList &= ",3"
                End If
                If cbTaxIns4.Checked Then
                    InsList &= ",4"
                End If
                Filter &= $" AND (TaxIns in ({InsList})"
            End If

            ' Unchecked, this excludes factors referenced as IrID by rows with TaxIns 2 or 3.
            ' Checked, it ORs them in, so they show whatever TaxIns boxes are checked.
            If cbTaxIrSource.Checked = False Then
                Filter &= " AND NOT FactorNo in (Select IrID from AccFactor WITH(NOLOCK) where TaxIns in (2,3)))"
            Else
                Filter &= " OR FactorNo in (Select IrID from AccFactor WITH(NOLOCK) where TaxIns in (2,3)))"
            End If


            ' The end date gets one added day and a strict less-than, so every time on the last
            ' day is included. Both dates are written in invariant yyyy/MM/dd, which SQL Server
            ' style 111 parses.
            If cbShowAll.Checked = False Then Filter &= $" AND Date >= Convert(datetime,'{txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture)}', 111) AND Date < Convert(datetime,'{txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture)}', 111)"
            ' Groups the detail view into one row per factor. Discont is the sum of line discounts
            ' plus the factor discount, which becomes an amount when DiscontIsPercent. Avarez is
            ' the sum of line Avarez and Maliat plus FactorAvarez.
            daFactor.SelectCommand.CommandText = $"SELECT FactorNo as ID, [Type], Number, UserNumber, [Date], SeriallID, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, PersonAddress, PersonFinancialCode, PersonTel, PersonFax, PersonEmail, PersonWeb, [Description], Sum(Discont)+case DiscontIsPercent WHEN 1 then Sum(TotalPrice)*FactorDiscont/100 else FactorDiscont end as Discont, DiscontIsPercent, PayType, UpdateDate, Updater, DiscontTotalID, DiscontControlID, DiscontDetailID1, DiscontDetailID2, WarehouseID, WareOutID, FromWarehouse, sum(Avarez+Maliat)+FactorAvarez as Avarez, AvarezIsPercent, AvarezTotalID, AvarezControlID, AvarezDetailID1, AvarezDetailID2, Haml, HamlIsPercent, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, PayTime, Paid, IsPermanent, Sum(TotalPrice) as TotalPrice, PersonCodePosti, PersonSabt, PersonShenase, CostCenter, Project, SellType, FactorDiscont, Taxid, TaxUID, TaxIns, IrID, Sum(Request) as Request, SUM(value2) as value2
                     FROM viwAccFactor WITH(NOLOCK)
                     where {Filter}
                     group by FactorNo, [Type], Number, UserNumber, [Date], SeriallID, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, PersonAddress, PersonFinancialCode, PersonTel, PersonFax, PersonEmail, PersonWeb, [Description], DiscontIsPercent, PayType, UpdateDate, Updater, DiscontTotalID, DiscontControlID, DiscontDetailID1, DiscontDetailID2, WarehouseID, WareOutID, FromWarehouse, AvarezIsPercent, AvarezTotalID, AvarezControlID, AvarezDetailID1, AvarezDetailID2, HamlIsPercent, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, PayTime, Paid, IsPermanent,FactorDiscont,FactorAvarez,Haml, PersonCodePosti, PersonSabt, PersonShenase, CostCenter, Project, SellType, Taxid, TaxUID, TaxIns, IrID"
            dsoMain.AccFactor.Clear()
            ' The grouped result does not fill every table column, so constraints are turned off
            ' to stop Fill from throwing on it.
            dsoMain.EnforceConstraints = False
            daFactor.Fill(dsoMain.AccFactor)

            ' After the fill, HamlRial in the new-tax mode bases a percent Haml only on the
            ' factor-level discount, not on the summed Discont.
            If AppConfig.Factor.UseNewTax Then dsoMain.AccFactor.HamlRialColumn.Expression = "IIf(HamlIsPercent,(TotalPrice-(IIf(DiscontIsPercent,TotalPrice*FactorDiscont/100,FactorDiscont)))*Haml/100,Haml)"
            ' The second query targets AccFactor, whose key is ID. Replacing " FactorNo " makes
            ' the same filter work there, and it depends on the spaces around FactorNo in the
            ' filter text.
            daFactor.SelectCommand.CommandText = "SELECT * FROM AccFactor WITH(NOLOCK) Where ID in (select FactorID from AccFactorDetail where DocItemID <> 0) AND" & Filter.Replace(" FactorNo ", " ID ")
            Dim dtTemp As New dsFactor.AccFactorDataTable
            daFactor.Fill(dtTemp)
            For Each FRow In dtTemp
                ' A factor with any detail row whose DocItemID is not zero is flagged
                ' DocGenerated. Rows missing from the main table are ignored.
                If dsoMain.AccFactor.FindByID(FRow.ID) IsNot Nothing Then dsoMain.AccFactor.FindByID(FRow.ID).DocGenerated = True
            Next
            dtTemp.Dispose()
            dtTemp = Nothing
        Finally
            daFactor.SelectCommand.CommandText = OldSelectCommand
            SetConnection(daFactor)
            MainSqlConnection.Close()
        End Try
        Dim SumPaied As Decimal = 0
        Dim SumTotal As Decimal = 0
        Dim SumAvarez As Decimal = 0
        Dim SumHaml As Decimal = 0
        Dim SumTakhfif As Decimal = 0
        Dim Item As dsAccounts.AccListRow
        Dim TempPer As New PersianDate
        ' Prepares each loaded row for display and accumulates totals over the whole list.
        For Each Row As dsFactor.AccFactorRow In dsoMain.AccFactor
            Row.SellTypeName = IIf(Row.SellType = 1, "فروش داخلی", "صادراتی")
            Select Case Row.TaxIns
                Case Tax.InsStatus.اصلاحی
                    Row.SellTypeName &= "- اصلاحی"
                Case Tax.InsStatus.ابطالی
                    Row.SellTypeName &= "- ابطالی"
                Case Tax.InsStatus.برگشتی
                    Row.SellTypeName &= "- برگشت از فروش"
                    ' برگشتی amounts are made negative so they reduce the totals. Percent Haml and
                    ' Avarez keep their rate because the negated TotalPrice already flips the
                    ' computed amount. Example: TotalPrice 500 becomes −500, and a 10% Haml gives
                    ' HamlRial −50 when there is no discount. In the new-tax mode Avarez is an
                    ' amount, so it is always negated.
                    Row.Discont = Decimal.Negate(Row.Discont)
                    If Not Row.AvarezIsPercent OrElse AppConfig.Factor.UseNewTax Then Row.Avarez = Decimal.Negate(Row.Avarez)
                    If Not Row.HamlIsPercent Then Row.Haml = Decimal.Negate(Row.Haml)
                    Row.Request = Decimal.Negate(Row.Request)
                    Row.TotalPrice = Decimal.Negate(Row.TotalPrice)
                    Row.Value2 = Decimal.Negate(Row.Value2)
            End Select
            If Row.Type > 1000 Then Row.SellTypeName &= " (ابطالی)"

            ' Visitor and person names come from the account list. PersonName is left unchanged
            ' when the found row has no title.
            Item = FindAccListRow(Row.VizitorTotalID, Row.VizitorControlID, Row.VizitorDetailID1, Row.VizitorDetailID2, True, False)
            If Item IsNot Nothing Then Row.VizitorName = Item.Title

            ' One PersianDate instance is reused to turn each Gregorian date into the DatePer
            ' text.
            TempPer.GeorgianValue = Row._Date
            Row.DatePer = TempPer.Value(True, False, Not AppConfig.Company.TarikhBaGharn, "/")

            Item = FindAccListRow(Row.PersonTotalID, Row.PersonControlID, Row.PersonDetailID1, Row.PersonDetailID2, True, False)
            If Item IsNot Nothing AndAlso Not Item.IsTitleNull Then Row.PersonName = Item.Title

            ' Same counting rules as grdMain_CurrentCellChanged, but over every row, with no stop
            ' at the current row.
            If cbSumAll.Checked Then
                SumPaied += Row.PaiedPrice
                SumTotal += Row.TotalPrice
                SumAvarez += Row.Avarez
                SumHaml += Row.Haml
                SumTakhfif += Row.Discont
            Else
                Select Case Row.TaxIns
                    Case Tax.InsStatus.اصلاحی
                        SumPaied += Row.PaiedPrice
                        SumTotal += Row.TotalPrice
                        SumAvarez += Row.Avarez
                        SumHaml += Row.Haml
                        SumTakhfif += Row.Discont
                        Dim OldER = dsoMain.AccFactor.FindByID(Row.IrID)
                        If OldER IsNot Nothing Then
                            SumPaied -= OldER.PaiedPrice
                            SumTotal -= OldER.TotalPrice
                            SumAvarez -= OldER.Avarez
                            SumHaml -= OldER.Haml
                            SumTakhfif -= OldER.Discont
                        End If
                    Case Tax.InsStatus.ابطالی
                        Dim OldER = dsoMain.AccFactor.FindByID(Row.IrID)
                        If OldER IsNot Nothing Then
                            SumPaied -= OldER.PaiedPrice
                            SumTotal -= OldER.TotalPrice
                            SumAvarez -= OldER.Avarez
                            SumHaml -= OldER.Haml
                            SumTakhfif -= OldER.Discont
                        End If
                    Case Tax.InsStatus.برگشتی
                        SumPaied += Row.PaiedPrice
                        SumTotal += Row.TotalPrice
                        SumAvarez += Row.Avarez
                        SumHaml += Row.Haml
                        SumTakhfif += Row.Discont
                    Case Else
                        SumPaied += Row.PaiedPrice
                        SumTotal += Row.TotalPrice
                        SumAvarez += Row.Avarez
                        SumHaml += Row.Haml
                        SumTakhfif += Row.Discont
                End Select
            End If

        Next

        lblSumPaied.Value = SumPaied
        lblSumTotal.Value = SumTotal
        lblSumAvarez.Value = SumAvarez
        lblSumHaml.Value = SumHaml
        lblSumTakhfif.Value = SumTakhfif

        grdMain.DataSource = dsoMain.AccFactor.DefaultView
        Me.Cursor = Cursors.Default

        ' Puts the selection back at its previous index, clamped to the last row when the list
        ' shrank.
        If dsoMain.AccFactor.Count > 0 AndAlso oldIndex <> grdMain.CurrentRowIndex AndAlso oldIndex >= 0 Then

            If oldIndex < dsoMain.AccFactor.Count Then
                grdMain.CurrentCell = grdMain.Rows(oldIndex).Cells(grdMain.FirstColumn)
            Else
                grdMain.CurrentCell = grdMain.Rows(dsoMain.AccFactor.Count - 1).Cells(grdMain.FirstColumn)
            End If

        Else
            ' Otherwise the handler is called directly, so the labels switch from whole-list
            ' totals to totals up to the current row.
            grdMain_CurrentCellChanged(Nothing, Nothing)
        End If

    End Sub
    ''' <summary>
    ''' Sets number formats for the amount columns and the quantity columns from their separate
    ''' decimal settings, then loads the list through btnToday_Click.
    ''' </summary>
    Private Sub Factor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then
            grdMain.SuspendLayout()
            pnlSelection.Visible = False
            pnlDown.Height = 115 - pnlSelection.Height
            Dim Format As String = Common.NumberFormat(AppConfig.Company.Decimals)
            dgcTotalPrice.DefaultCellStyle.Format = Format
            dgcPaiedPrice.DefaultCellStyle.Format = Format
            dgcAvarez.DefaultCellStyle.Format = Format
            dgcDiscont.DefaultCellStyle.Format = Format
            dgcHaml.DefaultCellStyle.Format = Format
            Format = Common.NumberFormat(AppConfig.Factor.Decimals)
            dgcRequest.DefaultCellStyle.Format = Format
            dgcValue2.DefaultCellStyle.Format = Format

            ' Deleting selected rows is enabled only when the user is in the Windows Administrator
            ' role.
            btnDeleteSelected.Enabled = My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator)
            grdMain.ResumeLayout()
            btnToday_Click(sender, e)
            grdMain.Focus()
            Me.Invalidate()
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
    Private Sub grdMainNoAutoSize_EnterPressed(sender As Object, e As KeyEventArgs) Handles grdMain.EnterPressed
    End Sub

    ''' <summary>
    ''' Only saved factors (ID &gt; 0) are opened. The form that handles the event receives the ID
    ''' and _Type, and btnNew sends ID 0.
    ''' </summary>
    Private Sub btnModify_Click(sender As Object, e As EventArgs) Handles btnModify.Click
        If dsoMain.AccFactor.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            Dim FRow As dsFactor.AccFactorRow = dsoMain.AccFactor.DefaultView(grdMain.CurrentRowIndex).Row
            If FRow.ID > 0 Then RaiseEvent ShowForm(Me, New ShowFactorEvent(FRow.ID, _Type))
        End If
    End Sub
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        RaiseEvent ShowForm(Me, New ShowFactorEvent(0, _Type))
    End Sub
    Private Sub btnEnd_Click(sender As Object, e As EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves both ends of the range by EditByListDays, keeping its width, then reloads.
    ''' </summary>
    Private Sub btnNextDay_Click(sender As Object, e As EventArgs) Handles btnNextDay.Click
        txtDateFrom.AddDay(SharedData.AppConfig.Factor.EditByListDays)
        txtDateTo.AddDay(SharedData.AppConfig.Factor.EditByListDays)
        FillList()
    End Sub

    Private Sub btnPrevDay_Click(sender As Object, e As EventArgs) Handles btnPrevDay.Click
        txtDateFrom.AddDay(-SharedData.AppConfig.Factor.EditByListDays)
        txtDateTo.AddDay(-SharedData.AppConfig.Factor.EditByListDays)
        FillList()
    End Sub

    ''' <summary>
    ''' The range ends at the last stored date for _Type and starts EditByListDays earlier.
    ''' </summary>
    Private Sub btnToday_Click(sender As Object, e As EventArgs) Handles btnToday.Click
        btnToday.Text = "آخرین " & SharedData.AppConfig.Factor.EditByListDays & " روز"
        txtDateFrom.DateValue = New PersianDate(DataObj.GetLastDate(_Type))
        txtDateFrom.DateValue.Add("D", -SharedData.AppConfig.Factor.EditByListDays)
        txtDateFrom.DateValue = txtDateFrom.DateValue
        txtDateTo.DateValue = New PersianDate(DataObj.GetLastDate(_Type))
        ' When no stored date exists (year 0), a new PersianDate is used instead.
        If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New PersianDate
        If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New PersianDate
        FillList()
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        FillList()
    End Sub

    Private Sub miModify_Click(sender As Object, e As EventArgs) Handles miModify.Click
        btnModify_Click(sender, e)
    End Sub

    Private Sub miNew_Click(sender As Object, e As EventArgs) Handles miNew.Click
        btnNew_Click(sender, e)
    End Sub

    Private Sub miEnd_Click(sender As Object, e As EventArgs) Handles miEnd.Click
        btnEnd_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Keys pressed anywhere on the form are passed to the grid's own key handler.
    ''' </summary>
    Private Sub FactorList_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        grdMain.azDataGridViw_KeyDown(sender, New KeyEventArgs(e.KeyData))
    End Sub

    Private Sub grdMain_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles grdMain.PreviewKeyDown
    End Sub

End Class
