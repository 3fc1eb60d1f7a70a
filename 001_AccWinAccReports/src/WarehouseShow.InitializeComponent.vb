Imports System.Data.SqlClient
Imports Telerik.WinControls.UI

''' <summary>
''' Layout of the goods book window: the heading of the book at the top, the warehouse lines in
''' the middle and the totals, search and keys at the bottom.
''' </summary>
Partial Public Class WarehouseShow

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        dsMain = New AccWinData.dsReports2 With {.DataSetName = "dsReports2"}
        SqlConnection1 = New SqlConnection
        SqlSelectCommand1 = New SqlCommand With {.Connection = SqlConnection1}
        SqlCommand1 = New SqlCommand With {.Connection = SqlConnection1}
        daViwAccWareHouse = New SqlDataAdapter With {.SelectCommand = SqlSelectCommand1}

        ' Heading: company, title, goods and range; the sort order chosen is kept in lblSortOn.
        pnlUp = New Panel With {.Dock = DockStyle.Top, .Height = 92}
        lblCoName = New Label : lblTitle = New Label
        Label7 = New Label With {.Text = "كالا:"} : lblAccount = New Label
        Label3 = New Label With {.Text = "كد:"} : lblCode = New Label
        lblFrom = New Label : lblFromValue = New Label : lblTo = New Label : lblToValue = New Label
        Label19 = New Label With {.Text = "ترتیب:"}
        cbSortOn = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        cbSortOn.Items.AddRange(New Object() {"پیش‌فرض", "تاریخ، شماره", "تاریخ، ورود و خروج، شماره", "تاریخ، ردیف", "تاریخ، ورود و خروج، ردیف", "ردیف"})
        lblSortOn = New Label With {.Text = "0", .Width = 20}
        lblSortOn.DataBindings.Add(New Binding("Text", My.MySettings.Default, "WareSortOn", True, DataSourceUpdateMode.OnPropertyChanged))
        Panel1 = New Panel With {.Dock = DockStyle.Top, .Height = 30}
        Panel2 = New Panel With {.Dock = DockStyle.Top, .Height = 30}
        Panel4 = New Panel With {.Dock = DockStyle.Top, .Height = 30}
        DocsShow.RowOf(Panel1, lblCoName, lblTitle, Label19, cbSortOn, lblSortOn)
        DocsShow.RowOf(Panel2, Label7, lblAccount, Label3, lblCode)
        DocsShow.RowOf(Panel4, lblFrom, lblFromValue, lblTo, lblToValue)
        pnlUp.Controls.AddRange(New Control() {Panel4, Panel2, Panel1})

        ' The lines.
        grdMain = New azDataGridViw With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True,
                                          .AllowUserToAddRows = False, .DataSource = dsMain.ViwAccWarehouse.DefaultView}
        dgcSelected = New DataGridViewCheckBoxColumn With {.DataPropertyName = "Selected", .HeaderText = "", .Width = 24}
        grdMain.Columns.Add(dgcSelected)
        Dim Cols As New List(Of DataGridViewTextBoxColumn)
        For Each c As String() In New String()() {
                New String() {"InOrOut", "نوع"}, New String() {"UserNumber", "شماره دستی"}, New String() {"WarehouseName", "انبار"},
                New String() {"Number", "شماره"}, New String() {"DatePer", "تاریخ"}, New String() {"Code", "كد"},
                New String() {"PersonTitle", "طرف حساب"}, New String() {"OtherTitle", "سند تولید کننده"},
                New String() {"RequestIn", "وارده"}, New String() {"RequestOut", "صادره"}, New String() {"NetPrice", "فی"},
                New String() {"FactorFee", "فی فاکتور"}, New String() {"TotalPrice", "مبلغ"}, New String() {"FactorProfit", "سود"},
                New String() {"RequestRem", "مانده"}, New String() {"OrderTitle", "كالا"}, New String() {"DetailDescription", "شرح ردیف"},
                New String() {"Description", "شرح"}, New String() {"WarehouseNo", "شماره انبار"}, New String() {"FactorNum", "فاکتور"}}
            Cols.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = c(0), .HeaderText = c(1)})
        Next
        grdMain.Columns.AddRange(Cols.ToArray)
        dgcType = Cols(0) : Column1 = Cols(1) : dgcWarehouseName = Cols(2) : dgcNumber = Cols(3) : dgcDate = Cols(4) : dgcCode = Cols(5)
        dgcDescription = Cols(6) : dgcOtherTitle = Cols(7) : dgcIn = Cols(8) : dgcOut = Cols(9) : dgcPrice = Cols(10) : dgcFactorFee = Cols(11)
        dgcTotalPrice = Cols(12) : dgcFactorProfit = Cols(13) : dgcRem = Cols(14) : dgcOrderTitle = Cols(15)
        DetailDescription = Cols(16) : Description = Cols(17) : dgcWarehouse = Cols(18) : dgcFactorNum = Cols(19)
        For Each c As DataGridViewTextBoxColumn In Cols
            c.MinimumWidth = 2
        Next
        cmMain = New ContextMenu
        miShowDoc = New MenuItem("نمایش سند") : miSelect = New MenuItem("انتخاب") : miSearch = New MenuItem("جستجو") : miShowFactor = New MenuItem("نمایش فاکتور")
        cmMain.MenuItems.AddRange(New MenuItem() {miShowDoc, miSelect, miSearch, miShowFactor})
        grdMain.ContextMenu = cmMain
        pnlMsg = New Panel With {.Dock = DockStyle.Bottom, .Height = 24, .Visible = False}
        lblMsg = New Label With {.Dock = DockStyle.Fill, .ForeColor = Color.Red}
        pnlMsg.Controls.Add(lblMsg)
        pnlMain = New Panel With {.Dock = DockStyle.Fill}
        pnlMain.Controls.AddRange(New Control() {grdMain, pnlMsg})

        ' The floating panel with the sums of the marked lines.
        pnlSelectionSum = New Panel With {.Size = New Size(520, 110), .BorderStyle = BorderStyle.FixedSingle, .Visible = False}
        Label2 = New Label With {.Text = "وارده:"} : Label4 = New Label With {.Text = "صادره:"}
        Label5 = New Label With {.Text = "مبلغ وارده:"} : Label6 = New Label With {.Text = "مبلغ صادره:"} : Label13 = New Label With {.Text = "تعداد:"}
        lblSelRequestInSum = New AccRialLabel : lblSelRequestInRem = New AccRialLabel : lblSelRequestOutSum = New AccRialLabel : lblSelRequestOutRem = New AccRialLabel
        lblSelRialRequestInSum = New AccRialLabel : lblSelRialRequestInRem = New AccRialLabel : lblSelRialRequestOutSum = New AccRialLabel : lblSelRialRequestOutRem = New AccRialLabel
        lblSelCount = New AccRialLabel
        GroupBox3 = New GroupBox With {.Dock = DockStyle.Top, .Height = 26} : GroupBox4 = New GroupBox With {.Dock = DockStyle.Top, .Height = 26}
        GroupBox7 = New GroupBox With {.Dock = DockStyle.Top, .Height = 26} : GroupBox8 = New GroupBox With {.Dock = DockStyle.Top, .Height = 26}
        DocsShow.RowOf(GroupBox3, Label2, lblSelRequestInSum, lblSelRequestInRem)
        DocsShow.RowOf(GroupBox4, Label4, lblSelRequestOutSum, lblSelRequestOutRem)
        DocsShow.RowOf(GroupBox7, Label5, lblSelRialRequestInSum, lblSelRialRequestInRem)
        DocsShow.RowOf(GroupBox8, Label6, lblSelRialRequestOutSum, lblSelRialRequestOutRem)
        btnShowSelected = New RadButton With {.Text = "انتخاب شده‌ها", .Dock = DockStyle.Left, .Width = 100}
        btnCloseSum = New RadButton With {.Text = "x", .Dock = DockStyle.Left, .Width = 24}
        Panel3 = New Panel With {.Dock = DockStyle.Bottom, .Height = 26}
        Panel3.Controls.AddRange(New Control() {Label13, lblSelCount, btnShowSelected, btnCloseSum})
        pnlSelectionSum.Controls.AddRange(New Control() {GroupBox8, GroupBox7, GroupBox4, GroupBox3, Panel3})

        ' Totals and keys.
        pnlDown = New Panel With {.Dock = DockStyle.Bottom, .Height = 150}
        Label8 = New Label With {.Text = "وارده:"} : Label9 = New Label With {.Text = "صادره:"} : Label10 = New Label With {.Text = "تعداد وارده:"}
        Label11 = New Label With {.Text = "تعداد صادره:"} : Label12 = New Label With {.Text = "تعداد کل:"}
        Label14 = New Label With {.Text = "مبلغ وارده:"} : Label1 = New Label With {.Text = "مبلغ صادره:"}
        Label15 = New Label With {.Text = "مانده:"} : Label16 = New Label With {.Text = "مانده مبلغ:"}
        Label17 = New Label : Label18 = New Label
        lblRequestInSum = New AccRialLabel : lblRequestInRem = New AccRialLabel : lblRequestOutSum = New AccRialLabel : lblRequestOutRem = New AccRialLabel
        lblRialRequestInSum = New AccRialLabel : lblRialRequestInRem = New AccRialLabel : lblRialRequestOutSum = New AccRialLabel : lblRialRequestOutRem = New AccRialLabel
        lblRequestInItem = New AccRialLabel : lblRequestOutItem = New AccRialLabel : lblTotalItem = New AccRialLabel
        GroupBox1 = New GroupBox With {.Dock = DockStyle.Top, .Height = 26} : GroupBox2 = New GroupBox With {.Dock = DockStyle.Top, .Height = 26}
        GroupBox5 = New GroupBox With {.Dock = DockStyle.Top, .Height = 26} : GroupBox6 = New GroupBox With {.Dock = DockStyle.Top, .Height = 26}
        DocsShow.RowOf(GroupBox1, Label8, lblRequestInSum, Label15, lblRequestInRem, Label10, lblRequestInItem)
        DocsShow.RowOf(GroupBox2, Label9, lblRequestOutSum, Label17, lblRequestOutRem, Label11, lblRequestOutItem)
        DocsShow.RowOf(GroupBox6, Label14, lblRialRequestInSum, Label16, lblRialRequestInRem, Label12, lblTotalItem)
        DocsShow.RowOf(GroupBox5, Label1, lblRialRequestOutSum, Label18, lblRialRequestOutRem)
        btnShowDoc = New RadButton With {.Text = "&سند", .Dock = DockStyle.Left, .Width = 70}
        btnSelect = New RadButton With {.Text = "ا&نتخاب", .Dock = DockStyle.Left, .Width = 70}
        btnSearch = New RadButton With {.Text = "&جستجو", .Dock = DockStyle.Left, .Width = 70}
        btnPrint = New RadButton With {.Text = "چ&اپ", .Dock = DockStyle.Left, .Width = 70}
        btnPrint2 = New RadButton With {.Text = "چاپ ۲", .Dock = DockStyle.Left, .Width = 70}
        btnSaveList = New RadButton With {.Text = "ذخیره", .Dock = DockStyle.Left, .Width = 70}
        btnReload = New RadButton With {.Text = "بازسازی", .Dock = DockStyle.Left, .Width = 70}
        btnEnd = New RadButton With {.Text = "پایا&ن", .Dock = DockStyle.Left, .Width = 70}
        RadDropDownButton1 = New RadDropDownButton With {.Text = "بیشتر", .Dock = DockStyle.Left, .Width = 80}
        btnGroupChange = New RadMenuButtonItem With {.Text = "تغییر گروهی"}
        RadDropDownButton1.Items.Add(btnGroupChange)
        txtSearch = New SearchBox With {.Dock = DockStyle.Fill}
        Dim pnlKeys As New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
        pnlKeys.Controls.AddRange(New Control() {txtSearch, RadDropDownButton1, btnReload, btnSaveList, btnPrint2, btnPrint, btnSearch, btnSelect, btnShowDoc, btnEnd})
        pnlDown.Controls.AddRange(New Control() {GroupBox5, GroupBox6, GroupBox2, GroupBox1, pnlKeys})

        Controls.AddRange(New Control() {pnlSelectionSum, pnlMain, pnlDown, pnlUp})
        pnlSelectionSum.BringToFront()
        RightToLeft = Windows.Forms.RightToLeft.Yes
        ClientSize = New Size(1000, 640)
        KeyPreview = True
        Name = "WarehouseShow"
        Text = "دفتر كالا"
    End Sub
End Class
