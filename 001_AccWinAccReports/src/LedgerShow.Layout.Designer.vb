Partial Class LedgerShow
    Inherits AccWin.AccTools.BaseFormRad

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LedgerShow))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.lblSumCreditPrev = New DorraTia.AccRialLabel()
        Me.lblSumDebitPrev = New DorraTia.AccRialLabel()
        Me.btnInfo = New Telerik.WinControls.UI.RadButton()
        Me.lblShift = New System.Windows.Forms.Label()
        Me.btnReload = New Telerik.WinControls.UI.RadButton()
        Me.lblFromValue = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSearch = New DorraTia.UcSearchBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.lblToValue = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.btnTaxExportExcel = New Telerik.WinControls.UI.RadButton()
        Me.btnSaveList = New Telerik.WinControls.UI.RadButton()
        Me.grdMainNoAutoSize = New AccWin.AccTools.azDataGridViw()
        Me.dgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcFactor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcEndDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDebitPrev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcCreditPrev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRemain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcAccTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcControlCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDetailCode1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDetailCode2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcControlTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDetail1Title = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDetail2Title = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDebitMil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcCreditMil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsMain = New AccWinData.dsReports()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.pnlSelectionSum = New System.Windows.Forms.Panel()
        Me.lblSelDebitSum = New DorraTia.AccRialLabel()
        Me.lblSelCreditSum = New DorraTia.AccRialLabel()
        Me.lblSelDebitRem = New DorraTia.AccRialLabel()
        Me.lblSelCreditRem = New DorraTia.AccRialLabel()
        Me.btnShowSelected = New Telerik.WinControls.UI.RadButton()
        Me.btnUnselectAll = New Telerik.WinControls.UI.RadButton()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.lblSelTotalItem = New DorraTia.AccRialLabel()
        Me.lblSelCreditItem = New DorraTia.AccRialLabel()
        Me.lblSelDebitItem = New DorraTia.AccRialLabel()
        Me.pnlBalanced = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblShowSellfactorFlags = New System.Windows.Forms.Label()
        Me.pnlKeys = New Telerik.WinControls.UI.RadPanel()
        Me.RadDropDownButton2 = New Telerik.WinControls.UI.RadDropDownButton()
        Me.btnSelectAll = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnUnselectAll2 = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnSelectRev = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.RadMenuSeparatorItem1 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.btnSelectDebit = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnSelectCredit = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.RadMenuSeparatorItem2 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.btnSaveSelect = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnLoadSelect = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnClearSelect = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnEnd = New Telerik.WinControls.UI.RadButton()
        Me.btnChangeAccount = New Telerik.WinControls.UI.RadButton()
        Me.btnShowOtherArticle = New Telerik.WinControls.UI.RadButton()
        Me.btnDailyBenefit = New Telerik.WinControls.UI.RadButton()
        Me.btnWeightedMean = New Telerik.WinControls.UI.RadButton()
        Me.btnGoods = New Telerik.WinControls.UI.RadButton()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.btnSelect = New Telerik.WinControls.UI.RadButton()
        Me.btnShowDoc = New Telerik.WinControls.UI.RadButton()
        Me.btnShowSellfactor = New Telerik.WinControls.UI.RadButton()
        Me.cbShowSellfactor = New Telerik.WinControls.UI.RadCheckBox()
        Me.lblComputing = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.cbDescriptionFromPersonInfo = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbAutoSaveDescription = New Telerik.WinControls.UI.RadCheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlSum = New System.Windows.Forms.Panel()
        Me.lblDebitSum = New DorraTia.AccRialLabel()
        Me.lblCreditSum = New DorraTia.AccRialLabel()
        Me.lblDebitRem = New DorraTia.AccRialLabel()
        Me.lblCreditRem = New DorraTia.AccRialLabel()
        Me.btnSaveConfirmed = New Telerik.WinControls.UI.RadButton()
        Me.btnSelectionColor = New Telerik.WinControls.UI.RadButton()
        Me.lblTotalItem = New System.Windows.Forms.Label()
        Me.lblCreditItem = New DorraTia.AccRialLabel()
        Me.lblDebitItem = New DorraTia.AccRialLabel()
        Me.pnlTitle = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.daDocumentGoods = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miShowDoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGoods = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowFull = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowOtherArticle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miShowSellFactorAsBuyer = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowSellFactorAsSeller = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.miCreateExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.miExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTaxOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTaxExcelExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.lvShowSellfactor = New System.Windows.Forms.ListView()
        Me.ColorSelect = New Telerik.WinControls.RadColorDialog()
        Me.pnlUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.btnInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnReload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.btnTaxExportExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSaveList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMainNoAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDown.SuspendLayout()
        Me.Panel.SuspendLayout()
        Me.pnlSelectionSum.SuspendLayout()
        CType(Me.btnShowSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUnselectAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.pnlBalanced.SuspendLayout()
        CType(Me.pnlKeys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKeys.SuspendLayout()
        CType(Me.RadDropDownButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnChangeAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowOtherArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDailyBenefit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnWeightedMean, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGoods, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowSellfactor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbShowSellfactor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbDescriptionFromPersonInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAutoSaveDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSum.SuspendLayout()
        CType(Me.btnSaveConfirmed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSelectionColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTitle.SuspendLayout()
        Me.cmMain.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlUp
        '
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlUp.Size = New System.Drawing.Size(1563, 127)
        Me.pnlUp.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblSumCreditPrev)
        Me.Panel1.Controls.Add(Me.lblSumDebitPrev)
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Controls.Add(Me.lblShift)
        Me.Panel1.Controls.Add(Me.btnReload)
        Me.Panel1.Controls.Add(Me.lblFromValue)
        Me.Panel1.Controls.Add(Me.lblCode)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lblFrom)
        Me.Panel1.Controls.Add(Me.lblToValue)
        Me.Panel1.Controls.Add(Me.lblTo)
        Me.Panel1.Controls.Add(Me.lblAccount)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1557, 121)
        Me.Panel1.TabIndex = 1
        '
        'lblSumCreditPrev
        '
        Me.lblSumCreditPrev.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSumCreditPrev.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSumCreditPrev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSumCreditPrev.Format = "#,#0.##;(#,#0.##)"
        Me.lblSumCreditPrev.Location = New System.Drawing.Point(3, 77)
        Me.lblSumCreditPrev.Name = "lblSumCreditPrev"
        Me.lblSumCreditPrev.ReadOnly = True
        Me.lblSumCreditPrev.Size = New System.Drawing.Size(160, 38)
        Me.lblSumCreditPrev.TabIndex = 15
        Me.lblSumCreditPrev.Text = "0"
        Me.lblSumCreditPrev.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSumDebitPrev
        '
        Me.lblSumDebitPrev.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSumDebitPrev.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSumDebitPrev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSumDebitPrev.Format = "#,#0.##;(#,#0.##)"
        Me.lblSumDebitPrev.Location = New System.Drawing.Point(161, 77)
        Me.lblSumDebitPrev.Name = "lblSumDebitPrev"
        Me.lblSumDebitPrev.ReadOnly = True
        Me.lblSumDebitPrev.Size = New System.Drawing.Size(160, 38)
        Me.lblSumDebitPrev.TabIndex = 17
        Me.lblSumDebitPrev.Text = "0"
        Me.lblSumDebitPrev.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnInfo
        '
        Me.btnInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInfo.Image = My.Resources.Resources.VSProject_css
        Me.btnInfo.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnInfo.Location = New System.Drawing.Point(1528, 90)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(24, 24)
        Me.btnInfo.TabIndex = 24
        '
        'lblShift
        '
        Me.lblShift.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShift.BackColor = System.Drawing.SystemColors.Info
        Me.lblShift.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblShift.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblShift.Location = New System.Drawing.Point(1232, 29)
        Me.lblShift.Name = "lblShift"
        Me.lblShift.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblShift.Size = New System.Drawing.Size(318, 27)
        Me.lblShift.TabIndex = 23
        Me.lblShift.Text = "برای مرتب کردن روی چند ستون، Shift را نگه دارید."
        Me.lblShift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblShift.Visible = False
        '
        'btnReload
        '
        Me.btnReload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReload.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReload.Image = My.Resources.Resources.action_refresh_blue
        Me.btnReload.Location = New System.Drawing.Point(1463, 2)
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.btnReload.Size = New System.Drawing.Size(87, 24)
        Me.btnReload.TabIndex = 20
        Me.btnReload.Text = "بازسازی"
        Me.btnReload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblFromValue
        '
        Me.lblFromValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFromValue.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFromValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFromValue.Location = New System.Drawing.Point(163, 39)
        Me.lblFromValue.Name = "lblFromValue"
        Me.lblFromValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFromValue.Size = New System.Drawing.Size(105, 34)
        Me.lblFromValue.TabIndex = 15
        Me.lblFromValue.Text = "84/1/2"
        Me.lblFromValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCode
        '
        Me.lblCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCode.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCode.Location = New System.Drawing.Point(1140, 51)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCode.Size = New System.Drawing.Size(321, 35)
        Me.lblCode.TabIndex = 1
        Me.lblCode.Text = "حساب"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Window
        Me.Label3.Location = New System.Drawing.Point(1463, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(95, 35)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "كد حساب:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSearch
        '
        Me.txtSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(6, 4)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.OnSorted = False
        Me.txtSearch.Size = New System.Drawing.Size(210, 28)
        Me.txtSearch.TabIndex = 3
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTitle.Location = New System.Drawing.Point(196, -3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1176, 45)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "دفتــر كــل"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.Window
        Me.Label7.Location = New System.Drawing.Point(1463, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(95, 35)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "شرح حساب:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFrom
        '
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFrom.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFrom.ForeColor = System.Drawing.SystemColors.Window
        Me.lblFrom.Location = New System.Drawing.Point(266, 39)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFrom.Size = New System.Drawing.Size(68, 34)
        Me.lblFrom.TabIndex = 19
        Me.lblFrom.Text = "از تاریخ: "
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblToValue
        '
        Me.lblToValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblToValue.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblToValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblToValue.Location = New System.Drawing.Point(2, 39)
        Me.lblToValue.Name = "lblToValue"
        Me.lblToValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblToValue.Size = New System.Drawing.Size(109, 34)
        Me.lblToValue.TabIndex = 18
        Me.lblToValue.Text = "84/1/2"
        Me.lblToValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTo
        '
        Me.lblTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTo.ForeColor = System.Drawing.SystemColors.Window
        Me.lblTo.Location = New System.Drawing.Point(103, 39)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(68, 34)
        Me.lblTo.TabIndex = 17
        Me.lblTo.Text = "تا تاریخ: "
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAccount
        '
        Me.lblAccount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAccount.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAccount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccount.Location = New System.Drawing.Point(441, 85)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAccount.Size = New System.Drawing.Size(1020, 35)
        Me.lblAccount.TabIndex = 16
        Me.lblAccount.Text = "حساب"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.Window
        Me.Label19.Location = New System.Drawing.Point(324, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 35)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "نقل از صفحه قبل:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlMain
        '
        Me.pnlMain.AutoScroll = True
        Me.pnlMain.Controls.Add(Me.btnTaxExportExcel)
        Me.pnlMain.Controls.Add(Me.btnSaveList)
        Me.pnlMain.Controls.Add(Me.grdMainNoAutoSize)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 127)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1563, 321)
        Me.pnlMain.TabIndex = 0
        '
        'btnTaxExportExcel
        '
        Me.btnTaxExportExcel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnTaxExportExcel.Image = CType(resources.GetObject("btnTaxExportExcel.Image"), System.Drawing.Image)
        Me.btnTaxExportExcel.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTaxExportExcel.Location = New System.Drawing.Point(36, 3)
        Me.btnTaxExportExcel.Name = "btnTaxExportExcel"
        Me.btnTaxExportExcel.Size = New System.Drawing.Size(24, 24)
        Me.btnTaxExportExcel.TabIndex = 1
        Me.btnTaxExportExcel.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnTaxExportExcel, "Ctrl+Shift+S")
        Me.btnTaxExportExcel.Visible = False
        '
        'btnSaveList
        '
        Me.btnSaveList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSaveList.Image = My.Resources.Resources.MS_Excel
        Me.btnSaveList.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSaveList.Location = New System.Drawing.Point(11, 3)
        Me.btnSaveList.Name = "btnSaveList"
        Me.btnSaveList.Visible = False
        Me.btnSaveList.Size = New System.Drawing.Size(24, 24)
        Me.btnSaveList.TabIndex = 0
        Me.btnSaveList.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveList.Visible = False
        Me.ToolTip1.SetToolTip(Me.btnSaveList, "Ctrl+Shift+S")
        '
        'grdMainNoAutoSize
        '
        Me.grdMainNoAutoSize.AllowUserToAddRows = False
        Me.grdMainNoAutoSize.AllowUserToDeleteRows = False
        Me.grdMainNoAutoSize.AllowUserToOrderColumns = True
        Me.grdMainNoAutoSize.AutoGenerateColumns = False
        Me.grdMainNoAutoSize.AutoSaveSelected = False
        Me.grdMainNoAutoSize.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMainNoAutoSize.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMainNoAutoSize.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMainNoAutoSize.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcSelected, Me.dgcNumber, Me.dgcFactor, Me.dgcDate, Me.dgcEndDate, Me.dgcDescription, Me.dgcDebitPrev, Me.dgcCreditPrev, Me.dgcDebit, Me.dgcCredit, Me.dgcRemain, Me.dgcCode, Me.dgcAccTitle, Me.dgcTotalCode, Me.dgcControlCode, Me.dgcDetailCode1, Me.dgcDetailCode2, Me.dgcTotalTitle, Me.dgcControlTitle, Me.dgcDetail1Title, Me.dgcDetail2Title, Me.dgcDebitMil, Me.dgcCreditMil})
        Me.grdMainNoAutoSize.CurrentRowIndex = -1
        Me.grdMainNoAutoSize.DataMember = "AccDocumentGoods"
        Me.grdMainNoAutoSize.DataSource = Me.dsMain
        Me.grdMainNoAutoSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMainNoAutoSize.DoSaveSetting = True
        Me.grdMainNoAutoSize.EnabledExport = True
        Me.grdMainNoAutoSize.GenRowSelectedEvent = True
        Me.grdMainNoAutoSize.HasIDField = True
        Me.grdMainNoAutoSize.IDField = "ItemID"
        Me.grdMainNoAutoSize.Location = New System.Drawing.Point(0, 0)
        Me.grdMainNoAutoSize.MultiSelect = False
        Me.grdMainNoAutoSize.Name = "grdMainNoAutoSize"
        Me.grdMainNoAutoSize.ReadOnly = True
        Me.grdMainNoAutoSize.RowHeadersVisible = False
        Me.grdMainNoAutoSize.SelectionColor = System.Drawing.Color.Black
        Me.grdMainNoAutoSize.SelectionColorField = "Confirmed"
        Me.grdMainNoAutoSize.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMainNoAutoSize.ShowCellToolTips = False
        Me.grdMainNoAutoSize.Size = New System.Drawing.Size(1563, 321)
        Me.grdMainNoAutoSize.TabIndex = 0
        Me.grdMainNoAutoSize.VirtualMode = True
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
        'dgcNumber
        '
        Me.dgcNumber.DataPropertyName = "Number"
        Me.dgcNumber.Frozen = True
        Me.dgcNumber.HeaderText = "شماره"
        Me.dgcNumber.Name = "dgcNumber"
        Me.dgcNumber.ReadOnly = True
        Me.dgcNumber.Width = 70
        '
        'dgcFactor
        '
        Me.dgcFactor.DataPropertyName = "FactorNum"
        DataGridViewCellStyle2.Format = "#,#;(#,#)"
        DataGridViewCellStyle2.NullValue = "--"
        Me.dgcFactor.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgcFactor.HeaderText = "فاكتور"
        Me.dgcFactor.Name = "dgcFactor"
        Me.dgcFactor.ReadOnly = True
        Me.dgcFactor.Width = 60
        '
        'dgcDate
        '
        Me.dgcDate.DataPropertyName = "DocDatePer"
        Me.dgcDate.HeaderText = "تاریخ"
        Me.dgcDate.Name = "dgcDate"
        Me.dgcDate.ReadOnly = True
        Me.dgcDate.Width = 107
        '
        'dgcEndDate
        '
        Me.dgcEndDate.DataPropertyName = "EndDatePer"
        Me.dgcEndDate.HeaderText = "سررسید"
        Me.dgcEndDate.Name = "dgcEndDate"
        Me.dgcEndDate.ReadOnly = True
        '
        'dgcDescription
        '
        Me.dgcDescription.DataPropertyName = "Description"
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcDescription.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcDescription.HeaderText = "شـــــــرح"
        Me.dgcDescription.MinimumWidth = 150
        Me.dgcDescription.Name = "dgcDescription"
        Me.dgcDescription.ReadOnly = True
        Me.dgcDescription.Width = 300
        '
        'dgcDebitPrev
        '
        Me.dgcDebitPrev.DataPropertyName = "DebitPrev"
        Me.dgcDebitPrev.HeaderText = "بدهکار قبل"
        Me.dgcDebitPrev.Name = "dgcDebitPrev"
        Me.dgcDebitPrev.ReadOnly = True
        '
        'dgcCreditPrev
        '
        Me.dgcCreditPrev.DataPropertyName = "CreditPrev"
        Me.dgcCreditPrev.HeaderText = "بستانکار قبل"
        Me.dgcCreditPrev.Name = "dgcCreditPrev"
        Me.dgcCreditPrev.ReadOnly = True
        '
        'dgcDebit
        '
        Me.dgcDebit.DataPropertyName = "Debit"
        DataGridViewCellStyle4.Format = "#,#;(#,#)"
        DataGridViewCellStyle4.NullValue = "--"
        Me.dgcDebit.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgcDebit.HeaderText = "بدهكار"
        Me.dgcDebit.Name = "dgcDebit"
        Me.dgcDebit.ReadOnly = True
        Me.dgcDebit.Width = 142
        '
        'dgcCredit
        '
        Me.dgcCredit.DataPropertyName = "Credit"
        DataGridViewCellStyle5.Format = "#,#;(#,#)"
        DataGridViewCellStyle5.NullValue = "--"
        Me.dgcCredit.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgcCredit.HeaderText = "بستانكار"
        Me.dgcCredit.Name = "dgcCredit"
        Me.dgcCredit.ReadOnly = True
        Me.dgcCredit.Width = 142
        '
        'dgcRemain
        '
        Me.dgcRemain.DataPropertyName = "Remain"
        Me.dgcRemain.HeaderText = "مانده"
        Me.dgcRemain.Name = "dgcRemain"
        Me.dgcRemain.ReadOnly = True
        '
        'dgcCode
        '
        Me.dgcCode.DataPropertyName = "Code"
        Me.dgcCode.HeaderText = "کد حساب"
        Me.dgcCode.Name = "dgcCode"
        Me.dgcCode.ReadOnly = True
        '
        'dgcAccTitle
        '
        Me.dgcAccTitle.DataPropertyName = "AccTitle"
        Me.dgcAccTitle.HeaderText = "شرح حساب"
        Me.dgcAccTitle.Name = "dgcAccTitle"
        Me.dgcAccTitle.ReadOnly = True
        Me.dgcAccTitle.Width = 1000
        '
        'dgcTotalCode
        '
        Me.dgcTotalCode.DataPropertyName = "TotalCode"
        Me.dgcTotalCode.HeaderText = "کد کل"
        Me.dgcTotalCode.Name = "dgcTotalCode"
        Me.dgcTotalCode.ReadOnly = True
        Me.dgcTotalCode.Width = 60
        '
        'dgcControlCode
        '
        Me.dgcControlCode.DataPropertyName = "ControlCode"
        Me.dgcControlCode.HeaderText = "کد معین"
        Me.dgcControlCode.Name = "dgcControlCode"
        Me.dgcControlCode.ReadOnly = True
        Me.dgcControlCode.Width = 60
        '
        'dgcDetailCode1
        '
        Me.dgcDetailCode1.DataPropertyName = "DetailCode1"
        Me.dgcDetailCode1.HeaderText = "کد تفصیل"
        Me.dgcDetailCode1.Name = "dgcDetailCode1"
        Me.dgcDetailCode1.ReadOnly = True
        Me.dgcDetailCode1.Width = 60
        '
        'dgcDetailCode2
        '
        Me.dgcDetailCode2.DataPropertyName = "DetailCode2"
        Me.dgcDetailCode2.HeaderText = "کد جزء"
        Me.dgcDetailCode2.Name = "dgcDetailCode2"
        Me.dgcDetailCode2.ReadOnly = True
        Me.dgcDetailCode2.Width = 60
        '
        'dgcTotalTitle
        '
        Me.dgcTotalTitle.DataPropertyName = "TotalTitle"
        Me.dgcTotalTitle.HeaderText = "شرح کل"
        Me.dgcTotalTitle.Name = "dgcTotalTitle"
        Me.dgcTotalTitle.ReadOnly = True
        Me.dgcTotalTitle.Width = 300
        '
        'dgcControlTitle
        '
        Me.dgcControlTitle.DataPropertyName = "ControlTitle"
        Me.dgcControlTitle.HeaderText = "شرح معین"
        Me.dgcControlTitle.Name = "dgcControlTitle"
        Me.dgcControlTitle.ReadOnly = True
        Me.dgcControlTitle.Width = 300
        '
        'dgcDetail1Title
        '
        Me.dgcDetail1Title.DataPropertyName = "Detail1Title"
        Me.dgcDetail1Title.HeaderText = "شرح تفصیل"
        Me.dgcDetail1Title.Name = "dgcDetail1Title"
        Me.dgcDetail1Title.ReadOnly = True
        Me.dgcDetail1Title.Width = 300
        '
        'dgcDetail2Title
        '
        Me.dgcDetail2Title.DataPropertyName = "Detail2Title"
        Me.dgcDetail2Title.HeaderText = "شرح جزء"
        Me.dgcDetail2Title.Name = "dgcDetail2Title"
        Me.dgcDetail2Title.ReadOnly = True
        Me.dgcDetail2Title.Width = 300
        '
        'dgcDebitMil
        '
        Me.dgcDebitMil.DataPropertyName = "DebitMil"
        Me.dgcDebitMil.HeaderText = "گردش بدهکار (میلیون ریال)"
        Me.dgcDebitMil.Name = "dgcDebitMil"
        Me.dgcDebitMil.ReadOnly = True
        Me.dgcDebitMil.Visible = False
        '
        'dgcCreditMil
        '
        Me.dgcCreditMil.DataPropertyName = "CreditMil"
        Me.dgcCreditMil.HeaderText = "گردش بستانکار (میلیون ریال)"
        Me.dgcCreditMil.Name = "dgcCreditMil"
        Me.dgcCreditMil.ReadOnly = True
        Me.dgcCreditMil.Visible = False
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
        Me.pnlDown.Location = New System.Drawing.Point(0, 448)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.pnlDown.Size = New System.Drawing.Size(1563, 186)
        Me.pnlDown.TabIndex = 0
        '
        'Panel
        '
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.pnlSelectionSum)
        Me.Panel.Controls.Add(Me.pnlBalanced)
        Me.Panel.Controls.Add(Me.lblShowSellfactorFlags)
        Me.Panel.Controls.Add(Me.pnlKeys)
        Me.Panel.Controls.Add(Me.btnShowSellfactor)
        Me.Panel.Controls.Add(Me.cbShowSellfactor)
        Me.Panel.Controls.Add(Me.lblComputing)
        Me.Panel.Controls.Add(Me.txtDescription)
        Me.Panel.Controls.Add(Me.cbDescriptionFromPersonInfo)
        Me.Panel.Controls.Add(Me.cbAutoSaveDescription)
        Me.Panel.Controls.Add(Me.Label14)
        Me.Panel.Controls.Add(Me.pnlSum)
        Me.Panel.Controls.Add(Me.pnlTitle)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel.Location = New System.Drawing.Point(3, 1)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(1557, 182)
        Me.Panel.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.Panel, "تولید بند های مجازی برای مانده‌های سفارشات بدون بار و ناقصی و تولید سند نشده")
        '
        'pnlSelectionSum
        '
        Me.pnlSelectionSum.BackColor = System.Drawing.Color.Gold
        Me.pnlSelectionSum.Controls.Add(Me.lblSelDebitSum)
        Me.pnlSelectionSum.Controls.Add(Me.lblSelCreditSum)
        Me.pnlSelectionSum.Controls.Add(Me.lblSelDebitRem)
        Me.pnlSelectionSum.Controls.Add(Me.lblSelCreditRem)
        Me.pnlSelectionSum.Controls.Add(Me.btnShowSelected)
        Me.pnlSelectionSum.Controls.Add(Me.btnUnselectAll)
        Me.pnlSelectionSum.Controls.Add(Me.BindingNavigator1)
        Me.pnlSelectionSum.Controls.Add(Me.lblSelTotalItem)
        Me.pnlSelectionSum.Controls.Add(Me.lblSelCreditItem)
        Me.pnlSelectionSum.Controls.Add(Me.lblSelDebitItem)
        Me.pnlSelectionSum.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSelectionSum.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSelectionSum.Location = New System.Drawing.Point(0, 57)
        Me.pnlSelectionSum.Name = "pnlSelectionSum"
        Me.pnlSelectionSum.Size = New System.Drawing.Size(1553, 29)
        Me.pnlSelectionSum.TabIndex = 0
        '
        'lblSelDebitSum
        '
        Me.lblSelDebitSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelDebitSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelDebitSum.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSelDebitSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelDebitSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelDebitSum.Location = New System.Drawing.Point(750, 0)
        Me.lblSelDebitSum.Name = "lblSelDebitSum"
        Me.lblSelDebitSum.ReadOnly = True
        Me.lblSelDebitSum.Size = New System.Drawing.Size(250, 29)
        Me.lblSelDebitSum.TabIndex = 17
        Me.lblSelDebitSum.Text = "0"
        Me.lblSelDebitSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblSelDebitSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelCreditSum
        '
        Me.lblSelCreditSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelCreditSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelCreditSum.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSelCreditSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelCreditSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelCreditSum.Location = New System.Drawing.Point(500, 0)
        Me.lblSelCreditSum.Name = "lblSelCreditSum"
        Me.lblSelCreditSum.ReadOnly = True
        Me.lblSelCreditSum.Size = New System.Drawing.Size(250, 29)
        Me.lblSelCreditSum.TabIndex = 15
        Me.lblSelCreditSum.Text = "0"
        Me.lblSelCreditSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblSelCreditSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelDebitRem
        '
        Me.lblSelDebitRem.BackColor = System.Drawing.Color.Gold
        Me.lblSelDebitRem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelDebitRem.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSelDebitRem.ForeColor = System.Drawing.Color.Black
        Me.lblSelDebitRem.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelDebitRem.Location = New System.Drawing.Point(250, 0)
        Me.lblSelDebitRem.Name = "lblSelDebitRem"
        Me.lblSelDebitRem.ReadOnly = True
        Me.lblSelDebitRem.Size = New System.Drawing.Size(250, 29)
        Me.lblSelDebitRem.TabIndex = 18
        Me.lblSelDebitRem.Text = "0"
        Me.lblSelDebitRem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblSelDebitRem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelCreditRem
        '
        Me.lblSelCreditRem.BackColor = System.Drawing.Color.Gold
        Me.lblSelCreditRem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelCreditRem.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSelCreditRem.ForeColor = System.Drawing.Color.Black
        Me.lblSelCreditRem.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelCreditRem.Location = New System.Drawing.Point(0, 0)
        Me.lblSelCreditRem.Name = "lblSelCreditRem"
        Me.lblSelCreditRem.ReadOnly = True
        Me.lblSelCreditRem.Size = New System.Drawing.Size(250, 29)
        Me.lblSelCreditRem.TabIndex = 16
        Me.lblSelCreditRem.Text = "0"
        Me.lblSelCreditRem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblSelCreditRem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnShowSelected
        '
        Me.btnShowSelected.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowSelected.ForeColor = System.Drawing.Color.Navy
        Me.btnShowSelected.Location = New System.Drawing.Point(1118, 0)
        Me.btnShowSelected.Name = "btnShowSelected"
        Me.btnShowSelected.Size = New System.Drawing.Size(125, 29)
        Me.btnShowSelected.TabIndex = 19
        Me.btnShowSelected.Text = "نمایش انتخاب &شده‌ها"
        Me.ToolTip1.SetToolTip(Me.btnShowSelected, "فقط انتخاب شده‌ها / همه را نشان دهد")
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUnselectAll.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnselectAll.ForeColor = System.Drawing.Color.Navy
        Me.btnUnselectAll.Location = New System.Drawing.Point(1243, 0)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(100, 29)
        Me.btnUnselectAll.TabIndex = 4
        Me.btnUnselectAll.Text = "&عدم انتخاب همه"
        Me.ToolTip1.SetToolTip(Me.btnUnselectAll, "همه انتخاب شده‌ها از حالت انتخاب خارج شوند")
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.AllowMerge = False
        Me.BindingNavigator1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BindingNavigator1.AutoSize = False
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.CountItemFormat = "از {0}"
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.BindingNavigator1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BindingNavigator1.ImageScalingSize = New System.Drawing.Size(4, 4)
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem})
        Me.BindingNavigator1.Location = New System.Drawing.Point(925, 0)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(192, 32)
        Me.BindingNavigator1.TabIndex = 17
        Me.BindingNavigator1.Text = "حركت در انتخاب شده‌ها"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(45, 29)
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
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 29)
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
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 29)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        Me.BindingNavigatorMovePreviousItem.ToolTipText = "انتخاب شده قبلی"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 32)
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 32)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = My.Resources.Resources.resultset_previous
        Me.BindingNavigatorMoveNextItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = False
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 29)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        Me.BindingNavigatorMoveNextItem.ToolTipText = "انتخاب شده بعدی"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = My.Resources.Resources.resultset_first
        Me.BindingNavigatorMoveLastItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 29)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        Me.BindingNavigatorMoveLastItem.ToolTipText = "آخرین انتخاب شده"
        '
        'lblSelTotalItem
        '
        Me.lblSelTotalItem.BackColor = System.Drawing.Color.Gold
        Me.lblSelTotalItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelTotalItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSelTotalItem.ForeColor = System.Drawing.Color.Black
        Me.lblSelTotalItem.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelTotalItem.Location = New System.Drawing.Point(1343, 0)
        Me.lblSelTotalItem.Name = "lblSelTotalItem"
        Me.lblSelTotalItem.ReadOnly = True
        Me.lblSelTotalItem.Size = New System.Drawing.Size(70, 29)
        Me.lblSelTotalItem.TabIndex = 23
        Me.lblSelTotalItem.Text = "0"
        Me.lblSelTotalItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblSelTotalItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelCreditItem
        '
        Me.lblSelCreditItem.BackColor = System.Drawing.Color.Gold
        Me.lblSelCreditItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelCreditItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSelCreditItem.ForeColor = System.Drawing.Color.Black
        Me.lblSelCreditItem.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelCreditItem.Location = New System.Drawing.Point(1413, 0)
        Me.lblSelCreditItem.Name = "lblSelCreditItem"
        Me.lblSelCreditItem.ReadOnly = True
        Me.lblSelCreditItem.Size = New System.Drawing.Size(70, 29)
        Me.lblSelCreditItem.TabIndex = 22
        Me.lblSelCreditItem.Text = "0"
        Me.lblSelCreditItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblSelCreditItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelDebitItem
        '
        Me.lblSelDebitItem.BackColor = System.Drawing.Color.Gold
        Me.lblSelDebitItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelDebitItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSelDebitItem.ForeColor = System.Drawing.Color.Black
        Me.lblSelDebitItem.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelDebitItem.Location = New System.Drawing.Point(1483, 0)
        Me.lblSelDebitItem.Name = "lblSelDebitItem"
        Me.lblSelDebitItem.ReadOnly = True
        Me.lblSelDebitItem.Size = New System.Drawing.Size(70, 29)
        Me.lblSelDebitItem.TabIndex = 21
        Me.lblSelDebitItem.Text = "0"
        Me.lblSelDebitItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblSelDebitItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'pnlBalanced
        '
        Me.pnlBalanced.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlBalanced.BackColor = System.Drawing.Color.White
        Me.pnlBalanced.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBalanced.Controls.Add(Me.Label17)
        Me.pnlBalanced.Location = New System.Drawing.Point(12, 115)
        Me.pnlBalanced.Name = "pnlBalanced"
        Me.pnlBalanced.Size = New System.Drawing.Size(254, 42)
        Me.pnlBalanced.TabIndex = 19
        Me.pnlBalanced.Visible = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.IndianRed
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(252, 40)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "تسویه حساب شد"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShowSellfactorFlags
        '
        Me.lblShowSellfactorFlags.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShowSellfactorFlags.AutoSize = True
        Me.lblShowSellfactorFlags.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LengerShowSellFactorFlags", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblShowSellfactorFlags.ForeColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.lblShowSellfactorFlags.Location = New System.Drawing.Point(1494, 121)
        Me.lblShowSellfactorFlags.Name = "lblShowSellfactorFlags"
        Me.lblShowSellfactorFlags.Size = New System.Drawing.Size(38, 21)
        Me.lblShowSellfactorFlags.TabIndex = 34
        Me.lblShowSellfactorFlags.Text = "1023"
        '
        'pnlKeys
        '
        Me.pnlKeys.Controls.Add(Me.RadDropDownButton2)
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnEnd)
        Me.pnlKeys.Controls.Add(Me.btnChangeAccount)
        Me.pnlKeys.Controls.Add(Me.btnShowOtherArticle)
        Me.pnlKeys.Controls.Add(Me.btnDailyBenefit)
        Me.pnlKeys.Controls.Add(Me.btnWeightedMean)
        Me.pnlKeys.Controls.Add(Me.btnGoods)
        Me.pnlKeys.Controls.Add(Me.btnSearch)
        Me.pnlKeys.Controls.Add(Me.btnSelect)
        Me.pnlKeys.Controls.Add(Me.btnShowDoc)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlKeys.Location = New System.Drawing.Point(0, 150)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlKeys.Size = New System.Drawing.Size(1553, 28)
        Me.pnlKeys.TabIndex = 37
        '
        'RadDropDownButton2
        '
        Me.RadDropDownButton2.AutoSize = True
        Me.RadDropDownButton2.Dock = System.Windows.Forms.DockStyle.Right
        Me.RadDropDownButton2.DropDownDirection = Telerik.WinControls.UI.RadDirection.Up
        Me.RadDropDownButton2.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.RadDropDownButton2.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btnSelectAll, Me.btnUnselectAll2, Me.btnSelectRev, Me.RadMenuSeparatorItem1, Me.btnSelectDebit, Me.btnSelectCredit, Me.RadMenuSeparatorItem2, Me.btnSaveSelect, Me.btnLoadSelect, Me.btnClearSelect})
        Me.RadDropDownButton2.Location = New System.Drawing.Point(613, 2)
        Me.RadDropDownButton2.Name = "RadDropDownButton2"
        Me.RadDropDownButton2.Padding = New System.Windows.Forms.Padding(10, 4, 10, 4)
        Me.RadDropDownButton2.Size = New System.Drawing.Size(77, 24)
        Me.RadDropDownButton2.SvgImageXml = Nothing
        Me.RadDropDownButton2.TabIndex = 37
        Me.RadDropDownButton2.Text = "انتخاب‌ها"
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
        'RadMenuSeparatorItem1
        '
        Me.RadMenuSeparatorItem1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.RadMenuSeparatorItem1.Name = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.Text = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSelectDebit
        '
        Me.btnSelectDebit.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnSelectDebit.Name = "btnSelectDebit"
        Me.btnSelectDebit.Text = "انتخاب بدهکارها"
        Me.btnSelectDebit.UseCompatibleTextRendering = False
        '
        'btnSelectCredit
        '
        Me.btnSelectCredit.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnSelectCredit.Name = "btnSelectCredit"
        Me.btnSelectCredit.Text = "انتخاب بستانکارها"
        '
        'RadMenuSeparatorItem2
        '
        Me.RadMenuSeparatorItem2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.RadMenuSeparatorItem2.Name = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.Text = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSaveSelect
        '
        Me.btnSaveSelect.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnSaveSelect.Name = "btnSaveSelect"
        Me.btnSaveSelect.Text = "ذخیره وضعیت انتخاب شده‌ها (محلی)"
        Me.btnSaveSelect.UseCompatibleTextRendering = False
        '
        'btnLoadSelect
        '
        Me.btnLoadSelect.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnLoadSelect.Name = "btnLoadSelect"
        Me.btnLoadSelect.Text = "بازخوانی وضعیت انتخاب شده‌ها (محلی)"
        Me.btnLoadSelect.UseCompatibleTextRendering = False
        '
        'btnClearSelect
        '
        Me.btnClearSelect.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnClearSelect.Name = "btnClearSelect"
        Me.btnClearSelect.Text = "حذف انتخاب‌های ذخیره شده (محلی)"
        Me.btnClearSelect.UseCompatibleTextRendering = False
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = True
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(42, 2)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnPrint.Size = New System.Drawing.Size(39, 24)
        Me.btnPrint.TabIndex = 17
        Me.btnPrint.Text = "چ&اپ"
        '
        'btnEnd
        '
        Me.btnEnd.AutoSize = True
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEnd.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(2, 2)
        Me.btnEnd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnEnd.Size = New System.Drawing.Size(40, 24)
        Me.btnEnd.TabIndex = 18
        Me.btnEnd.Text = "پایا&ن"
        '
        'btnChangeAccount
        '
        Me.btnChangeAccount.AutoSize = True
        Me.btnChangeAccount.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnChangeAccount.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeAccount.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChangeAccount.Location = New System.Drawing.Point(690, 2)
        Me.btnChangeAccount.Margin = New System.Windows.Forms.Padding(0)
        Me.btnChangeAccount.Name = "btnChangeAccount"
        Me.btnChangeAccount.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnChangeAccount.Size = New System.Drawing.Size(179, 24)
        Me.btnChangeAccount.TabIndex = 32
        Me.btnChangeAccount.Text = "تغییر حساب انتخاب شده‌ها"
        Me.btnChangeAccount.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnChangeAccount.Visible = False
        '
        'btnShowOtherArticle
        '
        Me.btnShowOtherArticle.AutoSize = True
        Me.btnShowOtherArticle.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowOtherArticle.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowOtherArticle.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.btnShowOtherArticle.Location = New System.Drawing.Point(869, 2)
        Me.btnShowOtherArticle.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowOtherArticle.Name = "btnShowOtherArticle"
        Me.btnShowOtherArticle.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnShowOtherArticle.Size = New System.Drawing.Size(141, 24)
        Me.btnShowOtherArticle.TabIndex = 36
        Me.btnShowOtherArticle.Text = "نمایش بندهای مقابل"
        Me.btnShowOtherArticle.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'btnDailyBenefit
        '
        Me.btnDailyBenefit.AutoSize = True
        Me.btnDailyBenefit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDailyBenefit.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDailyBenefit.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDailyBenefit.Location = New System.Drawing.Point(1010, 2)
        Me.btnDailyBenefit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDailyBenefit.Name = "btnDailyBenefit"
        Me.btnDailyBenefit.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnDailyBenefit.Size = New System.Drawing.Size(94, 24)
        Me.btnDailyBenefit.TabIndex = 3
        Me.btnDailyBenefit.Text = "سود روزشمار"
        '
        'btnWeightedMean
        '
        Me.btnWeightedMean.AutoSize = True
        Me.btnWeightedMean.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnWeightedMean.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWeightedMean.Location = New System.Drawing.Point(1104, 2)
        Me.btnWeightedMean.Margin = New System.Windows.Forms.Padding(0)
        Me.btnWeightedMean.Name = "btnWeightedMean"
        Me.btnWeightedMean.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnWeightedMean.Size = New System.Drawing.Size(72, 24)
        Me.btnWeightedMean.TabIndex = 0
        Me.btnWeightedMean.Text = "راس &گیری"
        '
        'btnGoods
        '
        Me.btnGoods.AutoSize = True
        Me.btnGoods.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGoods.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoods.Location = New System.Drawing.Point(1176, 2)
        Me.btnGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGoods.Name = "btnGoods"
        Me.btnGoods.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnGoods.Size = New System.Drawing.Size(115, 24)
        Me.btnGoods.TabIndex = 10
        Me.btnGoods.Text = "F1 - حساب مواد"
        '
        'btnSearch
        '
        Me.btnSearch.AutoSize = True
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSearch.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(1291, 2)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnSearch.Size = New System.Drawing.Size(86, 24)
        Me.btnSearch.TabIndex = 11
        Me.btnSearch.Text = "F2 - جستجو"
        '
        'btnSelect
        '
        Me.btnSelect.AutoSize = True
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.Location = New System.Drawing.Point(1377, 2)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnSelect.Size = New System.Drawing.Size(87, 24)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "Ins - انتخاب"
        '
        'btnShowDoc
        '
        Me.btnShowDoc.AutoSize = True
        Me.btnShowDoc.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowDoc.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowDoc.Location = New System.Drawing.Point(1464, 2)
        Me.btnShowDoc.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowDoc.Name = "btnShowDoc"
        Me.btnShowDoc.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnShowDoc.Size = New System.Drawing.Size(87, 24)
        Me.btnShowDoc.TabIndex = 13
        Me.btnShowDoc.Text = "Enter - سند"
        '
        'btnShowSellfactor
        '
        Me.btnShowSellfactor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnShowSellfactor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShowSellfactor.Image = My.Resources.Resources.IC_Up
        Me.btnShowSellfactor.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnShowSellfactor.Location = New System.Drawing.Point(12, 89)
        Me.btnShowSellfactor.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowSellfactor.Name = "btnShowSellfactor"
        Me.btnShowSellfactor.Size = New System.Drawing.Size(25, 25)
        Me.btnShowSellfactor.TabIndex = 35
        '
        'cbShowSellfactor
        '
        Me.cbShowSellfactor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbShowSellfactor.CheckState = My.MySettings.Default.cbLengerShowSellFactor
        Me.cbShowSellfactor.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "cbLengerShowSellFactor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowSellfactor.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowSellfactor.Location = New System.Drawing.Point(35, 90)
        Me.cbShowSellfactor.Name = "cbShowSellfactor"
        Me.cbShowSellfactor.Size = New System.Drawing.Size(186, 29)
        Me.cbShowSellfactor.TabIndex = 33
        Me.cbShowSellfactor.Text = "نمایش سفارشات ارسال نشده"
        Me.cbShowSellfactor.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        Me.ToolTip1.SetToolTip(Me.cbShowSellfactor, "در صورت تیک داشتن، ردیف‌های مجازی برای بارهای ارسال نشده به دفتر اضافه میشود.")
        '
        'lblComputing
        '
        Me.lblComputing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblComputing.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblComputing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblComputing.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblComputing.ForeColor = System.Drawing.Color.Yellow
        Me.lblComputing.Location = New System.Drawing.Point(384, 92)
        Me.lblComputing.Name = "lblComputing"
        Me.lblComputing.Size = New System.Drawing.Size(440, 46)
        Me.lblComputing.TabIndex = 8
        Me.lblComputing.Text = "در حال محاسبه جمع...."
        Me.lblComputing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblComputing.Visible = False
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LedgerDescription", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtDescription.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(380, 90)
        Me.txtDescription.MaxLength = 1000
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(1092, 53)
        Me.txtDescription.TabIndex = 4
        Me.txtDescription.Text = My.MySettings.Default.LedgerDescription
        '
        'cbDescriptionFromPersonInfo
        '
        Me.cbDescriptionFromPersonInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDescriptionFromPersonInfo.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "LedgerDescriptionFromPeronInfo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbDescriptionFromPersonInfo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDescriptionFromPersonInfo.Location = New System.Drawing.Point(251, 95)
        Me.cbDescriptionFromPersonInfo.Name = "cbDescriptionFromPersonInfo"
        Me.cbDescriptionFromPersonInfo.Size = New System.Drawing.Size(122, 20)
        Me.cbDescriptionFromPersonInfo.TabIndex = 31
        Me.cbDescriptionFromPersonInfo.Text = "از اطلاعات تکمیلی"
        Me.ToolTip1.SetToolTip(Me.cbDescriptionFromPersonInfo, "دریافت از اطلاعات تکمیلی شخص")
        '
        'cbAutoSaveDescription
        '
        Me.cbAutoSaveDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbAutoSaveDescription.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAutoSaveDescription.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "LedgerAutoSaveDescription", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbAutoSaveDescription.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cbAutoSaveDescription.Location = New System.Drawing.Point(264, 120)
        Me.cbAutoSaveDescription.Name = "cbAutoSaveDescription"
        Me.cbAutoSaveDescription.Size = New System.Drawing.Size(107, 20)
        Me.cbAutoSaveDescription.TabIndex = 30
        Me.cbAutoSaveDescription.Text = "ذخیره توضیحات"
        Me.cbAutoSaveDescription.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        Me.ToolTip1.SetToolTip(Me.cbAutoSaveDescription, "در صورت انتخاب، آخرین متن وارد شده ذخیره می‌شود.")
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(1475, 90)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 29)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "توضیحات:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlSum
        '
        Me.pnlSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlSum.Controls.Add(Me.lblDebitSum)
        Me.pnlSum.Controls.Add(Me.lblCreditSum)
        Me.pnlSum.Controls.Add(Me.lblDebitRem)
        Me.pnlSum.Controls.Add(Me.lblCreditRem)
        Me.pnlSum.Controls.Add(Me.btnSaveConfirmed)
        Me.pnlSum.Controls.Add(Me.btnSelectionColor)
        Me.pnlSum.Controls.Add(Me.lblTotalItem)
        Me.pnlSum.Controls.Add(Me.lblCreditItem)
        Me.pnlSum.Controls.Add(Me.lblDebitItem)
        Me.pnlSum.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSum.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSum.Location = New System.Drawing.Point(0, 29)
        Me.pnlSum.Name = "pnlSum"
        Me.pnlSum.Size = New System.Drawing.Size(1553, 28)
        Me.pnlSum.TabIndex = 20
        '
        'lblDebitSum
        '
        Me.lblDebitSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDebitSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDebitSum.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDebitSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDebitSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblDebitSum.Location = New System.Drawing.Point(750, 0)
        Me.lblDebitSum.Name = "lblDebitSum"
        Me.lblDebitSum.ReadOnly = True
        Me.lblDebitSum.Size = New System.Drawing.Size(250, 29)
        Me.lblDebitSum.TabIndex = 17
        Me.lblDebitSum.Text = "0"
        Me.lblDebitSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblDebitSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblCreditSum
        '
        Me.lblCreditSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCreditSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCreditSum.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCreditSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblCreditSum.Location = New System.Drawing.Point(500, 0)
        Me.lblCreditSum.Name = "lblCreditSum"
        Me.lblCreditSum.ReadOnly = True
        Me.lblCreditSum.Size = New System.Drawing.Size(250, 29)
        Me.lblCreditSum.TabIndex = 15
        Me.lblCreditSum.Text = "0"
        Me.lblCreditSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblCreditSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblDebitRem
        '
        Me.lblDebitRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDebitRem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDebitRem.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDebitRem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDebitRem.Format = "#,#0.##;(#,#0.##)"
        Me.lblDebitRem.Location = New System.Drawing.Point(250, 0)
        Me.lblDebitRem.Name = "lblDebitRem"
        Me.lblDebitRem.ReadOnly = True
        Me.lblDebitRem.Size = New System.Drawing.Size(250, 29)
        Me.lblDebitRem.TabIndex = 18
        Me.lblDebitRem.Text = "0"
        Me.lblDebitRem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblDebitRem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblCreditRem
        '
        Me.lblCreditRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCreditRem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCreditRem.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCreditRem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditRem.Format = "#,#0.##;(#,#0.##)"
        Me.lblCreditRem.Location = New System.Drawing.Point(0, 0)
        Me.lblCreditRem.Name = "lblCreditRem"
        Me.lblCreditRem.ReadOnly = True
        Me.lblCreditRem.Size = New System.Drawing.Size(250, 29)
        Me.lblCreditRem.TabIndex = 16
        Me.lblCreditRem.Text = "0"
        Me.lblCreditRem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblCreditRem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnSaveConfirmed
        '
        Me.btnSaveConfirmed.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveConfirmed.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveConfirmed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveConfirmed.Location = New System.Drawing.Point(968, 0)
        Me.btnSaveConfirmed.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSaveConfirmed.Name = "btnSaveConfirmed"
        Me.btnSaveConfirmed.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnSaveConfirmed.Size = New System.Drawing.Size(195, 28)
        Me.btnSaveConfirmed.TabIndex = 5
        Me.btnSaveConfirmed.Text = "&ذخیره انتخاب شده‌ها (شبکه)"
        Me.ToolTip1.SetToolTip(Me.btnSaveConfirmed, "وضعیت انتخاب را ذخیره می‌كند")
        '
        'btnSelectionColor
        '
        Me.btnSelectionColor.BackColor = System.Drawing.Color.Gold
        Me.btnSelectionColor.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelectionColor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectionColor.ForeColor = System.Drawing.Color.Navy
        Me.btnSelectionColor.Location = New System.Drawing.Point(1163, 0)
        Me.btnSelectionColor.Name = "btnSelectionColor"
        Me.btnSelectionColor.Size = New System.Drawing.Size(100, 28)
        Me.btnSelectionColor.TabIndex = 20
        Me.btnSelectionColor.Text = "رنگ انتخاب"
        Me.ToolTip1.SetToolTip(Me.btnSelectionColor, "همه انتخاب شده‌ها از حالت انتخاب خارج شوند")
        '
        'lblTotalItem
        '
        Me.lblTotalItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTotalItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTotalItem.Location = New System.Drawing.Point(1263, 0)
        Me.lblTotalItem.Name = "lblTotalItem"
        Me.lblTotalItem.Size = New System.Drawing.Size(150, 28)
        Me.lblTotalItem.TabIndex = 19
        '
        'lblCreditItem
        '
        Me.lblCreditItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCreditItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCreditItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCreditItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditItem.Format = "#,#0.##;(#,#0.##)"
        Me.lblCreditItem.Location = New System.Drawing.Point(1413, 0)
        Me.lblCreditItem.Name = "lblCreditItem"
        Me.lblCreditItem.ReadOnly = True
        Me.lblCreditItem.Size = New System.Drawing.Size(70, 29)
        Me.lblCreditItem.TabIndex = 15
        Me.lblCreditItem.Text = "0"
        Me.lblCreditItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblCreditItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblDebitItem
        '
        Me.lblDebitItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDebitItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDebitItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDebitItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDebitItem.Format = "#,#0.##;(#,#0.##)"
        Me.lblDebitItem.Location = New System.Drawing.Point(1483, 0)
        Me.lblDebitItem.Name = "lblDebitItem"
        Me.lblDebitItem.ReadOnly = True
        Me.lblDebitItem.Size = New System.Drawing.Size(70, 29)
        Me.lblDebitItem.TabIndex = 14
        Me.lblDebitItem.Text = "0"
        Me.lblDebitItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblDebitItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'pnlTitle
        '
        Me.pnlTitle.BackColor = System.Drawing.SystemColors.Control
        Me.pnlTitle.Controls.Add(Me.Label23)
        Me.pnlTitle.Controls.Add(Me.Label8)
        Me.pnlTitle.Controls.Add(Me.Label15)
        Me.pnlTitle.Controls.Add(Me.Label18)
        Me.pnlTitle.Controls.Add(Me.Label22)
        Me.pnlTitle.Controls.Add(Me.Label21)
        Me.pnlTitle.Controls.Add(Me.Label20)
        Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(1553, 29)
        Me.pnlTitle.TabIndex = 21
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label23.Location = New System.Drawing.Point(750, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(250, 29)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "جمـع بدهکار"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Location = New System.Drawing.Point(1263, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 29)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "تعداد کل"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Location = New System.Drawing.Point(1413, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 29)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "تعداد بس"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Location = New System.Drawing.Point(1483, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 29)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "تعداد بد"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label22.Location = New System.Drawing.Point(500, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(250, 29)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "جمـع بستانکار"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label21.Location = New System.Drawing.Point(250, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(250, 29)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "مانده بدهکار"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(250, 29)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "مانده بستانکار"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'daDocumentGoods
        '
        Me.daDocumentGoods.SelectCommand = Me.SqlSelectCommand1
        Me.daDocumentGoods.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "AccDocumentGoodsPhase2", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Number", "Number"), New System.Data.Common.DataColumnMapping("UserNumber", "UserNumber"), New System.Data.Common.DataColumnMapping("DocDate", "DocDate"), New System.Data.Common.DataColumnMapping("Flags", "Flags"), New System.Data.Common.DataColumnMapping("IsPermanent", "IsPermanent"), New System.Data.Common.DataColumnMapping("ItemID", "ItemID"), New System.Data.Common.DataColumnMapping("TotalID", "TotalID"), New System.Data.Common.DataColumnMapping("ControlID", "ControlID"), New System.Data.Common.DataColumnMapping("DetailID1", "DetailID1"), New System.Data.Common.DataColumnMapping("DetailID2", "DetailID2"), New System.Data.Common.DataColumnMapping("Credit", "Credit"), New System.Data.Common.DataColumnMapping("Debit", "Debit"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Selected", "Selected"), New System.Data.Common.DataColumnMapping("DocDatePer", "DocDatePer"), New System.Data.Common.DataColumnMapping("TotalCode", "TotalCode"), New System.Data.Common.DataColumnMapping("ControlCode", "ControlCode"), New System.Data.Common.DataColumnMapping("DetailCode1", "DetailCode1"), New System.Data.Common.DataColumnMapping("DetailCode2", "DetailCode2"), New System.Data.Common.DataColumnMapping("AccTitle", "AccTitle"), New System.Data.Common.DataColumnMapping("RelationID", "RelationID"), New System.Data.Common.DataColumnMapping("ShowOrder", "ShowOrder"), New System.Data.Common.DataColumnMapping("CostCenter", "CostCenter"), New System.Data.Common.DataColumnMapping("Project", "Project"), New System.Data.Common.DataColumnMapping("Detail2Title", "Detail2Title"), New System.Data.Common.DataColumnMapping("TempNumber", "TempNumber"), New System.Data.Common.DataColumnMapping("TempDate", "TempDate"), New System.Data.Common.DataColumnMapping("Detail1Title", "Detail1Title"), New System.Data.Common.DataColumnMapping("ControlTitle", "ControlTitle"), New System.Data.Common.DataColumnMapping("TotalTitle", "TotalTitle")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT  * FROM   AccDocumentGoodsPhase2 WITH (NOLOCK)"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "Data Source=dbserver.example\sql28;Initial Catalog=""SampleLedger"";Integrated Security=True"
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'cmMain
        '
        Me.cmMain.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmMain.ImageScalingSize = New System.Drawing.Size(4, 4)
        Me.cmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miShowDoc, Me.miSelect, Me.miSearch, Me.miGoods, Me.miShowFull, Me.miShowOtherArticle, Me.ToolStripSeparator1, Me.miShowSellFactorAsBuyer, Me.miShowSellFactorAsSeller, Me.ToolStripSeparator, Me.miCreateExcel, Me.miExit, Me.miTaxOrder, Me.miTaxExcelExport})
        Me.cmMain.Name = "ContextMenuStrip1"
        Me.cmMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmMain.Size = New System.Drawing.Size(294, 280)
        '
        'miShowDoc
        '
        Me.miShowDoc.Name = "miShowDoc"
        Me.miShowDoc.ShortcutKeyDisplayString = "Enter"
        Me.miShowDoc.Size = New System.Drawing.Size(293, 22)
        Me.miShowDoc.Text = "نمایش سند"
        '
        'miSelect
        '
        Me.miSelect.Name = "miSelect"
        Me.miSelect.ShortcutKeyDisplayString = "Ins"
        Me.miSelect.Size = New System.Drawing.Size(293, 22)
        Me.miSelect.Text = "انتخاب برای عملیات بعدی"
        '
        'miSearch
        '
        Me.miSearch.Name = "miSearch"
        Me.miSearch.Size = New System.Drawing.Size(293, 22)
        Me.miSearch.Text = "جستجو"
        '
        'miGoods
        '
        Me.miGoods.Name = "miGoods"
        Me.miGoods.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.miGoods.Size = New System.Drawing.Size(293, 22)
        Me.miGoods.Text = "حساب مواد"
        '
        'miShowFull
        '
        Me.miShowFull.Name = "miShowFull"
        Me.miShowFull.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.miShowFull.Size = New System.Drawing.Size(293, 22)
        Me.miShowFull.Text = "نمایش تمام صفحه لیست"
        '
        'miShowOtherArticle
        '
        Me.miShowOtherArticle.Name = "miShowOtherArticle"
        Me.miShowOtherArticle.Size = New System.Drawing.Size(293, 22)
        Me.miShowOtherArticle.Text = "نمایش بندهای مقابل"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(290, 6)
        '
        'miShowSellFactorAsBuyer
        '
        Me.miShowSellFactorAsBuyer.Name = "miShowSellFactorAsBuyer"
        Me.miShowSellFactorAsBuyer.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.miShowSellFactorAsBuyer.Size = New System.Drawing.Size(293, 22)
        Me.miShowSellFactorAsBuyer.Text = "اطلاعات سفارشات بعنوان خریدار"
        '
        'miShowSellFactorAsSeller
        '
        Me.miShowSellFactorAsSeller.Name = "miShowSellFactorAsSeller"
        Me.miShowSellFactorAsSeller.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.miShowSellFactorAsSeller.Size = New System.Drawing.Size(293, 22)
        Me.miShowSellFactorAsSeller.Text = "اطلاعات سفارشات بعنوان فروشنده"
        '
        'ToolStripSeparator
        '
        Me.ToolStripSeparator.Name = "ToolStripSeparator"
        Me.ToolStripSeparator.Size = New System.Drawing.Size(290, 6)
        '
        'miCreateExcel
        '
        Me.miCreateExcel.Name = "miCreateExcel"
        Me.miCreateExcel.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.miCreateExcel.Size = New System.Drawing.Size(293, 22)
        Me.miCreateExcel.Text = "ذخیره در اکسل"
        '
        'miExit
        '
        Me.miExit.Name = "miExit"
        Me.miExit.ShortcutKeyDisplayString = "Esc"
        Me.miExit.Size = New System.Drawing.Size(293, 22)
        Me.miExit.Text = "خروج"
        '
        'miTaxOrder
        '
        Me.miTaxOrder.Name = "miTaxOrder"
        Me.miTaxOrder.Size = New System.Drawing.Size(293, 22)
        Me.miTaxOrder.Text = "نمایش ستون‌ها به ترتیب دفاتر الکترونیکی"
        Me.miTaxOrder.Visible = False
        '
        'miTaxExcelExport
        '
        Me.miTaxExcelExport.Name = "miTaxExcelExport"
        Me.miTaxExcelExport.Size = New System.Drawing.Size(293, 22)
        Me.miTaxExcelExport.Text = "ایجاد فایل اکسل دفاتر الکترونیکی"
        Me.miTaxExcelExport.Visible = False
        '
        'lvShowSellfactor
        '
        Me.lvShowSellfactor.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvShowSellfactor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvShowSellfactor.AutoArrange = False
        Me.lvShowSellfactor.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lvShowSellfactor.CheckBoxes = True
        Me.lvShowSellfactor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        ListViewItem13.Group = ListViewGroup2
        ListViewItem13.StateImageIndex = 0
        Me.lvShowSellfactor.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13})
        Me.lvShowSellfactor.LabelWrap = False
        Me.lvShowSellfactor.Location = New System.Drawing.Point(3, 317)
        Me.lvShowSellfactor.Name = "lvShowSellfactor"
        Me.lvShowSellfactor.RightToLeftLayout = True
        Me.lvShowSellfactor.Size = New System.Drawing.Size(263, 227)
        Me.lvShowSellfactor.TabIndex = 36
        Me.lvShowSellfactor.UseCompatibleStateImageBehavior = False
        Me.lvShowSellfactor.View = System.Windows.Forms.View.SmallIcon
        Me.lvShowSellfactor.Visible = False
        '
        'ColorSelect
        '
        Me.ColorSelect.Icon = CType(resources.GetObject("ColorSelect.Icon"), System.Drawing.Icon)
        Me.ColorSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ColorSelect.SelectedColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ColorSelect.SelectedHslColor = Telerik.WinControls.HslColor.FromAhsl(0.14052287581699344R, 1.0R, 1.0R)
        '
        'LedgerShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1563, 634)
        Me.ContextMenuStrip = Me.cmMain
        Me.Controls.Add(Me.lvShowSellfactor)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlUp)
        Me.Controls.Add(Me.pnlDown)
        Me.MinimumSize = New System.Drawing.Size(800, 50)
        Me.Name = "LedgerShow"
        Me.RootElement.ApplyShapeToControl = True
        Me.Text = "نمایش دفتر"
        Me.pnlUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.btnInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnReload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.btnTaxExportExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSaveList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMainNoAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDown.ResumeLayout(False)
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        Me.pnlSelectionSum.ResumeLayout(False)
        Me.pnlSelectionSum.PerformLayout()
        CType(Me.btnShowSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUnselectAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.pnlBalanced.ResumeLayout(False)
        CType(Me.pnlKeys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKeys.ResumeLayout(False)
        Me.pnlKeys.PerformLayout()
        CType(Me.RadDropDownButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnChangeAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowOtherArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDailyBenefit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnWeightedMean, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGoods, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowSellfactor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbShowSellfactor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbDescriptionFromPersonInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAutoSaveDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSum.ResumeLayout(False)
        Me.pnlSum.PerformLayout()
        CType(Me.btnSaveConfirmed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSelectionColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTitle.ResumeLayout(False)
        Me.cmMain.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
