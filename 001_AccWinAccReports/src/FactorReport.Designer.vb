<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FactorReport
    Inherits AccWin.AccTools.BaseFormKryp

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtSearch = New DorraTia.SearchBox()
        Me.acPerson = New AccWin.AccTools.AccAccountFull()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.acOrder = New AccWin.AccTools.AccAccountFull()
        Me.lblAcc = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.grdMain = New AccWin.AccTools.azDataGridViw()
        Me.dgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcFormType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcOrderCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcPerson = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcPayType = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcValue2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcUnit2Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcNetPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcWareFee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcWareRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcWareRemTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcWareTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcProfit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcHaml = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcAvarezTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDiscontTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcPayableTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcUserNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDocNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDocDatePer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcOrderNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcOrderDocNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcOrderDocDatePer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsMain = New AccWinData.dsFactor()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSaveTTMS = New System.Windows.Forms.Button()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnModify = New System.Windows.Forms.Button()
        Me.lblTotalItem = New DorraTia.AccRialLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblSumValue = New DorraTia.AccRialLabel()
        Me.lblSumValue2 = New System.Windows.Forms.Label()
        Me.txtSumValue2 = New DorraTia.AccRialLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblMeanNetPrice = New DorraTia.AccRialLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSumTotal = New DorraTia.AccRialLabel()
        Me.cmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miModify = New System.Windows.Forms.ToolStripMenuItem()
        Me.miNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miPrintList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.miShowDoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowOrderDoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDown.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.cmMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlUp.Size = New System.Drawing.Size(953, 81)
        Me.pnlUp.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.acPerson)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.acOrder)
        Me.Panel1.Controls.Add(Me.lblAcc)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(947, 75)
        Me.Panel1.TabIndex = 1
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.Beige
        Me.txtSearch.Location = New System.Drawing.Point(2, 2)
        Me.txtSearch.MaxLength = 100
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(190, 33)
        Me.txtSearch.TabIndex = 30
        '
        'acPerson
        '
        Me.acPerson.AccTotal = Nothing
        Me.acPerson.AccType = 4
        Me.acPerson.AutohideButtons = False
        Me.acPerson.BackColor = System.Drawing.SystemColors.Control
        Me.acPerson.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acPerson.CodeType = AccWin.AccTools.AccTypes.CodeTypes.Normal
        Me.acPerson.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acPerson.ControlIDs = Nothing
        Me.acPerson.Detail1IDs = Nothing
        Me.acPerson.Detail2IDs = Nothing
        Me.acPerson.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.acPerson.Enabled = False
        Me.acPerson.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acPerson.Location = New System.Drawing.Point(0, 45)
        Me.acPerson.Name = "acPerson"
        Me.acPerson.ReadOnly = False
        Me.acPerson.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acPerson.RemaiderLabel = "مانده:"
        Me.acPerson.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acPerson.SelectedRow = Nothing
        Me.acPerson.SelectionLevel = 0
        Me.acPerson.SelectLeaf = False
        Me.acPerson.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acPerson.ShowList = True
        Me.acPerson.ShowRemainder = False
        Me.acPerson.ShowSellectType = False
        Me.acPerson.Size = New System.Drawing.Size(385, 26)
        Me.acPerson.TabIndex = 16
        Me.acPerson.TotalIDs = Nothing
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(385, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.Label4.Size = New System.Drawing.Size(73, 26)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "خریدار:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'acOrder
        '
        Me.acOrder.AccTotal = Nothing
        Me.acOrder.AccType = 4
        Me.acOrder.AutohideButtons = False
        Me.acOrder.BackColor = System.Drawing.SystemColors.Control
        Me.acOrder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acOrder.CodeType = AccWin.AccTools.AccTypes.CodeTypes.Normal
        Me.acOrder.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acOrder.ControlIDs = Nothing
        Me.acOrder.Detail1IDs = Nothing
        Me.acOrder.Detail2IDs = Nothing
        Me.acOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.acOrder.Enabled = False
        Me.acOrder.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acOrder.Location = New System.Drawing.Point(458, 45)
        Me.acOrder.Name = "acOrder"
        Me.acOrder.ReadOnly = False
        Me.acOrder.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acOrder.RemaiderLabel = "مانده:"
        Me.acOrder.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acOrder.SelectedRow = Nothing
        Me.acOrder.SelectionLevel = 0
        Me.acOrder.SelectLeaf = False
        Me.acOrder.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acOrder.ShowList = True
        Me.acOrder.ShowRemainder = False
        Me.acOrder.ShowSellectType = False
        Me.acOrder.Size = New System.Drawing.Size(450, 26)
        Me.acOrder.TabIndex = 14
        Me.acOrder.TotalIDs = Nothing
        '
        'lblAcc
        '
        Me.lblAcc.AutoSize = True
        Me.lblAcc.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblAcc.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblAcc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAcc.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAcc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAcc.Location = New System.Drawing.Point(908, 45)
        Me.lblAcc.Name = "lblAcc"
        Me.lblAcc.Size = New System.Drawing.Size(35, 26)
        Me.lblAcc.TabIndex = 13
        Me.lblAcc.Text = "کالا:"
        Me.lblAcc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(943, 45)
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "گزارش کلی فروش"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnExcel)
        Me.pnlMain.Controls.Add(Me.grdMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 81)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(953, 234)
        Me.pnlMain.TabIndex = 0
        '
        'btnExcel
        '
        Me.btnExcel.AutoSize = True
        Me.btnExcel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnExcel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnExcel.Image = My.Resources.Resources.MS_Excel
        Me.btnExcel.Location = New System.Drawing.Point(16, 0)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(22, 22)
        Me.btnExcel.TabIndex = 13
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AllowUserToOrderColumns = True
        Me.grdMain.AutoGenerateColumns = False
        Me.grdMain.AutoSaveSelected = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcSelected, Me.dgcFormType, Me.dgcID, Me.dgcDate, Me.dgcOrderCode, Me.dgcOrder, Me.dgcPerson, Me.dgcPayType, Me.dgcValue, Me.dgcUnit, Me.dgcValue2, Me.dgcUnit2Name, Me.dgcNetPrice, Me.dgcWareFee, Me.dgcWareRem, Me.dgcWareRemTotal, Me.dgcWareTotal, Me.dgcTotalPrice, Me.dgcProfit, Me.dgcHaml, Me.dgcAvarezTotal, Me.dgcDiscontTotal, Me.dgcPayableTotal, Me.dgcDescription, Me.AccRem, Me.dgcUserNumber, Me.dgcDocNum, Me.dgcDocDatePer, Me.dgcOrderNumber, Me.dgcOrderDocNumber, Me.dgcOrderDocDatePer})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataMember = "ViwAccFactorFactorDetail"
        Me.grdMain.DataSource = Me.dsMain
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.DoSaveSetting = True
        Me.grdMain.EnabledExport = True
        Me.grdMain.GenRowSelectedEvent = True
        Me.grdMain.HasIDField = False
        Me.grdMain.IDField = "ID"
        Me.grdMain.Location = New System.Drawing.Point(0, 0)
        Me.grdMain.MultiSelect = False
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = True
        Me.grdMain.RowHeadersVisible = False
        Me.grdMain.SelectionColor = System.Drawing.Color.Black
        Me.grdMain.SelectionColorField = ""
        Me.grdMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMain.ShowCellToolTips = False
        Me.grdMain.Size = New System.Drawing.Size(953, 234)
        Me.grdMain.TabIndex = 0
        Me.grdMain.VirtualMode = True
        '
        'dgcSelected
        '
        Me.dgcSelected.DataPropertyName = "Selected"
        Me.dgcSelected.HeaderText = ""
        Me.dgcSelected.Name = "dgcSelected"
        Me.dgcSelected.ReadOnly = True
        Me.dgcSelected.Width = 35
        '
        'dgcFormType
        '
        Me.dgcFormType.DataPropertyName = "FormType"
        Me.dgcFormType.HeaderText = "نوع فاکتور"
        Me.dgcFormType.Name = "dgcFormType"
        Me.dgcFormType.ReadOnly = True
        Me.dgcFormType.Visible = False
        '
        'dgcID
        '
        Me.dgcID.DataPropertyName = "Number"
        Me.dgcID.HeaderText = "شماره"
        Me.dgcID.Name = "dgcID"
        Me.dgcID.ReadOnly = True
        Me.dgcID.Width = 60
        '
        'dgcDate
        '
        Me.dgcDate.DataPropertyName = "DatePer"
        Me.dgcDate.HeaderText = "تاریخ"
        Me.dgcDate.Name = "dgcDate"
        Me.dgcDate.ReadOnly = True
        Me.dgcDate.Width = 80
        '
        'dgcOrderCode
        '
        Me.dgcOrderCode.DataPropertyName = "OrderCode"
        Me.dgcOrderCode.HeaderText = "کد کالا"
        Me.dgcOrderCode.Name = "dgcOrderCode"
        Me.dgcOrderCode.ReadOnly = True
        '
        'dgcOrder
        '
        Me.dgcOrder.DataPropertyName = "OrderName"
        Me.dgcOrder.HeaderText = "نام کالا"
        Me.dgcOrder.Name = "dgcOrder"
        Me.dgcOrder.ReadOnly = True
        Me.dgcOrder.Width = 110
        '
        'dgcPerson
        '
        Me.dgcPerson.DataPropertyName = "PersonName"
        Me.dgcPerson.HeaderText = "خریدار"
        Me.dgcPerson.Name = "dgcPerson"
        Me.dgcPerson.ReadOnly = True
        Me.dgcPerson.Width = 110
        '
        'dgcPayType
        '
        Me.dgcPayType.DataPropertyName = "PayType"
        Me.dgcPayType.HeaderText = "نقدی"
        Me.dgcPayType.Name = "dgcPayType"
        Me.dgcPayType.ReadOnly = True
        Me.dgcPayType.Width = 50
        '
        'dgcValue
        '
        Me.dgcValue.DataPropertyName = "Request"
        DataGridViewCellStyle2.Format = "#,#0.##;(#,#0.##)"
        Me.dgcValue.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgcValue.HeaderText = "تعداد/مقدار"
        Me.dgcValue.Name = "dgcValue"
        Me.dgcValue.ReadOnly = True
        Me.dgcValue.Width = 90
        '
        'dgcUnit
        '
        Me.dgcUnit.DataPropertyName = "UnitName"
        Me.dgcUnit.HeaderText = "واحد"
        Me.dgcUnit.Name = "dgcUnit"
        Me.dgcUnit.ReadOnly = True
        Me.dgcUnit.Width = 75
        '
        'dgcValue2
        '
        Me.dgcValue2.DataPropertyName = "Value2"
        Me.dgcValue2.HeaderText = "مقدار 2"
        Me.dgcValue2.Name = "dgcValue2"
        Me.dgcValue2.ReadOnly = True
        '
        'dgcUnit2Name
        '
        Me.dgcUnit2Name.DataPropertyName = "Unit2Name"
        Me.dgcUnit2Name.HeaderText = "واحد 2"
        Me.dgcUnit2Name.Name = "dgcUnit2Name"
        Me.dgcUnit2Name.ReadOnly = True
        '
        'dgcNetPrice
        '
        Me.dgcNetPrice.DataPropertyName = "NetPrice"
        DataGridViewCellStyle3.Format = "#,#;(#,#)"
        Me.dgcNetPrice.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcNetPrice.HeaderText = "فـی"
        Me.dgcNetPrice.Name = "dgcNetPrice"
        Me.dgcNetPrice.ReadOnly = True
        Me.dgcNetPrice.Width = 90
        '
        'dgcWareFee
        '
        Me.dgcWareFee.DataPropertyName = "WareFee"
        Me.dgcWareFee.HeaderText = "فی انبار"
        Me.dgcWareFee.Name = "dgcWareFee"
        Me.dgcWareFee.ReadOnly = True
        Me.dgcWareFee.Visible = False
        '
        'dgcWareRem
        '
        Me.dgcWareRem.DataPropertyName = "WareRem"
        Me.dgcWareRem.HeaderText = "مانده انبار"
        Me.dgcWareRem.Name = "dgcWareRem"
        Me.dgcWareRem.ReadOnly = True
        '
        'dgcWareRemTotal
        '
        Me.dgcWareRemTotal.DataPropertyName = "WareRemTotal"
        Me.dgcWareRemTotal.HeaderText = "مبلغ مانده"
        Me.dgcWareRemTotal.Name = "dgcWareRemTotal"
        Me.dgcWareRemTotal.ReadOnly = True
        '
        'dgcWareTotal
        '
        Me.dgcWareTotal.DataPropertyName = "WareTotal"
        Me.dgcWareTotal.HeaderText = "ارزش کل"
        Me.dgcWareTotal.Name = "dgcWareTotal"
        Me.dgcWareTotal.ReadOnly = True
        Me.dgcWareTotal.Visible = False
        '
        'dgcTotalPrice
        '
        Me.dgcTotalPrice.DataPropertyName = "TotalPrice"
        DataGridViewCellStyle4.Format = "#,#0.##;(#,#0.##)"
        Me.dgcTotalPrice.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgcTotalPrice.HeaderText = "مبلغ کل"
        Me.dgcTotalPrice.Name = "dgcTotalPrice"
        Me.dgcTotalPrice.ReadOnly = True
        Me.dgcTotalPrice.Width = 90
        '
        'dgcProfit
        '
        Me.dgcProfit.DataPropertyName = "Profit"
        Me.dgcProfit.HeaderText = "سود فروش"
        Me.dgcProfit.Name = "dgcProfit"
        Me.dgcProfit.ReadOnly = True
        Me.dgcProfit.Visible = False
        '
        'dgcHaml
        '
        Me.dgcHaml.DataPropertyName = "Haml"
        Me.dgcHaml.HeaderText = "هزینه حمل و اضافات"
        Me.dgcHaml.Name = "dgcHaml"
        Me.dgcHaml.ReadOnly = True
        '
        'dgcAvarezTotal
        '
        Me.dgcAvarezTotal.DataPropertyName = "AvarezRial"
        Me.dgcAvarezTotal.HeaderText = "عوارض و مالیات"
        Me.dgcAvarezTotal.Name = "dgcAvarezTotal"
        Me.dgcAvarezTotal.ReadOnly = True
        '
        'dgcDiscontTotal
        '
        Me.dgcDiscontTotal.DataPropertyName = "DiscontRial"
        Me.dgcDiscontTotal.HeaderText = "تخفیف و کسور"
        Me.dgcDiscontTotal.Name = "dgcDiscontTotal"
        Me.dgcDiscontTotal.ReadOnly = True
        '
        'dgcPayableTotal
        '
        Me.dgcPayableTotal.DataPropertyName = "PaiedPrice"
        Me.dgcPayableTotal.HeaderText = "قابل پرداخت"
        Me.dgcPayableTotal.Name = "dgcPayableTotal"
        Me.dgcPayableTotal.ReadOnly = True
        '
        'dgcDescription
        '
        Me.dgcDescription.DataPropertyName = "Description"
        Me.dgcDescription.HeaderText = "توضیحات"
        Me.dgcDescription.Name = "dgcDescription"
        Me.dgcDescription.ReadOnly = True
        Me.dgcDescription.Width = 1000
        '
        'AccRem
        '
        Me.AccRem.DataPropertyName = "AccRem"
        DataGridViewCellStyle5.Format = "#,#;(#,#)"
        Me.AccRem.DefaultCellStyle = DataGridViewCellStyle5
        Me.AccRem.HeaderText = "مانده حسابداری"
        Me.AccRem.Name = "AccRem"
        Me.AccRem.ReadOnly = True
        '
        'dgcUserNumber
        '
        Me.dgcUserNumber.DataPropertyName = "UserNumber"
        Me.dgcUserNumber.HeaderText = "شماره دستی"
        Me.dgcUserNumber.Name = "dgcUserNumber"
        Me.dgcUserNumber.ReadOnly = True
        '
        'dgcDocNum
        '
        Me.dgcDocNum.DataPropertyName = "DocNum"
        Me.dgcDocNum.HeaderText = "شماره سند حسابداری"
        Me.dgcDocNum.Name = "dgcDocNum"
        Me.dgcDocNum.ReadOnly = True
        '
        'dgcDocDatePer
        '
        Me.dgcDocDatePer.DataPropertyName = "DocDatePer"
        Me.dgcDocDatePer.HeaderText = "تاریخ سند حسابداری"
        Me.dgcDocDatePer.Name = "dgcDocDatePer"
        Me.dgcDocDatePer.ReadOnly = True
        '
        'dgcOrderNumber
        '
        Me.dgcOrderNumber.DataPropertyName = "OrderNumber"
        Me.dgcOrderNumber.HeaderText = "شماره سفارش"
        Me.dgcOrderNumber.Name = "dgcOrderNumber"
        Me.dgcOrderNumber.ReadOnly = True
        Me.dgcOrderNumber.Visible = False
        '
        'dgcOrderDocNumber
        '
        Me.dgcOrderDocNumber.DataPropertyName = "OrderDocNumber"
        Me.dgcOrderDocNumber.HeaderText = "شماره سند سفارش"
        Me.dgcOrderDocNumber.Name = "dgcOrderDocNumber"
        Me.dgcOrderDocNumber.ReadOnly = True
        Me.dgcOrderDocNumber.Visible = False
        '
        'dgcOrderDocDatePer
        '
        Me.dgcOrderDocDatePer.DataPropertyName = "OrderDocDatePer"
        Me.dgcOrderDocDatePer.HeaderText = "تاریخ سند سفارش"
        Me.dgcOrderDocDatePer.Name = "dgcOrderDocDatePer"
        Me.dgcOrderDocDatePer.ReadOnly = True
        Me.dgcOrderDocDatePer.Visible = False
        '
        'dsMain
        '
        Me.dsMain.DataSetName = "dsFactor"
        Me.dsMain.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlDown
        '
        Me.pnlDown.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlDown.Controls.Add(Me.Panel2)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 315)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlDown.Size = New System.Drawing.Size(953, 75)
        Me.pnlDown.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.btnSaveTTMS)
        Me.Panel2.Controls.Add(Me.btnEnd)
        Me.Panel2.Controls.Add(Me.btnPrint)
        Me.Panel2.Controls.Add(Me.btnModify)
        Me.Panel2.Controls.Add(Me.lblTotalItem)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10, 2, 2, 2)
        Me.Panel2.Size = New System.Drawing.Size(947, 69)
        Me.Panel2.TabIndex = 19
        '
        'btnSaveTTMS
        '
        Me.btnSaveTTMS.AutoSize = True
        Me.btnSaveTTMS.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSaveTTMS.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveTTMS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveTTMS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSaveTTMS.Location = New System.Drawing.Point(303, 33)
        Me.btnSaveTTMS.Name = "btnSaveTTMS"
        Me.btnSaveTTMS.Size = New System.Drawing.Size(195, 30)
        Me.btnSaveTTMS.TabIndex = 21
        Me.btnSaveTTMS.Text = "ذخیره در فایل گزارش فصلی"
        Me.btnSaveTTMS.Visible = False
        '
        'btnEnd
        '
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEnd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(10, 33)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(64, 30)
        Me.btnEnd.TabIndex = 18
        Me.btnEnd.Text = "پایا&ن"
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = True
        Me.btnPrint.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(498, 33)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(130, 30)
        Me.btnPrint.TabIndex = 11
        Me.btnPrint.Text = "F11 - چاپ گزارش"
        '
        'btnModify
        '
        Me.btnModify.AutoSize = True
        Me.btnModify.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnModify.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnModify.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnModify.Location = New System.Drawing.Point(628, 33)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(138, 30)
        Me.btnModify.TabIndex = 13
        Me.btnModify.Text = "Enter - نمایش فرم"
        '
        'lblTotalItem
        '
        Me.lblTotalItem.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblTotalItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTotalItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotalItem.ForeColor = System.Drawing.Color.Yellow
        Me.lblTotalItem.Format = "#,#0.##;(#,#0.##)"
        Me.lblTotalItem.Location = New System.Drawing.Point(766, 33)
        Me.lblTotalItem.Name = "lblTotalItem"
        Me.lblTotalItem.ReadOnly = True
        Me.lblTotalItem.Size = New System.Drawing.Size(124, 22)
        Me.lblTotalItem.TabIndex = 16
        Me.lblTotalItem.Text = "0"
        Me.lblTotalItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(890, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 30)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "تعداد:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.lblSumValue)
        Me.Panel3.Controls.Add(Me.lblSumValue2)
        Me.Panel3.Controls.Add(Me.txtSumValue2)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.lblMeanNetPrice)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.lblSumTotal)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(10, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(931, 31)
        Me.Panel3.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(844, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 26)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "جمع مقدار:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSumValue
        '
        Me.lblSumValue.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblSumValue.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSumValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSumValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSumValue.ForeColor = System.Drawing.Color.White
        Me.lblSumValue.Format = "#,#0.##;(#,#0.##)"
        Me.lblSumValue.Location = New System.Drawing.Point(703, 0)
        Me.lblSumValue.Name = "lblSumValue"
        Me.lblSumValue.ReadOnly = True
        Me.lblSumValue.Size = New System.Drawing.Size(141, 22)
        Me.lblSumValue.TabIndex = 22
        Me.lblSumValue.Text = "0"
        Me.lblSumValue.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSumValue2
        '
        Me.lblSumValue2.AutoSize = True
        Me.lblSumValue2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblSumValue2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSumValue2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSumValue2.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSumValue2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSumValue2.Location = New System.Drawing.Point(618, 0)
        Me.lblSumValue2.Name = "lblSumValue2"
        Me.lblSumValue2.Size = New System.Drawing.Size(85, 26)
        Me.lblSumValue2.TabIndex = 23
        Me.lblSumValue2.Text = "جمع مقدار 2:"
        Me.lblSumValue2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSumValue2
        '
        Me.txtSumValue2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.txtSumValue2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSumValue2.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtSumValue2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSumValue2.ForeColor = System.Drawing.Color.White
        Me.txtSumValue2.Format = "#,#0.##;(#,#0.##)"
        Me.txtSumValue2.Location = New System.Drawing.Point(477, 0)
        Me.txtSumValue2.Name = "txtSumValue2"
        Me.txtSumValue2.ReadOnly = True
        Me.txtSumValue2.Size = New System.Drawing.Size(141, 22)
        Me.txtSumValue2.TabIndex = 24
        Me.txtSumValue2.Text = "0"
        Me.txtSumValue2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(398, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 26)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "میانگین فی:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMeanNetPrice
        '
        Me.lblMeanNetPrice.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblMeanNetPrice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMeanNetPrice.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMeanNetPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMeanNetPrice.ForeColor = System.Drawing.Color.White
        Me.lblMeanNetPrice.Format = "#,#0.##;(#,#0.##)"
        Me.lblMeanNetPrice.Location = New System.Drawing.Point(258, 0)
        Me.lblMeanNetPrice.Name = "lblMeanNetPrice"
        Me.lblMeanNetPrice.ReadOnly = True
        Me.lblMeanNetPrice.Size = New System.Drawing.Size(140, 22)
        Me.lblMeanNetPrice.TabIndex = 20
        Me.lblMeanNetPrice.Text = "0"
        Me.lblMeanNetPrice.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(168, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 26)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "جمع مبلغ کل:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSumTotal
        '
        Me.lblSumTotal.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblSumTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSumTotal.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSumTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSumTotal.ForeColor = System.Drawing.Color.White
        Me.lblSumTotal.Format = "#,#0.##;(#,#0.##)"
        Me.lblSumTotal.Location = New System.Drawing.Point(0, 0)
        Me.lblSumTotal.Name = "lblSumTotal"
        Me.lblSumTotal.ReadOnly = True
        Me.lblSumTotal.Size = New System.Drawing.Size(168, 22)
        Me.lblSumTotal.TabIndex = 18
        Me.lblSumTotal.Text = "0"
        Me.lblSumTotal.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmMain
        '
        Me.cmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miModify, Me.miNew, Me.ToolStripSeparator1, Me.miPrintList, Me.ToolStripSeparator3, Me.miShowDoc, Me.miShowOrderDoc, Me.ToolStripSeparator2, Me.miEnd})
        Me.cmMain.Name = "cmMain"
        Me.cmMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmMain.Size = New System.Drawing.Size(333, 154)
        '
        'miModify
        '
        Me.miModify.Name = "miModify"
        Me.miModify.ShortcutKeyDisplayString = "Enter"
        Me.miModify.Size = New System.Drawing.Size(332, 22)
        Me.miModify.Text = "اصلاح"
        '
        'miNew
        '
        Me.miNew.Name = "miNew"
        Me.miNew.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.miNew.Size = New System.Drawing.Size(332, 22)
        Me.miNew.Text = "جدید"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(329, 6)
        '
        'miPrintList
        '
        Me.miPrintList.Name = "miPrintList"
        Me.miPrintList.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.miPrintList.Size = New System.Drawing.Size(332, 22)
        Me.miPrintList.Text = "چاپ لیست"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(329, 6)
        '
        'miShowDoc
        '
        Me.miShowDoc.Checked = True
        Me.miShowDoc.CheckOnClick = True
        Me.miShowDoc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miShowDoc.Name = "miShowDoc"
        Me.miShowDoc.Size = New System.Drawing.Size(332, 22)
        Me.miShowDoc.Text = "نمایش مشخصات سند حسابداری"
        '
        'miShowOrderDoc
        '
        Me.miShowOrderDoc.CheckOnClick = True
        Me.miShowOrderDoc.Name = "miShowOrderDoc"
        Me.miShowOrderDoc.Size = New System.Drawing.Size(332, 22)
        Me.miShowOrderDoc.Text = "نمایش مشخصات سند حسابداری سفارش متناظر"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(329, 6)
        '
        'miEnd
        '
        Me.miEnd.Name = "miEnd"
        Me.miEnd.ShortcutKeyDisplayString = "Esc"
        Me.miEnd.Size = New System.Drawing.Size(332, 22)
        Me.miEnd.Text = "پایا&ن"
        '
        'FactorReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(953, 390)
        Me.ContextMenuStrip = Me.cmMain
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlUp)
        Me.Controls.Add(Me.pnlDown)
        Me.MinimumSize = New System.Drawing.Size(700, 300)
        Me.Name = "FactorReport"
        Me.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All
        Me.StateCommon.Border.Rounding = 0
        Me.StateCommon.Border.Width = 0
        Me.Text = "گزارش فروش"
        Me.UseStandardNavigation = True
        Me.pnlUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDown.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.cmMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dsMain As AccWinData.dsFactor
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblTotalItem As DorraTia.AccRialLabel
    Friend WithEvents grdMain As AccWin.AccTools.azDataGridViw
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miModify As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miEnd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miPrintList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblAcc As System.Windows.Forms.Label
    Friend WithEvents acOrder As AccWin.AccTools.AccAccountFull
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSumTotal As DorraTia.AccRialLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSumValue As DorraTia.AccRialLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents acPerson As AccWin.AccTools.AccAccountFull
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents txtSearch As DorraTia.SearchBox
    Friend WithEvents btnSaveTTMS As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miShowDoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miShowOrderDoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblSumValue2 As Label
    Friend WithEvents txtSumValue2 As DorraTia.AccRialLabel
    Friend WithEvents dgcSelected As DataGridViewCheckBoxColumn
    Friend WithEvents dgcFormType As DataGridViewTextBoxColumn
    Friend WithEvents dgcID As DataGridViewTextBoxColumn
    Friend WithEvents dgcDate As DataGridViewTextBoxColumn
    Friend WithEvents dgcOrderCode As DataGridViewTextBoxColumn
    Friend WithEvents dgcOrder As DataGridViewTextBoxColumn
    Friend WithEvents dgcPerson As DataGridViewTextBoxColumn
    Friend WithEvents dgcPayType As DataGridViewCheckBoxColumn
    Friend WithEvents dgcValue As DataGridViewTextBoxColumn
    Friend WithEvents dgcUnit As DataGridViewTextBoxColumn
    Friend WithEvents dgcValue2 As DataGridViewTextBoxColumn
    Friend WithEvents dgcUnit2Name As DataGridViewTextBoxColumn
    Friend WithEvents dgcNetPrice As DataGridViewTextBoxColumn
    Friend WithEvents dgcWareFee As DataGridViewTextBoxColumn
    Friend WithEvents dgcWareRem As DataGridViewTextBoxColumn
    Friend WithEvents dgcWareRemTotal As DataGridViewTextBoxColumn
    Friend WithEvents dgcWareTotal As DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalPrice As DataGridViewTextBoxColumn
    Friend WithEvents dgcProfit As DataGridViewTextBoxColumn
    Friend WithEvents dgcHaml As DataGridViewTextBoxColumn
    Friend WithEvents dgcAvarezTotal As DataGridViewTextBoxColumn
    Friend WithEvents dgcDiscontTotal As DataGridViewTextBoxColumn
    Friend WithEvents dgcPayableTotal As DataGridViewTextBoxColumn
    Friend WithEvents dgcDescription As DataGridViewTextBoxColumn
    Friend WithEvents AccRem As DataGridViewTextBoxColumn
    Friend WithEvents dgcUserNumber As DataGridViewTextBoxColumn
    Friend WithEvents dgcDocNum As DataGridViewTextBoxColumn
    Friend WithEvents dgcDocDatePer As DataGridViewTextBoxColumn
    Friend WithEvents dgcOrderNumber As DataGridViewTextBoxColumn
    Friend WithEvents dgcOrderDocNumber As DataGridViewTextBoxColumn
    Friend WithEvents dgcOrderDocDatePer As DataGridViewTextBoxColumn
    Friend WithEvents lblMeanNetPrice As DorraTia.AccRialLabel
End Class
