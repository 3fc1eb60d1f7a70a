Partial Class BalanceShow
    Inherits AccWin.AccTools.BaseFormRad

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("نوع خرید/فروش", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("گزینه‌های دیگر", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("همه")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("نقدی")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("مدت دار(چند ماهه)")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("مدت دار(چند روزه)")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("واریزی")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("وزن پول")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("نامشخص")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("«حواله»")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("تحویلی")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("بار رسید")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("عرف")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("هیچکدام")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("سفارش‌های بدون بار")
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtSearch = New DorraTia.UcSearchBox()
        Me.lblShift = New System.Windows.Forms.Label()
        Me.btnReload = New Telerik.WinControls.UI.RadButton()
        Me.lblAccCode = New System.Windows.Forms.Label()
        Me.lblAccCodeLabel = New System.Windows.Forms.Label()
        Me.lblAccType = New System.Windows.Forms.Label()
        Me.lblAccTitle = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.lblFromValue = New System.Windows.Forms.Label()
        Me.lblToValue = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.lblCoName = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.grdMainNoAutoSize = New AccWin.AccTools.azDataGridViw()
        Me.DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcFirstDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcFirstCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRemDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRemCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsMain = New AccWinData.dsReports()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.RadDropDownButton2 = New Telerik.WinControls.UI.RadDropDownButton()
        Me.btnSelectAll = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnUnselectAll2 = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnSelectRev = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnSaveSelect = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnLoadSelect = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnClearSelect = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnPrintContinues = New Telerik.WinControls.UI.RadButton()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnGoods = New Telerik.WinControls.UI.RadButton()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.btnSelect = New Telerik.WinControls.UI.RadButton()
        Me.btnProject = New Telerik.WinControls.UI.RadButton()
        Me.btnCostCenter = New Telerik.WinControls.UI.RadButton()
        Me.btnEnd = New Telerik.WinControls.UI.RadButton()
        Me.btnShowLedger = New Telerik.WinControls.UI.RadButton()
        Me.btnShowDoc = New Telerik.WinControls.UI.RadButton()
        Me.lblComputing = New System.Windows.Forms.Label()
        Me.btnShowSellfactor = New Telerik.WinControls.UI.RadButton()
        Me.lblShowSellfactorFlags = New System.Windows.Forms.Label()
        Me.cbShowSellfactor = New Telerik.WinControls.UI.RadCheckBox()
        Me.txtDescrition = New System.Windows.Forms.RichTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lblDebitRem = New DorraTia.AccRialLabel()
        Me.lblDebitSum = New DorraTia.AccRialLabel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblCreditRem = New DorraTia.AccRialLabel()
        Me.lblCreditSum = New DorraTia.AccRialLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblCreditRemSum = New DorraTia.AccRialLabel()
        Me.GroupBox = New System.Windows.Forms.GroupBox()
        Me.lblDebitRemSum = New DorraTia.AccRialLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblItem = New System.Windows.Forms.Label()
        Me.pnlSelectionSum = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblSelDebitRem = New DorraTia.AccRialLabel()
        Me.lblSelDebitSum = New DorraTia.AccRialLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblSelCreditRem = New DorraTia.AccRialLabel()
        Me.lblSelCreditSum = New DorraTia.AccRialLabel()
        Me.Label5 = New Telerik.WinControls.UI.RadLabel()
        Me.btnUnselectAll = New Telerik.WinControls.UI.RadButton()
        Me.btnCloseSum = New Telerik.WinControls.UI.RadButton()
        Me.btnShowSelected = New Telerik.WinControls.UI.RadButton()
        Me.daBalanceReport = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection()
        Me.cmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miShowDoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowLedger = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowCostCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGoods = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowFull = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSaveExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSaveList = New Telerik.WinControls.UI.RadButton()
        Me.daBalanceReportInitial = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlCommandInitial = New System.Data.SqlClient.SqlCommand()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtSearch2 = New DorraTia.UcSearchBox()
        Me.btnReload2 = New Telerik.WinControls.UI.RadButton()
        Me.lvShowSellfactor = New System.Windows.Forms.ListView()
        Me.pnlUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.btnReload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.grdMainNoAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDown.SuspendLayout()
        Me.Panel.SuspendLayout()
        Me.pnlKeys.SuspendLayout()
        CType(Me.RadDropDownButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintContinues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGoods, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCostCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowSellfactor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbShowSellfactor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox.SuspendLayout()
        Me.pnlSelectionSum.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Label5.SuspendLayout()
        CType(Me.btnUnselectAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCloseSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmMain.SuspendLayout()
        CType(Me.btnSaveList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.btnReload2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlUp
        '
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlUp.Size = New System.Drawing.Size(1033, 112)
        Me.pnlUp.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.lblShift)
        Me.Panel1.Controls.Add(Me.btnReload)
        Me.Panel1.Controls.Add(Me.lblAccCode)
        Me.Panel1.Controls.Add(Me.lblAccCodeLabel)
        Me.Panel1.Controls.Add(Me.lblAccType)
        Me.Panel1.Controls.Add(Me.lblAccTitle)
        Me.Panel1.Controls.Add(Me.lblFrom)
        Me.Panel1.Controls.Add(Me.lblFromValue)
        Me.Panel1.Controls.Add(Me.lblToValue)
        Me.Panel1.Controls.Add(Me.lblTo)
        Me.Panel1.Controls.Add(Me.lblCoName)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1023, 102)
        Me.Panel1.TabIndex = 1
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.Beige
        Me.txtSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(3, 3)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.OnSorted = False
        Me.txtSearch.Padding = New System.Windows.Forms.Padding(1)
        Me.txtSearch.Size = New System.Drawing.Size(210, 28)
        Me.txtSearch.TabIndex = 25
        '
        'lblShift
        '
        Me.lblShift.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShift.BackColor = System.Drawing.SystemColors.Info
        Me.lblShift.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblShift.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblShift.Location = New System.Drawing.Point(608, 1)
        Me.lblShift.Name = "lblShift"
        Me.lblShift.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblShift.Size = New System.Drawing.Size(318, 27)
        Me.lblShift.TabIndex = 24
        Me.lblShift.Text = "برای مرتب کردن روی چند ستون، Shift را نگه دارید."
        Me.lblShift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblShift.Visible = False
        '
        'btnReload
        '
        Me.btnReload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReload.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReload.Image = My.Resources.Resources.action_refresh_blue
        Me.btnReload.Location = New System.Drawing.Point(928, 2)
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.btnReload.Size = New System.Drawing.Size(87, 24)
        Me.btnReload.TabIndex = 21
        Me.btnReload.Text = "بازسازی"
        Me.btnReload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblAccCode
        '
        Me.lblAccCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAccCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAccCode.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAccCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccCode.Location = New System.Drawing.Point(679, 40)
        Me.lblAccCode.Name = "lblAccCode"
        Me.lblAccCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAccCode.Size = New System.Drawing.Size(223, 27)
        Me.lblAccCode.TabIndex = 4
        Me.lblAccCode.Text = "کد حساب"
        Me.lblAccCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAccCodeLabel
        '
        Me.lblAccCodeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAccCodeLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAccCodeLabel.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAccCodeLabel.ForeColor = System.Drawing.SystemColors.Window
        Me.lblAccCodeLabel.Location = New System.Drawing.Point(908, 40)
        Me.lblAccCodeLabel.Name = "lblAccCodeLabel"
        Me.lblAccCodeLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAccCodeLabel.Size = New System.Drawing.Size(99, 27)
        Me.lblAccCodeLabel.TabIndex = 3
        Me.lblAccCodeLabel.Text = "كــد حساب:"
        Me.lblAccCodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAccType
        '
        Me.lblAccType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAccType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAccType.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAccType.ForeColor = System.Drawing.SystemColors.Window
        Me.lblAccType.Location = New System.Drawing.Point(908, 67)
        Me.lblAccType.Name = "lblAccType"
        Me.lblAccType.Size = New System.Drawing.Size(117, 27)
        Me.lblAccType.TabIndex = 1
        Me.lblAccType.Text = "حساب تفصیلی:"
        Me.lblAccType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAccTitle
        '
        Me.lblAccTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAccTitle.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAccTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccTitle.Location = New System.Drawing.Point(221, 67)
        Me.lblAccTitle.Name = "lblAccTitle"
        Me.lblAccTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAccTitle.Size = New System.Drawing.Size(686, 27)
        Me.lblAccTitle.TabIndex = 0
        Me.lblAccTitle.Text = "حساب..."
        Me.lblAccTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFrom
        '
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFrom.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFrom.ForeColor = System.Drawing.SystemColors.Window
        Me.lblFrom.Location = New System.Drawing.Point(97, 40)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFrom.Size = New System.Drawing.Size(68, 27)
        Me.lblFrom.TabIndex = 19
        Me.lblFrom.Text = "از تاریخ: "
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFromValue
        '
        Me.lblFromValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFromValue.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFromValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFromValue.Location = New System.Drawing.Point(2, 40)
        Me.lblFromValue.Name = "lblFromValue"
        Me.lblFromValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFromValue.Size = New System.Drawing.Size(100, 27)
        Me.lblFromValue.TabIndex = 15
        Me.lblFromValue.Text = "84/1/2"
        Me.lblFromValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblToValue
        '
        Me.lblToValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblToValue.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblToValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblToValue.Location = New System.Drawing.Point(2, 67)
        Me.lblToValue.Name = "lblToValue"
        Me.lblToValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblToValue.Size = New System.Drawing.Size(100, 27)
        Me.lblToValue.TabIndex = 18
        Me.lblToValue.Text = "84/1/2"
        Me.lblToValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTo
        '
        Me.lblTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTo.ForeColor = System.Drawing.SystemColors.Window
        Me.lblTo.Location = New System.Drawing.Point(97, 67)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(68, 27)
        Me.lblTo.TabIndex = 17
        Me.lblTo.Text = "تا تاریخ: "
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCoName
        '
        Me.lblCoName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCoName.Font = New System.Drawing.Font("B Nazanin", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCoName.ForeColor = System.Drawing.Color.Yellow
        Me.lblCoName.Location = New System.Drawing.Point(0, 35)
        Me.lblCoName.Name = "lblCoName"
        Me.lblCoName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCoName.Size = New System.Drawing.Size(1019, 35)
        Me.lblCoName.TabIndex = 13
        Me.lblCoName.Text = "شركت ....."
        Me.lblCoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1019, 35)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "تـــراز دفتـــر كـــــــــل"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.grdMainNoAutoSize)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 224)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1033, 61)
        Me.pnlMain.TabIndex = 0
        '
        'grdMainNoAutoSize
        '
        Me.grdMainNoAutoSize.AllowUserToAddRows = False
        Me.grdMainNoAutoSize.AllowUserToDeleteRows = False
        Me.grdMainNoAutoSize.AllowUserToOrderColumns = True
        Me.grdMainNoAutoSize.AutoGenerateColumns = False
        Me.grdMainNoAutoSize.AutoSaveSelected = False
        Me.grdMainNoAutoSize.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMainNoAutoSize.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMainNoAutoSize.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.grdMainNoAutoSize.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMainNoAutoSize.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn, Me.dgcSelected, Me.dgcCode, Me.dgcTitle, Me.dgcFirstDebit, Me.dgcFirstCredit, Me.dgcDebit, Me.dgcCredit, Me.dgcRemDebit, Me.dgcRemCredit})
        Me.grdMainNoAutoSize.CurrentRowIndex = -1
        Me.grdMainNoAutoSize.DataMember = "AccBalanceReport"
        Me.grdMainNoAutoSize.DataSource = Me.dsMain
        Me.grdMainNoAutoSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMainNoAutoSize.DoSaveSetting = True
        Me.grdMainNoAutoSize.EnabledExport = True
        Me.grdMainNoAutoSize.GenRowSelectedEvent = True
        Me.grdMainNoAutoSize.HasIDField = False
        Me.grdMainNoAutoSize.IDField = "AccCode"
        Me.grdMainNoAutoSize.Location = New System.Drawing.Point(0, 0)
        Me.grdMainNoAutoSize.MultiSelect = False
        Me.grdMainNoAutoSize.Name = "grdMainNoAutoSize"
        Me.grdMainNoAutoSize.ReadOnly = True
        Me.grdMainNoAutoSize.RowHeadersVisible = False
        Me.grdMainNoAutoSize.SelectionColor = System.Drawing.Color.Black
        Me.grdMainNoAutoSize.SelectionColorField = ""
        Me.grdMainNoAutoSize.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMainNoAutoSize.ShowCellToolTips = False
        Me.grdMainNoAutoSize.Size = New System.Drawing.Size(1033, 61)
        Me.grdMainNoAutoSize.TabIndex = 0
        Me.grdMainNoAutoSize.VirtualMode = True
        '
        'DataGridViewTextBoxColumn
        '
        Me.DataGridViewTextBoxColumn.DataPropertyName = "AccID"
        Me.DataGridViewTextBoxColumn.Frozen = True
        Me.DataGridViewTextBoxColumn.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn.Name = "DataGridViewTextBoxColumn"
        Me.DataGridViewTextBoxColumn.ReadOnly = True
        Me.DataGridViewTextBoxColumn.Visible = False
        Me.DataGridViewTextBoxColumn.Width = 5
        '
        'dgcSelected
        '
        Me.dgcSelected.DataPropertyName = "Selected"
        Me.dgcSelected.Frozen = True
        Me.dgcSelected.HeaderText = ""
        Me.dgcSelected.Name = "dgcSelected"
        Me.dgcSelected.ReadOnly = True
        Me.dgcSelected.Width = 30
        '
        'dgcCode
        '
        Me.dgcCode.DataPropertyName = "AccCode"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcCode.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgcCode.Frozen = True
        Me.dgcCode.HeaderText = "كد حساب"
        Me.dgcCode.Name = "dgcCode"
        Me.dgcCode.ReadOnly = True
        Me.dgcCode.Width = 101
        '
        'dgcTitle
        '
        Me.dgcTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgcTitle.DataPropertyName = "Title"
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcTitle.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgcTitle.HeaderText = "نــــام حســـــاب"
        Me.dgcTitle.MinimumWidth = 150
        Me.dgcTitle.Name = "dgcTitle"
        Me.dgcTitle.ReadOnly = True
        Me.dgcTitle.Width = 350
        '
        'dgcFirstDebit
        '
        Me.dgcFirstDebit.DataPropertyName = "FirstDebit"
        DataGridViewCellStyle20.Format = "#,#;(#,#)"
        DataGridViewCellStyle20.NullValue = "--"
        Me.dgcFirstDebit.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgcFirstDebit.HeaderText = "بدهكار اول دوره"
        Me.dgcFirstDebit.Name = "dgcFirstDebit"
        Me.dgcFirstDebit.ReadOnly = True
        Me.dgcFirstDebit.Width = 150
        '
        'dgcFirstCredit
        '
        Me.dgcFirstCredit.DataPropertyName = "FirstCredit"
        DataGridViewCellStyle21.Format = "#,#;(#,#)"
        DataGridViewCellStyle21.NullValue = "--"
        Me.dgcFirstCredit.DefaultCellStyle = DataGridViewCellStyle21
        Me.dgcFirstCredit.HeaderText = "بستانكار اول دوره"
        Me.dgcFirstCredit.Name = "dgcFirstCredit"
        Me.dgcFirstCredit.ReadOnly = True
        Me.dgcFirstCredit.Width = 150
        '
        'dgcDebit
        '
        Me.dgcDebit.DataPropertyName = "Debit"
        DataGridViewCellStyle22.Format = "#,#;(#,#)"
        DataGridViewCellStyle22.NullValue = "--"
        Me.dgcDebit.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgcDebit.HeaderText = "بدهكــار"
        Me.dgcDebit.Name = "dgcDebit"
        Me.dgcDebit.ReadOnly = True
        Me.dgcDebit.Width = 150
        '
        'dgcCredit
        '
        Me.dgcCredit.DataPropertyName = "Credit"
        DataGridViewCellStyle23.Format = "#,#;(#,#)"
        DataGridViewCellStyle23.NullValue = "--"
        Me.dgcCredit.DefaultCellStyle = DataGridViewCellStyle23
        Me.dgcCredit.HeaderText = "بستانكــار"
        Me.dgcCredit.Name = "dgcCredit"
        Me.dgcCredit.ReadOnly = True
        Me.dgcCredit.Width = 150
        '
        'dgcRemDebit
        '
        Me.dgcRemDebit.DataPropertyName = "RemDebit"
        DataGridViewCellStyle24.Format = "#,#;(#,#)"
        DataGridViewCellStyle24.NullValue = "--"
        Me.dgcRemDebit.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgcRemDebit.HeaderText = "مانده بدهكار"
        Me.dgcRemDebit.Name = "dgcRemDebit"
        Me.dgcRemDebit.ReadOnly = True
        Me.dgcRemDebit.Width = 150
        '
        'dgcRemCredit
        '
        Me.dgcRemCredit.DataPropertyName = "RemCredit"
        DataGridViewCellStyle25.Format = "#,#;(#,#)"
        DataGridViewCellStyle25.NullValue = "--"
        Me.dgcRemCredit.DefaultCellStyle = DataGridViewCellStyle25
        Me.dgcRemCredit.HeaderText = "مانده بستانكار"
        Me.dgcRemCredit.Name = "dgcRemCredit"
        Me.dgcRemCredit.ReadOnly = True
        Me.dgcRemCredit.Width = 150
        '
        'dsMain
        '
        Me.dsMain.DataSetName = "dsReports"
        Me.dsMain.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlDown
        '
        Me.pnlDown.Controls.Add(Me.Panel)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 289)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlDown.Size = New System.Drawing.Size(1033, 153)
        Me.pnlDown.TabIndex = 0
        '
        'Panel
        '
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.pnlKeys)
        Me.Panel.Controls.Add(Me.lblComputing)
        Me.Panel.Controls.Add(Me.btnShowSellfactor)
        Me.Panel.Controls.Add(Me.lblShowSellfactorFlags)
        Me.Panel.Controls.Add(Me.cbShowSellfactor)
        Me.Panel.Controls.Add(Me.txtDescrition)
        Me.Panel.Controls.Add(Me.Label14)
        Me.Panel.Controls.Add(Me.GroupBox6)
        Me.Panel.Controls.Add(Me.Label9)
        Me.Panel.Controls.Add(Me.GroupBox5)
        Me.Panel.Controls.Add(Me.GroupBox1)
        Me.Panel.Controls.Add(Me.GroupBox)
        Me.Panel.Controls.Add(Me.Label8)
        Me.Panel.Controls.Add(Me.Label10)
        Me.Panel.Controls.Add(Me.lblItem)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Location = New System.Drawing.Point(5, 5)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(1023, 143)
        Me.Panel.TabIndex = 19
        '
        'pnlKeys
        '
        Me.pnlKeys.Controls.Add(Me.RadDropDownButton2)
        Me.pnlKeys.Controls.Add(Me.btnPrintContinues)
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnGoods)
        Me.pnlKeys.Controls.Add(Me.btnSearch)
        Me.pnlKeys.Controls.Add(Me.btnSelect)
        Me.pnlKeys.Controls.Add(Me.btnProject)
        Me.pnlKeys.Controls.Add(Me.btnCostCenter)
        Me.pnlKeys.Controls.Add(Me.btnEnd)
        Me.pnlKeys.Controls.Add(Me.btnShowLedger)
        Me.pnlKeys.Controls.Add(Me.btnShowDoc)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(0, 106)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.pnlKeys.Size = New System.Drawing.Size(1019, 33)
        Me.pnlKeys.TabIndex = 41
        '
        'RadDropDownButton2
        '
        Me.RadDropDownButton2.AutoSize = True
        Me.RadDropDownButton2.Dock = System.Windows.Forms.DockStyle.Right
        Me.RadDropDownButton2.DropDownDirection = Telerik.WinControls.UI.RadDirection.Up
        Me.RadDropDownButton2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RadDropDownButton2.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btnSelectAll, Me.btnUnselectAll2, Me.btnSelectRev, Me.btnSaveSelect, Me.btnLoadSelect, Me.btnClearSelect})
        Me.RadDropDownButton2.Location = New System.Drawing.Point(-106, 3)
        Me.RadDropDownButton2.Name = "RadDropDownButton2"
        Me.RadDropDownButton2.Padding = New System.Windows.Forms.Padding(10, 4, 10, 4)
        Me.RadDropDownButton2.Size = New System.Drawing.Size(136, 27)
        Me.RadDropDownButton2.SvgImageXml = Nothing
        Me.RadDropDownButton2.TabIndex = 40
        Me.RadDropDownButton2.Text = "انتخاب‌ها (محلی)"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.AutoSize = True
        Me.btnSelectAll.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSelectAll.Text = "انتخاب همه"
        Me.btnSelectAll.UseCompatibleTextRendering = False
        '
        'btnUnselectAll2
        '
        Me.btnUnselectAll2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnUnselectAll2.Name = "btnUnselectAll2"
        Me.btnUnselectAll2.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnUnselectAll2.Text = "عدم انتخاب همه"
        Me.btnUnselectAll2.UseCompatibleTextRendering = False
        '
        'btnSelectRev
        '
        Me.btnSelectRev.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnSelectRev.Name = "btnSelectRev"
        Me.btnSelectRev.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSelectRev.Text = "انتخاب معکوس"
        Me.btnSelectRev.UseCompatibleTextRendering = False
        '
        'btnSaveSelect
        '
        Me.btnSaveSelect.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnSaveSelect.Name = "btnSaveSelect"
        Me.btnSaveSelect.Text = "ذخیره وضعیت انتخاب شده‌ها"
        Me.btnSaveSelect.UseCompatibleTextRendering = False
        '
        'btnLoadSelect
        '
        Me.btnLoadSelect.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnLoadSelect.Name = "btnLoadSelect"
        Me.btnLoadSelect.Text = "بازخوانی وضعیت انتخاب شده‌ها"
        Me.btnLoadSelect.UseCompatibleTextRendering = False
        '
        'btnClearSelect
        '
        Me.btnClearSelect.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnClearSelect.Name = "btnClearSelect"
        Me.btnClearSelect.Text = "حذف انتخاب‌های ذخیره شده"
        Me.btnClearSelect.UseCompatibleTextRendering = False
        '
        'btnPrintContinues
        '
        Me.btnPrintContinues.AutoSize = True
        Me.btnPrintContinues.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintContinues.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintContinues.Location = New System.Drawing.Point(30, 3)
        Me.btnPrintContinues.Name = "btnPrintContinues"
        Me.btnPrintContinues.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnPrintContinues.Size = New System.Drawing.Size(88, 27)
        Me.btnPrintContinues.TabIndex = 6
        Me.btnPrintContinues.Text = "چاپ پیو&سته"
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = True
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(118, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Padding = New System.Windows.Forms.Padding(5, 1, 5, 1)
        Me.btnPrint.Size = New System.Drawing.Size(47, 27)
        Me.btnPrint.TabIndex = 17
        Me.btnPrint.Text = "چ&اپ"
        '
        'btnGoods
        '
        Me.btnGoods.AutoSize = True
        Me.btnGoods.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGoods.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoods.Location = New System.Drawing.Point(165, 3)
        Me.btnGoods.Name = "btnGoods"
        Me.btnGoods.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnGoods.Size = New System.Drawing.Size(112, 27)
        Me.btnGoods.TabIndex = 10
        Me.btnGoods.Text = "F1: حساب مواد"
        '
        'btnSearch
        '
        Me.btnSearch.AutoSize = True
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(277, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSearch.Size = New System.Drawing.Size(82, 27)
        Me.btnSearch.TabIndex = 11
        Me.btnSearch.Text = "F2: جستجو"
        '
        'btnSelect
        '
        Me.btnSelect.AutoSize = True
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.Location = New System.Drawing.Point(359, 3)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSelect.Size = New System.Drawing.Size(83, 27)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "Ins: انتخاب"
        '
        'btnProject
        '
        Me.btnProject.AutoSize = True
        Me.btnProject.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnProject.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProject.Location = New System.Drawing.Point(442, 3)
        Me.btnProject.Name = "btnProject"
        Me.btnProject.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnProject.Size = New System.Drawing.Size(157, 27)
        Me.btnProject.TabIndex = 43
        Me.btnProject.Text = "Ctrl+Enter: تراز پروژه"
        Me.btnProject.Visible = False
        '
        'btnCostCenter
        '
        Me.btnCostCenter.AutoSize = True
        Me.btnCostCenter.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCostCenter.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCostCenter.Location = New System.Drawing.Point(599, 3)
        Me.btnCostCenter.Name = "btnCostCenter"
        Me.btnCostCenter.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnCostCenter.Size = New System.Drawing.Size(209, 27)
        Me.btnCostCenter.TabIndex = 42
        Me.btnCostCenter.Text = "Ctrl^+Enter: تراز مرکز هزینه"
        Me.btnCostCenter.Visible = False
        '
        'btnEnd
        '
        Me.btnEnd.AutoSize = True
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEnd.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(10, 3)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Padding = New System.Windows.Forms.Padding(5, 1, 5, 1)
        Me.btnEnd.Size = New System.Drawing.Size(48, 27)
        Me.btnEnd.TabIndex = 18
        Me.btnEnd.Text = "پایا&ن"
        '
        'btnShowLedger
        '
        Me.btnShowLedger.AutoSize = True
        Me.btnShowLedger.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowLedger.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowLedger.Location = New System.Drawing.Point(808, 3)
        Me.btnShowLedger.Name = "btnShowLedger"
        Me.btnShowLedger.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnShowLedger.Size = New System.Drawing.Size(98, 27)
        Me.btnShowLedger.TabIndex = 41
        Me.btnShowLedger.Text = "Enter^: دفتر"
        '
        'btnShowDoc
        '
        Me.btnShowDoc.AutoSize = True
        Me.btnShowDoc.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowDoc.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowDoc.Location = New System.Drawing.Point(906, 3)
        Me.btnShowDoc.Name = "btnShowDoc"
        Me.btnShowDoc.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnShowDoc.Size = New System.Drawing.Size(103, 27)
        Me.btnShowDoc.TabIndex = 13
        Me.btnShowDoc.Text = "Enter: جزئیات"
        Me.ToolTip1.SetToolTip(Me.btnShowDoc, "با Shit برای نمایش دفتر" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "با Shift+Ctrl برای نمایش مرکز هزینه" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "با Ctrl برای نمایش مرکز پروژه")
        '
        'lblComputing
        '
        Me.lblComputing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblComputing.BackColor = System.Drawing.Color.Green
        Me.lblComputing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblComputing.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblComputing.ForeColor = System.Drawing.Color.Yellow
        Me.lblComputing.Location = New System.Drawing.Point(7, 75)
        Me.lblComputing.Name = "lblComputing"
        Me.lblComputing.Size = New System.Drawing.Size(322, 35)
        Me.lblComputing.TabIndex = 7
        Me.lblComputing.Text = "در حال محاسبه جمع...."
        Me.lblComputing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblComputing.Visible = False
        '
        'btnShowSellfactor
        '
        Me.btnShowSellfactor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnShowSellfactor.BackColor = System.Drawing.SystemColors.Control
        Me.btnShowSellfactor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShowSellfactor.Image = My.Resources.Resources.IC_Up
        Me.btnShowSellfactor.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnShowSellfactor.Location = New System.Drawing.Point(10, 77)
        Me.btnShowSellfactor.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowSellfactor.Name = "btnShowSellfactor"
        Me.btnShowSellfactor.Size = New System.Drawing.Size(25, 30)
        Me.btnShowSellfactor.TabIndex = 39
        '
        'lblShowSellfactorFlags
        '
        Me.lblShowSellfactorFlags.AutoSize = True
        Me.lblShowSellfactorFlags.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LengerShowSellFactorFlags", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblShowSellfactorFlags.ForeColor = System.Drawing.Color.LightSlateGray
        Me.lblShowSellfactorFlags.Location = New System.Drawing.Point(242, 79)
        Me.lblShowSellfactorFlags.Name = "lblShowSellfactorFlags"
        Me.lblShowSellfactorFlags.Size = New System.Drawing.Size(41, 26)
        Me.lblShowSellfactorFlags.TabIndex = 38
        Me.lblShowSellfactorFlags.Text = "1023"
        '
        'cbShowSellfactor
        '
        Me.cbShowSellfactor.CheckState = My.MySettings.Default.cbLengerShowSellFactor
        Me.cbShowSellfactor.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "cbLengerShowSellFactor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowSellfactor.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowSellfactor.Location = New System.Drawing.Point(33, 78)
        Me.cbShowSellfactor.Name = "cbShowSellfactor"
        Me.cbShowSellfactor.Size = New System.Drawing.Size(186, 29)
        Me.cbShowSellfactor.TabIndex = 37
        Me.cbShowSellfactor.Text = "نمایش سفارشات ارسال نشده"
        Me.cbShowSellfactor.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        Me.ToolTip1.SetToolTip(Me.cbShowSellfactor, "در صورت تیک داشتن، ردیف‌های مجازی برای بارهای ارسال نشده به دفتر اضافه میشود.")
        '
        'txtDescrition
        '
        Me.txtDescrition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescrition.BulletIndent = 150
        Me.txtDescrition.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "BalanceDescription", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtDescrition.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDescrition.Location = New System.Drawing.Point(7, -1)
        Me.txtDescrition.Name = "txtDescrition"
        Me.txtDescrition.Size = New System.Drawing.Size(916, 34)
        Me.txtDescrition.TabIndex = 33
        Me.txtDescrition.Text = My.MySettings.Default.BalanceDescription
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.Window
        Me.Label14.Location = New System.Drawing.Point(923, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 27)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "توضیحات:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.lblDebitRem)
        Me.GroupBox6.Controls.Add(Me.lblDebitSum)
        Me.GroupBox6.Location = New System.Drawing.Point(492, 25)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(162, 80)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        '
        'lblDebitRem
        '
        Me.lblDebitRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDebitRem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDebitRem.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDebitRem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDebitRem.Format = "#,#0.##;(#,#0.##)"
        Me.lblDebitRem.Location = New System.Drawing.Point(5, 46)
        Me.lblDebitRem.Name = "lblDebitRem"
        Me.lblDebitRem.ReadOnly = True
        Me.lblDebitRem.Size = New System.Drawing.Size(153, 18)
        Me.lblDebitRem.TabIndex = 18
        Me.lblDebitRem.Text = "0"
        Me.lblDebitRem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblDebitSum
        '
        Me.lblDebitSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDebitSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDebitSum.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDebitSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDebitSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblDebitSum.Location = New System.Drawing.Point(5, 14)
        Me.lblDebitSum.Name = "lblDebitSum"
        Me.lblDebitSum.ReadOnly = True
        Me.lblDebitSum.Size = New System.Drawing.Size(153, 18)
        Me.lblDebitSum.TabIndex = 17
        Me.lblDebitSum.Text = "0"
        Me.lblDebitSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.Window
        Me.Label9.Location = New System.Drawing.Point(653, 73)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 26)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "مانده:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.lblCreditRem)
        Me.GroupBox5.Controls.Add(Me.lblCreditSum)
        Me.GroupBox5.Location = New System.Drawing.Point(331, 25)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(162, 80)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'lblCreditRem
        '
        Me.lblCreditRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCreditRem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCreditRem.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCreditRem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditRem.Format = "#,#0.##;(#,#0.##)"
        Me.lblCreditRem.Location = New System.Drawing.Point(5, 46)
        Me.lblCreditRem.Name = "lblCreditRem"
        Me.lblCreditRem.ReadOnly = True
        Me.lblCreditRem.Size = New System.Drawing.Size(153, 18)
        Me.lblCreditRem.TabIndex = 16
        Me.lblCreditRem.Text = "0"
        Me.lblCreditRem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblCreditSum
        '
        Me.lblCreditSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCreditSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCreditSum.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCreditSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblCreditSum.Location = New System.Drawing.Point(5, 14)
        Me.lblCreditSum.Name = "lblCreditSum"
        Me.lblCreditSum.ReadOnly = True
        Me.lblCreditSum.Size = New System.Drawing.Size(153, 18)
        Me.lblCreditSum.TabIndex = 15
        Me.lblCreditSum.Text = "0"
        Me.lblCreditSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblCreditRemSum)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(162, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblCreditRemSum
        '
        Me.lblCreditRemSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCreditRemSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCreditRemSum.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCreditRemSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditRemSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblCreditRemSum.Location = New System.Drawing.Point(5, 14)
        Me.lblCreditRemSum.Name = "lblCreditRemSum"
        Me.lblCreditRemSum.ReadOnly = True
        Me.lblCreditRemSum.Size = New System.Drawing.Size(153, 18)
        Me.lblCreditRemSum.TabIndex = 15
        Me.lblCreditRemSum.Text = "0"
        Me.lblCreditRemSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'GroupBox
        '
        Me.GroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox.Controls.Add(Me.lblDebitRemSum)
        Me.GroupBox.Location = New System.Drawing.Point(170, 25)
        Me.GroupBox.Name = "GroupBox"
        Me.GroupBox.Size = New System.Drawing.Size(162, 48)
        Me.GroupBox.TabIndex = 1
        Me.GroupBox.TabStop = False
        '
        'lblDebitRemSum
        '
        Me.lblDebitRemSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDebitRemSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDebitRemSum.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDebitRemSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDebitRemSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblDebitRemSum.Location = New System.Drawing.Point(5, 14)
        Me.lblDebitRemSum.Name = "lblDebitRemSum"
        Me.lblDebitRemSum.ReadOnly = True
        Me.lblDebitRemSum.Size = New System.Drawing.Size(153, 18)
        Me.lblDebitRemSum.TabIndex = 17
        Me.lblDebitRemSum.Text = "0"
        Me.lblDebitRemSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.Window
        Me.Label8.Location = New System.Drawing.Point(653, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 27)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "جمـع:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.Window
        Me.Label10.Location = New System.Drawing.Point(981, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 27)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "بند:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblItem
        '
        Me.lblItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblItem.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblItem.Location = New System.Drawing.Point(820, 29)
        Me.lblItem.Name = "lblItem"
        Me.lblItem.Size = New System.Drawing.Size(166, 27)
        Me.lblItem.TabIndex = 14
        Me.lblItem.Text = "0"
        Me.lblItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSelectionSum
        '
        Me.pnlSelectionSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSelectionSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelectionSum.Controls.Add(Me.Panel3)
        Me.pnlSelectionSum.Controls.Add(Me.Label5)
        Me.pnlSelectionSum.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlSelectionSum.Location = New System.Drawing.Point(615, 279)
        Me.pnlSelectionSum.Name = "pnlSelectionSum"
        Me.pnlSelectionSum.Size = New System.Drawing.Size(410, 130)
        Me.pnlSelectionSum.TabIndex = 18
        Me.pnlSelectionSum.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gold
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.BindingNavigator1)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 22)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(408, 106)
        Me.Panel3.TabIndex = 0
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.AllowMerge = False
        Me.BindingNavigator1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.CountItemFormat = "از {0}"
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.BindingNavigator1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(4, 4)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 100)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(148, 25)
        Me.BindingNavigator1.TabIndex = 1
        Me.BindingNavigator1.Text = "حركت در انتخاب شده‌ها"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(41, 22)
        Me.BindingNavigatorCountItem.Text = "از {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "تعداد انتخاب شده‌ها"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = My.Resources.Resources.resultset_first
        Me.BindingNavigatorMoveFirstItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        Me.BindingNavigatorMoveFirstItem.ToolTipText = "اولین انتخاب شده"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = My.Resources.Resources.resultset_previous
        Me.BindingNavigatorMovePreviousItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        Me.BindingNavigatorMovePreviousItem.ToolTipText = "انتخاب شده قبلی"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = My.Resources.Resources.resultset_previous
        Me.BindingNavigatorMoveNextItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        Me.BindingNavigatorMoveNextItem.ToolTipText = "انتخاب شده بعدی"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = My.Resources.Resources.resultset_first
        Me.BindingNavigatorMoveLastItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        Me.BindingNavigatorMoveLastItem.ToolTipText = "آخرین انتخاب شده"
        '
        'Label6
        '
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.ForeColor = System.Drawing.Color.Olive
        Me.Label6.Location = New System.Drawing.Point(338, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 27)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "مانده:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.ForeColor = System.Drawing.Color.Olive
        Me.Label13.Location = New System.Drawing.Point(338, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 27)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "جمـع:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblSelDebitRem)
        Me.GroupBox4.Controls.Add(Me.lblSelDebitSum)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Olive
        Me.GroupBox4.Location = New System.Drawing.Point(171, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(162, 90)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " بدهكار"
        '
        'lblSelDebitRem
        '
        Me.lblSelDebitRem.BackColor = System.Drawing.Color.Gold
        Me.lblSelDebitRem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelDebitRem.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelDebitRem.ForeColor = System.Drawing.Color.Black
        Me.lblSelDebitRem.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelDebitRem.Location = New System.Drawing.Point(3, 55)
        Me.lblSelDebitRem.Name = "lblSelDebitRem"
        Me.lblSelDebitRem.ReadOnly = True
        Me.lblSelDebitRem.Size = New System.Drawing.Size(156, 26)
        Me.lblSelDebitRem.TabIndex = 18
        Me.lblSelDebitRem.Text = "0"
        Me.lblSelDebitRem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelDebitSum
        '
        Me.lblSelDebitSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelDebitSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelDebitSum.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelDebitSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelDebitSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelDebitSum.Location = New System.Drawing.Point(3, 29)
        Me.lblSelDebitSum.Name = "lblSelDebitSum"
        Me.lblSelDebitSum.ReadOnly = True
        Me.lblSelDebitSum.Size = New System.Drawing.Size(156, 26)
        Me.lblSelDebitSum.TabIndex = 17
        Me.lblSelDebitSum.Text = "0"
        Me.lblSelDebitSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblSelCreditRem)
        Me.GroupBox3.Controls.Add(Me.lblSelCreditSum)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Olive
        Me.GroupBox3.Location = New System.Drawing.Point(5, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(162, 90)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "بستانکار"
        '
        'lblSelCreditRem
        '
        Me.lblSelCreditRem.BackColor = System.Drawing.Color.Gold
        Me.lblSelCreditRem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelCreditRem.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelCreditRem.ForeColor = System.Drawing.Color.Black
        Me.lblSelCreditRem.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelCreditRem.Location = New System.Drawing.Point(3, 55)
        Me.lblSelCreditRem.Name = "lblSelCreditRem"
        Me.lblSelCreditRem.ReadOnly = True
        Me.lblSelCreditRem.Size = New System.Drawing.Size(156, 26)
        Me.lblSelCreditRem.TabIndex = 16
        Me.lblSelCreditRem.Text = "0"
        Me.lblSelCreditRem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelCreditSum
        '
        Me.lblSelCreditSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelCreditSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelCreditSum.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelCreditSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelCreditSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelCreditSum.Location = New System.Drawing.Point(3, 29)
        Me.lblSelCreditSum.Name = "lblSelCreditSum"
        Me.lblSelCreditSum.ReadOnly = True
        Me.lblSelCreditSum.Size = New System.Drawing.Size(156, 26)
        Me.lblSelCreditSum.TabIndex = 15
        Me.lblSelCreditSum.Text = "0"
        Me.lblSelCreditSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = False
        Me.Label5.Controls.Add(Me.btnUnselectAll)
        Me.Label5.Controls.Add(Me.btnCloseSum)
        Me.Label5.Controls.Add(Me.btnShowSelected)
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(408, 22)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "جمع حساب‌های انتخاب شده"
        Me.Label5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnUnselectAll.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnUnselectAll.ForeColor = System.Drawing.Color.Navy
        Me.btnUnselectAll.Location = New System.Drawing.Point(20, 0)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(100, 22)
        Me.btnUnselectAll.TabIndex = 0
        Me.btnUnselectAll.Text = "عدم انتخاب همه"
        Me.ToolTip1.SetToolTip(Me.btnUnselectAll, "همه انتخاب شده‌ها از حالت انتخاب خارج شوند")
        '
        'btnCloseSum
        '
        Me.btnCloseSum.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCloseSum.ForeColor = System.Drawing.Color.White
        Me.btnCloseSum.Image = My.Resources.Resources.Cancel
        Me.btnCloseSum.Location = New System.Drawing.Point(0, 0)
        Me.btnCloseSum.Name = "btnCloseSum"
        Me.btnCloseSum.Size = New System.Drawing.Size(20, 22)
        Me.btnCloseSum.TabIndex = 31
        '
        'btnShowSelected
        '
        Me.btnShowSelected.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowSelected.ForeColor = System.Drawing.Color.Navy
        Me.btnShowSelected.Location = New System.Drawing.Point(288, 0)
        Me.btnShowSelected.Name = "btnShowSelected"
        Me.btnShowSelected.Size = New System.Drawing.Size(120, 22)
        Me.btnShowSelected.TabIndex = 19
        Me.btnShowSelected.Text = "فقط انتخاب شده‌ها"
        Me.ToolTip1.SetToolTip(Me.btnShowSelected, "فقط انتخاب شده‌ها / همه را نشان دهد")
        '
        'daBalanceReport
        '
        Me.daBalanceReport.SelectCommand = Me.SqlSelectCommand1
        Me.daBalanceReport.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "AccBalanceReport", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Selected", "Selected"), New System.Data.Common.DataColumnMapping("Debit", "Debit"), New System.Data.Common.DataColumnMapping("Credit", "Credit"), New System.Data.Common.DataColumnMapping("RemDebit", "RemDebit"), New System.Data.Common.DataColumnMapping("RemCredit", "RemCredit"), New System.Data.Common.DataColumnMapping("AccID", "AccID"), New System.Data.Common.DataColumnMapping("AccCode", "AccCode"), New System.Data.Common.DataColumnMapping("Title", "Title")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "dbo.AccBalanceReport"
        Me.SqlSelectCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        Me.SqlSelectCommand1.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing), New System.Data.SqlClient.SqlParameter("@UseInitial", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@UseFinal", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@UsePermanent", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@UseNote", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@ByDate", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@StartNum", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@EndNum", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@StartDate", System.Data.SqlDbType.DateTime, 8), New System.Data.SqlClient.SqlParameter("@EndDate", System.Data.SqlDbType.DateTime, 8), New System.Data.SqlClient.SqlParameter("@TotalID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@ControlID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@DetailID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@ParentCode", System.Data.SqlDbType.NVarChar, 30), New System.Data.SqlClient.SqlParameter("@CostCenterFilter", System.Data.SqlDbType.NVarChar, 1000), New System.Data.SqlClient.SqlParameter("@ProjectFilter", System.Data.SqlDbType.NVarChar, 1000), New System.Data.SqlClient.SqlParameter("@SellFactorSellBuyType", System.Data.SqlDbType.NVarChar, 1000)})
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "Data Source=.;Initial Catalog=""sample company 015"";Integrated Security=True"
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'cmMain
        '
        Me.cmMain.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miShowDoc, Me.miShowLedger, Me.miShowCostCenter, Me.miShowProject, Me.ToolStripSeparator1, Me.miSelect, Me.miSearch, Me.miGoods, Me.miShowFull, Me.miSaveExcel})
        Me.cmMain.Name = "cmMain"
        Me.cmMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmMain.Size = New System.Drawing.Size(274, 208)
        '
        'miShowDoc
        '
        Me.miShowDoc.Name = "miShowDoc"
        Me.miShowDoc.ShortcutKeyDisplayString = "Enter"
        Me.miShowDoc.Size = New System.Drawing.Size(273, 22)
        Me.miShowDoc.Text = "نمایش تراز معین"
        '
        'miShowLedger
        '
        Me.miShowLedger.Name = "miShowLedger"
        Me.miShowLedger.ShortcutKeyDisplayString = "Shift+Enter"
        Me.miShowLedger.Size = New System.Drawing.Size(273, 22)
        Me.miShowLedger.Text = "نمایش دفتر"
        '
        'miShowCostCenter
        '
        Me.miShowCostCenter.Name = "miShowCostCenter"
        Me.miShowCostCenter.ShortcutKeyDisplayString = "Shift+Ctrl+Enter"
        Me.miShowCostCenter.Size = New System.Drawing.Size(273, 22)
        Me.miShowCostCenter.Text = "نمایش مرکز هزینه"
        '
        'miShowProject
        '
        Me.miShowProject.Name = "miShowProject"
        Me.miShowProject.ShortcutKeyDisplayString = "Ctrl+Enter"
        Me.miShowProject.Size = New System.Drawing.Size(273, 22)
        Me.miShowProject.Text = "نمایش پروژه"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(270, 6)
        '
        'miSelect
        '
        Me.miSelect.Name = "miSelect"
        Me.miSelect.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.miSelect.Size = New System.Drawing.Size(273, 22)
        Me.miSelect.Text = "انتخاب برای عملیات بعدی"
        '
        'miSearch
        '
        Me.miSearch.Name = "miSearch"
        Me.miSearch.Size = New System.Drawing.Size(273, 22)
        Me.miSearch.Text = "جستجو"
        '
        'miGoods
        '
        Me.miGoods.Name = "miGoods"
        Me.miGoods.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.miGoods.Size = New System.Drawing.Size(273, 22)
        Me.miGoods.Text = "حساب مواد"
        '
        'miShowFull
        '
        Me.miShowFull.Name = "miShowFull"
        Me.miShowFull.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.miShowFull.Size = New System.Drawing.Size(273, 22)
        Me.miShowFull.Text = "نمایش تمام صفحه لیست"
        '
        'miSaveExcel
        '
        Me.miSaveExcel.Name = "miSaveExcel"
        Me.miSaveExcel.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.miSaveExcel.Size = New System.Drawing.Size(273, 22)
        Me.miSaveExcel.Text = "ذخیره در کسل"
        '
        'btnSaveList
        '
        Me.btnSaveList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSaveList.Image = My.Resources.Resources.MS_Excel
        Me.btnSaveList.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSaveList.Location = New System.Drawing.Point(17, 113)
        Me.btnSaveList.Name = "btnSaveList"
        Me.btnSaveList.Visible = False
        Me.btnSaveList.Size = New System.Drawing.Size(22, 22)
        Me.btnSaveList.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.btnSaveList, "Ctrl+Shift+S")
        '
        'daBalanceReportInitial
        '
        Me.daBalanceReportInitial.SelectCommand = Me.SqlCommand1
        Me.daBalanceReportInitial.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "AccBalanceReportInitial", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Selected", "Selected"), New System.Data.Common.DataColumnMapping("Debit", "Debit"), New System.Data.Common.DataColumnMapping("Credit", "Credit"), New System.Data.Common.DataColumnMapping("RemDebit", "RemDebit"), New System.Data.Common.DataColumnMapping("RemCredit", "RemCredit"), New System.Data.Common.DataColumnMapping("AccID", "AccID"), New System.Data.Common.DataColumnMapping("AccCode", "AccCode"), New System.Data.Common.DataColumnMapping("Title", "Title")})})
        '
        'SqlCommand1
        '
        Me.SqlCommand1.CommandText = "dbo.AccBalanceReportInitial"
        Me.SqlCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlCommand1.Connection = Me.SqlConnection1
        Me.SqlCommand1.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing), New System.Data.SqlClient.SqlParameter("@UsePermanent", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@ByDate", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@StartNum", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@EndNum", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@StartDate", System.Data.SqlDbType.DateTime, 8), New System.Data.SqlClient.SqlParameter("@EndDate", System.Data.SqlDbType.DateTime, 8), New System.Data.SqlClient.SqlParameter("@TotalID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@ControlID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@DetailID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@ParentCode", System.Data.SqlDbType.NVarChar, 30), New System.Data.SqlClient.SqlParameter("@CostCenterFilter", System.Data.SqlDbType.NVarChar, 1000), New System.Data.SqlClient.SqlParameter("@ProjectFilter", System.Data.SqlDbType.NVarChar, 1000)})
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 285)
        Me.Splitter1.MinExtra = 154
        Me.Splitter1.MinSize = 154
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1033, 4)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtSearch2)
        Me.Panel4.Controls.Add(Me.btnReload2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 112)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(1033, 112)
        Me.Panel4.TabIndex = 0
        Me.Panel4.Visible = False
        '
        'txtSearch2
        '
        Me.txtSearch2.BackColor = System.Drawing.Color.Beige
        Me.txtSearch2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch2.Location = New System.Drawing.Point(4, 4)
        Me.txtSearch2.Name = "txtSearch2"
        Me.txtSearch2.OnSorted = False
        Me.txtSearch2.Padding = New System.Windows.Forms.Padding(1)
        Me.txtSearch2.Size = New System.Drawing.Size(210, 28)
        Me.txtSearch2.TabIndex = 23
        '
        'btnReload2
        '
        Me.btnReload2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReload2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReload2.Image = My.Resources.Resources.action_refresh_blue
        Me.btnReload2.Location = New System.Drawing.Point(941, 2)
        Me.btnReload2.Name = "btnReload2"
        Me.btnReload2.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.btnReload2.Size = New System.Drawing.Size(87, 24)
        Me.btnReload2.TabIndex = 22
        Me.btnReload2.Text = "بازسازی"
        Me.btnReload2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lvShowSellfactor
        '
        Me.lvShowSellfactor.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvShowSellfactor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvShowSellfactor.AutoArrange = False
        Me.lvShowSellfactor.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvShowSellfactor.CheckBoxes = True
        ListViewGroup1.Header = "نوع خرید/فروش"
        ListViewGroup1.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ListViewGroup1.Name = "ListViewGroup1"
        ListViewGroup2.Header = "گزینه‌های دیگر"
        ListViewGroup2.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ListViewGroup2.Name = "ListViewGroup2"
        Me.lvShowSellfactor.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        Me.lvShowSellfactor.HideSelection = False
        Me.lvShowSellfactor.HotTracking = True
        Me.lvShowSellfactor.HoverSelection = True
        ListViewItem1.Checked = True
        ListViewItem1.Group = ListViewGroup1
        ListViewItem1.StateImageIndex = 1
        ListViewItem2.Group = ListViewGroup1
        ListViewItem2.IndentCount = 3
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.Group = ListViewGroup1
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.Group = ListViewGroup1
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.Group = ListViewGroup1
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.Group = ListViewGroup1
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.Group = ListViewGroup1
        ListViewItem7.StateImageIndex = 0
        ListViewItem8.Group = ListViewGroup1
        ListViewItem8.StateImageIndex = 0
        ListViewItem9.Group = ListViewGroup1
        ListViewItem9.StateImageIndex = 0
        ListViewItem10.Group = ListViewGroup1
        ListViewItem10.StateImageIndex = 0
        ListViewItem11.Group = ListViewGroup1
        ListViewItem11.StateImageIndex = 0
        ListViewItem12.Group = ListViewGroup1
        ListViewItem12.StateImageIndex = 0
        ListViewItem13.Checked = True
        ListViewItem13.Group = ListViewGroup2
        ListViewItem13.StateImageIndex = 1
        Me.lvShowSellfactor.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13})
        Me.lvShowSellfactor.LabelWrap = False
        Me.lvShowSellfactor.Location = New System.Drawing.Point(14, 140)
        Me.lvShowSellfactor.Name = "lvShowSellfactor"
        Me.lvShowSellfactor.RightToLeftLayout = True
        Me.lvShowSellfactor.Size = New System.Drawing.Size(376, 233)
        Me.lvShowSellfactor.TabIndex = 40
        Me.lvShowSellfactor.UseCompatibleStateImageBehavior = False
        Me.lvShowSellfactor.View = System.Windows.Forms.View.SmallIcon
        Me.lvShowSellfactor.Visible = False
        '
        'BalanceShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(1033, 442)
        Me.ContextMenuStrip = Me.cmMain
        Me.Controls.Add(Me.lvShowSellfactor)
        Me.Controls.Add(Me.pnlSelectionSum)
        Me.Controls.Add(Me.btnSaveList)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlDown)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.pnlUp)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.MinimumSize = New System.Drawing.Size(700, 300)
        Me.Name = "BalanceShow"
        Me.RootElement.ApplyShapeToControl = True
        Me.Text = "نمایش تراز"
        Me.pnlUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.btnReload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.grdMainNoAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDown.ResumeLayout(False)
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout
        Me.pnlKeys.ResumeLayout(False)
        Me.pnlKeys.PerformLayout
        CType(Me.RadDropDownButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintContinues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGoods, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCostCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowLedger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowSellfactor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbShowSellfactor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(false)
        Me.GroupBox6.PerformLayout
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox.ResumeLayout(false)
        Me.GroupBox.PerformLayout
        Me.pnlSelectionSum.ResumeLayout(false)
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(false)
        Me.BindingNavigator1.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        Me.GroupBox4.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Label5.ResumeLayout(false)
        CType(Me.btnUnselectAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCloseSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmMain.ResumeLayout(False)
        CType(Me.btnSaveList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(false)
        CType(Me.btnReload2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
End Class
