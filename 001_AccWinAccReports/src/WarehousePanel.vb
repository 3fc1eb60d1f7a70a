Imports System.Data.SqlClient

''' <summary>
''' Settings panel of the goods book (دفتر کالا): goods, person, warehouse and a date, number or
''' voucher range. Show opens WarehouseShow, which reads these controls and calls PrepareData.
''' </summary>
Public Class WarehousePanel
    Inherits BaseForm

    Public Event ShowDocument As LedgerShow.ShowDocHandler

    Friend WithEvents acAccount, acPerson As AccAccountFull
    Friend WithEvents cbWarehouse As AzCombobox
    Friend WithEvents rbByDate, rbByNum, rbByDoc As RadioButton
    Friend WithEvents txtDateFrom, txtDateTo As AccDateFull
    Friend WithEvents txtNumFrom, txtNumTo, txtDocFrom, txtDocTo As azNumericUpDown
    Friend WithEvents cbUseUnit2, cbCountOnly As CheckBox
    Friend WithEvents btnShow, btnCancel As Button

    Public Sub New()
        acAccount = New AccAccountFull With {.AccType = AccTypes.AccTebleTypes.AccWare}
        acPerson = New AccAccountFull
        cbWarehouse = New AzCombobox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        rbByDate = New RadioButton With {.Text = "تاریخ", .Checked = True}
        rbByNum = New RadioButton With {.Text = "شماره"}
        rbByDoc = New RadioButton With {.Text = "سند"}
        txtDateFrom = New AccDateFull : txtDateTo = New AccDateFull
        txtNumFrom = New azNumericUpDown : txtNumTo = New azNumericUpDown
        txtDocFrom = New azNumericUpDown : txtDocTo = New azNumericUpDown
        cbUseUnit2 = New CheckBox With {.Text = "واحد دوم"}
        cbCountOnly = New CheckBox With {.Text = "فقط تعداد"}
        cbUseUnit2.DataBindings.Add(New Binding("Checked", My.MySettings.Default, "WareReportUseUnit2", True, DataSourceUpdateMode.OnPropertyChanged))
        cbCountOnly.DataBindings.Add(New Binding("Checked", My.MySettings.Default, "WareReportCountOnly", True, DataSourceUpdateMode.OnPropertyChanged))
        btnShow = New Button With {.Text = "&نمایش"}
        btnCancel = New Button With {.Text = "&انصراف", .DialogResult = Windows.Forms.DialogResult.Cancel}
        Dim Rows As Control()() = {
            New Control() {New Label With {.Text = "كالا"}, acAccount},
            New Control() {New Label With {.Text = "طرف حساب"}, acPerson},
            New Control() {New Label With {.Text = "انبار"}, cbWarehouse},
            New Control() {rbByDate, txtDateFrom, txtDateTo},
            New Control() {rbByNum, txtNumFrom, txtNumTo},
            New Control() {rbByDoc, txtDocFrom, txtDocTo},
            New Control() {cbUseUnit2, cbCountOnly},
            New Control() {btnShow, btnCancel}}
        LayRows(Me, Rows)
        Text = "دفتر كالا"
        AcceptButton = btnShow
        CancelButton = btnCancel
        If txtDateTo.Mask <> SharedData.AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = SharedData.AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = SharedData.AppConfig.Company.TarikhMask
        End If
    End Sub

    ''' <summary>
    ''' Lays out one row of controls per array, right to left, each row 30 pixels below the last;
    ''' a control alone in its row takes the whole width.
    ''' </summary>
    Friend Shared Sub LayRows(ByVal Frm As Form, ByVal Rows As Control()())
        Frm.RightToLeft = Windows.Forms.RightToLeft.Yes
        Frm.ClientSize = New Size(480, Rows.Length * 30 + 12)
        For r As Integer = 0 To Rows.Length - 1
            Dim x As Integer = 474
            For Each c As Control In Rows(r)
                Dim w As Integer = If(Rows(r).Length = 1, 468, If(Rows(r).Length = 2 AndAlso c Is Rows(r)(1) AndAlso TypeOf Rows(r)(0) Is Label, 312, 150))
                c.SetBounds(x - w, 6 + r * 30, w, 26)
                x -= w + 6
                Frm.Controls.Add(c)
            Next
        Next
    End Sub

    Private Sub WarehousePanel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Not DesignMode Then SetDefaults()
    End Sub

    ''' <summary>
    ''' All warehouses, and the whole span of the warehouse forms by date and by number.
    ''' </summary>
    Friend Sub SetDefaults()
        Warehouse.FillWarehouseList(cbWarehouse, True, False, "")
        cbWarehouse.SelectedIndex = 0
        Using x As New Warehouse()
            txtDateFrom.DateValue = New PersianDate(x.GetFirstDate(""))
            If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New PersianDate
            txtDateTo.DateValue = New PersianDate(x.GetLastDate(""))
            If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New PersianDate
            For Each t As azNumericUpDown In New azNumericUpDown() {txtNumFrom, txtNumTo, txtDocFrom, txtDocTo}
                t.Minimum = 0
                t.Maximum = x.GetLastNumber()
            Next
        End Using
        txtNumTo.Value = txtNumTo.Maximum
        txtDocTo.Value = txtDocTo.Maximum
        rbByDate_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub rbByDate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbByDate.CheckedChanged, rbByNum.CheckedChanged, rbByDoc.CheckedChanged
        txtDateFrom.Enabled = rbByDate.Checked : txtDateTo.Enabled = rbByDate.Checked
        txtNumFrom.Enabled = rbByNum.Checked : txtNumTo.Enabled = rbByNum.Checked
        txtDocFrom.Enabled = rbByDoc.Checked : txtDocTo.Enabled = rbByDoc.Checked
    End Sub

    Private Sub frmWarehouseShow_ShowDocument(ByVal sender As Object, ByVal e As LedgerShow.ShowDocEvent)
        RaiseEvent ShowDocument(sender, e)
    End Sub

    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShow.Click
        Dim frm As New WarehouseShow
        AddHandler frm.ShowDocument, AddressOf frmWarehouseShow_ShowDocument
        frm.MdiParent = MdiParent
        frm.Show(Me)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Fills ds.ViwAccWarehouse with the warehouse lines of the chosen goods (a group takes all
    ''' goods under it), person, warehouse and range, in book order.
    ''' </summary>
    Public Sub PrepareData(ByRef ds As dsReports2)
        Using Cmd As New SqlCommand("", SharedData.MainConnection)
            Dim Where As String = RangeFilter(Cmd, rbByDate.Checked, rbByNum.Checked, txtDateFrom, txtDateTo, txtNumFrom, txtNumTo, txtDocFrom, txtDocTo)
            Where &= AccountFilter(Cmd, "Order", acAccount.SelectedRow) & AccountFilter(Cmd, "Person", acPerson.SelectedRow)
            Where &= WarehouseFilter(Cmd, cbWarehouse.SelectedIndex)
            Cmd.CommandText = "SELECT * FROM ViwAccWarehouse WITH(NOLOCK) WHERE " & Where
            Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
            ds.EnforceConstraints = False
            ds.ViwAccWarehouse.Clear()
            Using da As New SqlDataAdapter(Cmd)
                da.Fill(ds.ViwAccWarehouse)
            End Using
        End Using
        ds.ViwAccWarehouse.DefaultView.Sort = "Date, IsInOrOut, Number, ID"
    End Sub

    ''' <summary>
    ''' The range part of the WHERE text: dates from the start of the first day to the end of the
    ''' last, or warehouse numbers, or voucher numbers; values go in as parameters.
    ''' </summary>
    Friend Shared Function RangeFilter(ByVal Cmd As SqlCommand, ByVal ByDate As Boolean, ByVal ByNum As Boolean, ByVal DateFrom As AccDateFull, ByVal DateTo As AccDateFull,
                                       ByVal NumFrom As azNumericUpDown, ByVal NumTo As azNumericUpDown, ByVal DocFrom As azNumericUpDown, ByVal DocTo As azNumericUpDown) As String
        If ByDate Then
            Cmd.Parameters.AddWithValue("@From", DateFrom.DateValue.GeorgianValue.Date)
            Cmd.Parameters.AddWithValue("@To", DateTo.DateValue.GeorgianValue.Date.AddDays(1))
            Return "[Date] >= @From AND [Date] < @To"
        ElseIf ByNum Then
            Cmd.Parameters.AddWithValue("@From", NumFrom.Value)
            Cmd.Parameters.AddWithValue("@To", NumTo.Value)
            Return "Number BETWEEN @From AND @To"
        End If
        Cmd.Parameters.AddWithValue("@From", DocFrom.Value)
        Cmd.Parameters.AddWithValue("@To", DocTo.Value)
        Return "DocNumber BETWEEN @From AND @To"
    End Function

    ''' <summary>
    ''' " AND" terms for the chosen account on the Prefix (Order or Person) columns; a level left
    ''' at 0 (a group) matches every account under it. Nothing chosen adds nothing.
    ''' </summary>
    Friend Shared Function AccountFilter(ByVal Cmd As SqlCommand, ByVal Prefix As String, ByVal Row As DataRow) As String
        If Row Is Nothing Then Return String.Empty
        Dim s As String = String.Empty
        For Each Level As String In New String() {"TotalID", "ControlID", "DetailID1", "DetailID2"}
            If CLng(Row(Level)) <> 0 Then
                s &= " AND " & Prefix & Level & "=@" & Prefix & Level
                Cmd.Parameters.AddWithValue("@" & Prefix & Level, CLng(Row(Level)))
            End If
        Next
        Return s
    End Function

    ''' <summary>
    ''' Index 0 of the list is all the warehouses the user may see; any other index is the
    ''' warehouse number itself.
    ''' </summary>
    Friend Shared Function WarehouseFilter(ByVal Cmd As SqlCommand, ByVal Index As Integer) As String
        If Index > 0 Then
            Cmd.Parameters.AddWithValue("@WarehouseNo", Index)
            Return " AND WarehouseNo=@WarehouseNo"
        End If
        Dim Nums As String = PublicValues.CurUser.Access.Warehouses.Replace(" ", "").Replace("و", ",").Trim(","c)
        If Nums.Length = 0 Then Return String.Empty
        Dim s As String = String.Empty
        For Each n As String In Nums.Split(","c)
            s &= ",@W" & Cmd.Parameters.Count
            Cmd.Parameters.AddWithValue("@W" & Cmd.Parameters.Count, CLng(n))
        Next
        Return " AND WarehouseNo IN (" & s.Substring(1) & ")"
    End Function
End Class
