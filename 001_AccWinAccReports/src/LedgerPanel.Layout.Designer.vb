Partial Class LedgerPanel
    Inherits AccWin.AccTools.BaseFormRad

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate2 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate3 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate4 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate5 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.acAccountTo = New AccWin.AccTools.AccAccountFull()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.acAccount = New AccWin.AccTools.AccAccountFull()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnMoreAccount = New Telerik.WinControls.UI.RadButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.acGoodsType = New AccWin.AccTools.AccAccountFull()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtDateNow = New AccWin.AccTools.AccDateFull()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbNotSumUnreciveableCheque = New Telerik.WinControls.UI.RadCheckBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbFullAccount = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbShowEndDate = New Telerik.WinControls.UI.RadCheckBox()
        Me.pnlBriefByDate = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBriefByDateDays = New DorraTia.azNumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbBriefByDate = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbBrief = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbDetailed = New Telerik.WinControls.UI.RadRadioButton()
        Me.gbType = New System.Windows.Forms.GroupBox()
        Me.cbColapseFactors = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbColapseCheques = New Telerik.WinControls.UI.RadCheckBox()
        Me.rbTypeUnCombined = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbTypeCombined = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbTypeNormal = New Telerik.WinControls.UI.RadRadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbFromForm = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbNote = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbPermanent = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTerminator = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbInitial = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbSumOfPreviusePage = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbSumNonCashed = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbStandardBooks = New Telerik.WinControls.UI.RadCheckBox()
        Me.txtEndDateTo = New AccWin.AccTools.AccDateFull()
        Me.txtEndDateFrom = New AccWin.AccTools.AccDateFull()
        Me.txtDocTo = New DorraTia.azNumericUpDown()
        Me.txtDocFrom = New DorraTia.azNumericUpDown()
        Me.txtDateTo = New AccWin.AccTools.AccDateFull()
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection()
        Me.daDocumentGoods = New System.Data.SqlClient.SqlDataAdapter()
        Me.cmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.cbCurYear = New Telerik.WinControls.UI.RadCheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlList = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New Telerik.WinControls.UI.RadRadioButton()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tpMain = New System.Windows.Forms.TabPage()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.pnlByEnddate = New System.Windows.Forms.Panel()
        Me.cbOthers = New DorraTia.AzCombobox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.pnlByDocNoFrom = New System.Windows.Forms.Panel()
        Me.btnThisWeek = New Telerik.WinControls.UI.RadButton()
        Me.btnThisYear = New Telerik.WinControls.UI.RadButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlByDateFrom = New System.Windows.Forms.Panel()
        Me.btnThisMonth = New Telerik.WinControls.UI.RadButton()
        Me.btnToday = New Telerik.WinControls.UI.RadButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pnlByAll = New System.Windows.Forms.Panel()
        Me.pnlBy = New System.Windows.Forms.Panel()
        Me.rbByEndDate = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbByDocNo = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbByDate = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbByAll = New Telerik.WinControls.UI.RadRadioButton()
        Me.tpUnit = New System.Windows.Forms.TabPage()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tpCostCenter = New System.Windows.Forms.TabPage()
        Me.pnlProjectOption = New System.Windows.Forms.Panel()
        Me.rbProjectNaDar = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbProjectDar = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbProjectRange = New Telerik.WinControls.UI.RadRadioButton()
        Me.pnlCostCenterOption = New System.Windows.Forms.Panel()
        Me.rbCostCenterNaDar = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbCostCenterDar = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbCostCenterRange = New Telerik.WinControls.UI.RadRadioButton()
        Me.pnlProjectTo = New System.Windows.Forms.Panel()
        Me.acProjectTo = New AccWin.AccTools.AccAccountFull()
        Me.lblProjectTo = New System.Windows.Forms.Label()
        Me.pnlProjectFrom = New System.Windows.Forms.Panel()
        Me.acProjectFrom = New AccWin.AccTools.AccAccountFull()
        Me.lblProjectFrom = New System.Windows.Forms.Label()
        Me.pnlCostCenterTo = New System.Windows.Forms.Panel()
        Me.acCostCenterTo = New AccWin.AccTools.AccAccountFull()
        Me.lblCostCenterTo = New System.Windows.Forms.Label()
        Me.pnlCostCenterFrom = New System.Windows.Forms.Panel()
        Me.acCostCenterFrom = New AccWin.AccTools.AccAccountFull()
        Me.lblCostCenterFrom = New System.Windows.Forms.Label()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnShow = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.btnMoreAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.cbNotSumUnreciveableCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.cbFullAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbShowEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBriefByDate.SuspendLayout()
        CType(Me.txtBriefByDateDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbBriefByDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbBrief, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbDetailed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbType.SuspendLayout()
        CType(Me.cbColapseFactors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbColapseCheques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbTypeUnCombined, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbTypeCombined, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbTypeNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.cbFromForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPermanent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTerminator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbInitial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSumOfPreviusePage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSumNonCashed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbStandardBooks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmMain.SuspendLayout()
        CType(Me.cbCurYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcMain.SuspendLayout()
        Me.tpMain.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.pnlByEnddate.SuspendLayout()
        Me.pnlByDocNoFrom.SuspendLayout()
        CType(Me.btnThisWeek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnThisYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlByDateFrom.SuspendLayout()
        CType(Me.btnThisMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnToday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBy.SuspendLayout()
        CType(Me.rbByEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbByDocNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbByDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbByAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpUnit.SuspendLayout()
        Me.tpCostCenter.SuspendLayout()
        Me.pnlProjectOption.SuspendLayout()
        CType(Me.rbProjectNaDar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbProjectDar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbProjectRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCostCenterOption.SuspendLayout()
        CType(Me.rbCostCenterNaDar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbCostCenterDar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbCostCenterRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProjectTo.SuspendLayout()
        Me.pnlProjectFrom.SuspendLayout()
        Me.pnlCostCenterTo.SuspendLayout()
        Me.pnlCostCenterFrom.SuspendLayout()
        Me.pnlKeys.SuspendLayout()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.acAccountTo)
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(5, 439)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Panel8.Size = New System.Drawing.Size(664, 30)
        Me.Panel8.TabIndex = 4
        '
        'acAccountTo
        '
        Me.acAccountTo.AccTotal = Nothing
        Me.acAccountTo.AccType = -1
        Me.acAccountTo.AutohideButtons = False
        Me.acAccountTo.BackColor = System.Drawing.SystemColors.Control
        Me.acAccountTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acAccountTo.CodeType = AccWin.AccTools.AccTypes.CodeTypes.Detail1
        Me.acAccountTo.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acAccountTo.ControlIDs = Nothing
        Me.acAccountTo.Detail1IDs = Nothing
        Me.acAccountTo.Detail2IDs = Nothing
        Me.acAccountTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acAccountTo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acAccountTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.acAccountTo.Location = New System.Drawing.Point(3, 2)
        Me.acAccountTo.Name = "acAccountTo"
        Me.acAccountTo.ReadOnly = False
        Me.acAccountTo.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acAccountTo.RemaiderLabel = "مانده:"
        Me.acAccountTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acAccountTo.SelectedRow = Nothing
        Me.acAccountTo.SelectionLevel = 0
        Me.acAccountTo.SelectLeaf = False
        Me.acAccountTo.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acAccountTo.ShowList = True
        Me.acAccountTo.ShowRemainder = False
        Me.acAccountTo.ShowSellectType = False
        Me.acAccountTo.Size = New System.Drawing.Size(589, 25)
        Me.acAccountTo.TabIndex = 1
        Me.acAccountTo.TabStop = False
        Me.acAccountTo.TotalIDs = Nothing
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Location = New System.Drawing.Point(592, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 25)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "تا حساب:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.acAccount)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.btnMoreAccount)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(5, 409)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Panel7.Size = New System.Drawing.Size(664, 30)
        Me.Panel7.TabIndex = 3
        '
        'acAccount
        '
        Me.acAccount.AccTotal = Nothing
        Me.acAccount.AccType = -1
        Me.acAccount.AutohideButtons = False
        Me.acAccount.BackColor = System.Drawing.SystemColors.Control
        Me.acAccount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acAccount.CodeType = AccWin.AccTools.AccTypes.CodeTypes.Detail1
        Me.acAccount.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acAccount.ControlIDs = Nothing
        Me.acAccount.Detail1IDs = Nothing
        Me.acAccount.Detail2IDs = Nothing
        Me.acAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acAccount.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acAccount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.acAccount.Location = New System.Drawing.Point(32, 2)
        Me.acAccount.Name = "acAccount"
        Me.acAccount.ReadOnly = False
        Me.acAccount.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acAccount.RemaiderLabel = "مانده:"
        Me.acAccount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acAccount.SelectedRow = Nothing
        Me.acAccount.SelectionLevel = 0
        Me.acAccount.SelectLeaf = False
        Me.acAccount.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acAccount.ShowList = True
        Me.acAccount.ShowRemainder = False
        Me.acAccount.ShowSellectType = False
        Me.acAccount.Size = New System.Drawing.Size(560, 25)
        Me.acAccount.TabIndex = 0
        Me.acAccount.TotalIDs = Nothing
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Location = New System.Drawing.Point(592, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 25)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "حساب:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnMoreAccount
        '
        Me.btnMoreAccount.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnMoreAccount.Location = New System.Drawing.Point(3, 2)
        Me.btnMoreAccount.Name = "btnMoreAccount"
        Me.btnMoreAccount.Size = New System.Drawing.Size(29, 25)
        Me.btnMoreAccount.TabIndex = 2
        Me.btnMoreAccount.TabStop = False
        Me.btnMoreAccount.Text = ".&.."
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.acGoodsType)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(5, 379)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.Panel6.Size = New System.Drawing.Size(664, 30)
        Me.Panel6.TabIndex = 2
        '
        'acGoodsType
        '
        Me.acGoodsType.AccTotal = Nothing
        Me.acGoodsType.AccType = -1
        Me.acGoodsType.AutohideButtons = False
        Me.acGoodsType.BackColor = System.Drawing.SystemColors.Control
        Me.acGoodsType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acGoodsType.CodeType = AccWin.AccTools.AccTypes.CodeTypes.Detail1
        Me.acGoodsType.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acGoodsType.ControlIDs = Nothing
        Me.acGoodsType.Detail1IDs = Nothing
        Me.acGoodsType.Detail2IDs = Nothing
        Me.acGoodsType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acGoodsType.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acGoodsType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.acGoodsType.Location = New System.Drawing.Point(3, 2)
        Me.acGoodsType.Name = "acGoodsType"
        Me.acGoodsType.ReadOnly = False
        Me.acGoodsType.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acGoodsType.RemaiderLabel = "مانده:"
        Me.acGoodsType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acGoodsType.SelectedRow = Nothing
        Me.acGoodsType.SelectionLevel = 0
        Me.acGoodsType.SelectLeaf = False
        Me.acGoodsType.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acGoodsType.ShowList = True
        Me.acGoodsType.ShowRemainder = False
        Me.acGoodsType.ShowSellectType = False
        Me.acGoodsType.Size = New System.Drawing.Size(589, 25)
        Me.acGoodsType.TabIndex = 1
        Me.acGoodsType.TotalIDs = Nothing
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Location = New System.Drawing.Point(592, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 25)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "نوع كالا:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtDateNow)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.cbNotSumUnreciveableCheque)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(5, 346)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel5.Size = New System.Drawing.Size(664, 33)
        Me.Panel5.TabIndex = 1
        '
        'txtDateNow
        '
        Me.txtDateNow.BackColor = System.Drawing.SystemColors.Control
        Me.txtDateNow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PersianDate1.GeorgianStr = "2006/02/17"
        PersianDate1.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate1.Ticks = CType(632757312000000000, Long)
        Me.txtDateNow.DateValue = PersianDate1
        Me.txtDateNow.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateNow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateNow.GeorgianStr = "2006/02/17"
        Me.txtDateNow.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateNow.IsShamsi = True
        Me.txtDateNow.Location = New System.Drawing.Point(199, 3)
        Me.txtDateNow.Mask = "00/00/00"
        Me.txtDateNow.Name = "txtDateNow"
        Me.txtDateNow.ReadOnly = False
        Me.txtDateNow.Size = New System.Drawing.Size(140, 27)
        Me.txtDateNow.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(339, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 27)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "تاریخ سررسید:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbNotSumUnreciveableCheque
        '
        Me.cbNotSumUnreciveableCheque.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbNotSumUnreciveableCheque.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cbNotSumUnreciveableCheque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbNotSumUnreciveableCheque.Location = New System.Drawing.Point(456, 3)
        Me.cbNotSumUnreciveableCheque.Name = "cbNotSumUnreciveableCheque"
        Me.cbNotSumUnreciveableCheque.Size = New System.Drawing.Size(205, 27)
        Me.cbNotSumUnreciveableCheque.TabIndex = 0
        Me.cbNotSumUnreciveableCheque.Text = "چک‌های سررسید نشده جمع نشوند"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox4)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbType)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox3)
        Me.FlowLayoutPanel1.Controls.Add(Me.cbSumOfPreviusePage)
        Me.FlowLayoutPanel1.Controls.Add(Me.cbSumNonCashed)
        Me.FlowLayoutPanel1.Controls.Add(Me.cbStandardBooks)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(5, 132)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(664, 207)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbFullAccount)
        Me.GroupBox4.Controls.Add(Me.cbShowEndDate)
        Me.GroupBox4.Controls.Add(Me.pnlBriefByDate)
        Me.GroupBox4.Controls.Add(Me.rbBriefByDate)
        Me.GroupBox4.Controls.Add(Me.rbBrief)
        Me.GroupBox4.Controls.Add(Me.rbDetailed)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox4.Location = New System.Drawing.Point(461, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 175)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "فرم گزارش"
        '
        'cbFullAccount
        '
        Me.cbFullAccount.AutoSize = False
        Me.cbFullAccount.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbFullAccount.Enabled = False
        Me.cbFullAccount.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFullAccount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbFullAccount.Location = New System.Drawing.Point(3, 147)
        Me.cbFullAccount.Name = "cbFullAccount"
        Me.cbFullAccount.Size = New System.Drawing.Size(194, 18)
        Me.cbFullAccount.TabIndex = 5
        Me.cbFullAccount.Text = "خلاصه سازی در آخرین سطح"
        '
        'cbShowEndDate
        '
        Me.cbShowEndDate.AutoSize = False
        Me.cbShowEndDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbShowEndDate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbShowEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbShowEndDate.Location = New System.Drawing.Point(3, 123)
        Me.cbShowEndDate.Name = "cbShowEndDate"
        Me.cbShowEndDate.Size = New System.Drawing.Size(194, 24)
        Me.cbShowEndDate.TabIndex = 4
        Me.cbShowEndDate.Text = "نمایش ستون سررسید"
        '
        'pnlBriefByDate
        '
        Me.pnlBriefByDate.Controls.Add(Me.Label2)
        Me.pnlBriefByDate.Controls.Add(Me.txtBriefByDateDays)
        Me.pnlBriefByDate.Controls.Add(Me.Label1)
        Me.pnlBriefByDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBriefByDate.Location = New System.Drawing.Point(3, 93)
        Me.pnlBriefByDate.Name = "pnlBriefByDate"
        Me.pnlBriefByDate.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlBriefByDate.Size = New System.Drawing.Size(194, 30)
        Me.pnlBriefByDate.TabIndex = 3
        Me.pnlBriefByDate.Visible = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "روزه"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBriefByDateDays
        '
        Me.txtBriefByDateDays.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBriefByDateDays.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txtBriefByDateDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBriefByDateDays.Location = New System.Drawing.Point(60, 3)
        Me.txtBriefByDateDays.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.txtBriefByDateDays.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtBriefByDateDays.Name = "txtBriefByDateDays"
        Me.txtBriefByDateDays.Size = New System.Drawing.Size(68, 29)
        Me.txtBriefByDateDays.TabIndex = 1
        Me.txtBriefByDateDays.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(128, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "فاصله:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbBriefByDate
        '
        Me.rbBriefByDate.AutoSize = False
        Me.rbBriefByDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbBriefByDate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBriefByDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbBriefByDate.Location = New System.Drawing.Point(3, 69)
        Me.rbBriefByDate.Name = "rbBriefByDate"
        Me.rbBriefByDate.Size = New System.Drawing.Size(194, 24)
        Me.rbBriefByDate.TabIndex = 2
        Me.rbBriefByDate.Text = "خلاصه به تفکیک تاریخ"
        '
        'rbBrief
        '
        Me.rbBrief.AutoSize = False
        Me.rbBrief.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbBrief.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBrief.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbBrief.Location = New System.Drawing.Point(3, 45)
        Me.rbBrief.Name = "rbBrief"
        Me.rbBrief.Size = New System.Drawing.Size(194, 24)
        Me.rbBrief.TabIndex = 1
        Me.rbBrief.Text = "خلاصه به تفكیك سند"
        '
        'rbDetailed
        '
        Me.rbDetailed.AutoSize = False
        Me.rbDetailed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbDetailed.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbDetailed.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDetailed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbDetailed.Location = New System.Drawing.Point(3, 21)
        Me.rbDetailed.Name = "rbDetailed"
        Me.rbDetailed.Size = New System.Drawing.Size(194, 24)
        Me.rbDetailed.TabIndex = 0
        Me.rbDetailed.Text = "تفصیلی"
        Me.rbDetailed.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'gbType
        '
        Me.gbType.Controls.Add(Me.cbColapseFactors)
        Me.gbType.Controls.Add(Me.cbColapseCheques)
        Me.gbType.Controls.Add(Me.rbTypeUnCombined)
        Me.gbType.Controls.Add(Me.rbTypeCombined)
        Me.gbType.Controls.Add(Me.rbTypeNormal)
        Me.gbType.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbType.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbType.Location = New System.Drawing.Point(255, 3)
        Me.gbType.Name = "gbType"
        Me.gbType.Size = New System.Drawing.Size(200, 150)
        Me.gbType.TabIndex = 1
        Me.gbType.TabStop = False
        Me.gbType.Text = "شیوه گزارش"
        '
        'cbColapseFactors
        '
        Me.cbColapseFactors.AutoSize = False
        Me.cbColapseFactors.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbColapseFactors.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbColapseFactors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbColapseFactors.Location = New System.Drawing.Point(3, 117)
        Me.cbColapseFactors.Name = "cbColapseFactors"
        Me.cbColapseFactors.Size = New System.Drawing.Size(194, 24)
        Me.cbColapseFactors.TabIndex = 4
        Me.cbColapseFactors.Text = "تركیب فاکتورهای فروش"
        Me.cbColapseFactors.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'cbColapseCheques
        '
        Me.cbColapseCheques.AutoSize = False
        Me.cbColapseCheques.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbColapseCheques.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbColapseCheques.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbColapseCheques.Location = New System.Drawing.Point(3, 93)
        Me.cbColapseCheques.Name = "cbColapseCheques"
        Me.cbColapseCheques.Size = New System.Drawing.Size(194, 24)
        Me.cbColapseCheques.TabIndex = 3
        Me.cbColapseCheques.Text = "تركیب چک‌های هر سند"
        '
        'rbTypeUnCombined
        '
        Me.rbTypeUnCombined.AutoSize = False
        Me.rbTypeUnCombined.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbTypeUnCombined.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTypeUnCombined.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbTypeUnCombined.Location = New System.Drawing.Point(3, 69)
        Me.rbTypeUnCombined.Name = "rbTypeUnCombined"
        Me.rbTypeUnCombined.Size = New System.Drawing.Size(194, 24)
        Me.rbTypeUnCombined.TabIndex = 2
        Me.rbTypeUnCombined.Text = "ترکیبی (ادغام نشده)"
        '
        'rbTypeCombined
        '
        Me.rbTypeCombined.AutoSize = False
        Me.rbTypeCombined.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbTypeCombined.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTypeCombined.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbTypeCombined.Location = New System.Drawing.Point(3, 45)
        Me.rbTypeCombined.Name = "rbTypeCombined"
        Me.rbTypeCombined.Size = New System.Drawing.Size(194, 24)
        Me.rbTypeCombined.TabIndex = 1
        Me.rbTypeCombined.Text = "تركیبی (ادغام شده)"
        '
        'rbTypeNormal
        '
        Me.rbTypeNormal.AutoSize = False
        Me.rbTypeNormal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbTypeNormal.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbTypeNormal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTypeNormal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbTypeNormal.Location = New System.Drawing.Point(3, 21)
        Me.rbTypeNormal.Name = "rbTypeNormal"
        Me.rbTypeNormal.Size = New System.Drawing.Size(194, 24)
        Me.rbTypeNormal.TabIndex = 0
        Me.rbTypeNormal.Text = "معمولی"
        Me.rbTypeNormal.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbFromForm)
        Me.GroupBox3.Controls.Add(Me.cbNote)
        Me.GroupBox3.Controls.Add(Me.cbPermanent)
        Me.GroupBox3.Controls.Add(Me.cbTerminator)
        Me.GroupBox3.Controls.Add(Me.cbInitial)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox3.Location = New System.Drawing.Point(49, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 150)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "استفاده از اسناد"
        '
        'cbFromForm
        '
        Me.cbFromForm.AutoSize = False
        Me.cbFromForm.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.cbFromForm.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbFromForm.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFromForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbFromForm.IsThreeState = True
        Me.cbFromForm.Location = New System.Drawing.Point(3, 117)
        Me.cbFromForm.Name = "cbFromForm"
        Me.cbFromForm.Size = New System.Drawing.Size(194, 24)
        Me.cbFromForm.TabIndex = 4
        Me.cbFromForm.Text = "نمایش همه (دستی و فرم)"
        Me.cbFromForm.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Indeterminate
        '
        'cbNote
        '
        Me.cbNote.AutoSize = False
        Me.cbNote.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbNote.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbNote.Location = New System.Drawing.Point(3, 93)
        Me.cbNote.Name = "cbNote"
        Me.cbNote.Size = New System.Drawing.Size(194, 24)
        Me.cbNote.TabIndex = 3
        Me.cbNote.Text = "یادداشت"
        '
        'cbPermanent
        '
        Me.cbPermanent.AutoSize = False
        Me.cbPermanent.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbPermanent.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPermanent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbPermanent.Location = New System.Drawing.Point(3, 69)
        Me.cbPermanent.Name = "cbPermanent"
        Me.cbPermanent.Size = New System.Drawing.Size(194, 24)
        Me.cbPermanent.TabIndex = 2
        Me.cbPermanent.Text = "قطعی شده"
        '
        'cbTerminator
        '
        Me.cbTerminator.AutoSize = False
        Me.cbTerminator.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTerminator.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbTerminator.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTerminator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbTerminator.Location = New System.Drawing.Point(3, 45)
        Me.cbTerminator.Name = "cbTerminator"
        Me.cbTerminator.Size = New System.Drawing.Size(194, 24)
        Me.cbTerminator.TabIndex = 1
        Me.cbTerminator.Text = "اختتامیه"
        Me.cbTerminator.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbInitial
        '
        Me.cbInitial.AutoSize = False
        Me.cbInitial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbInitial.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbInitial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbInitial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbInitial.Location = New System.Drawing.Point(3, 21)
        Me.cbInitial.Name = "cbInitial"
        Me.cbInitial.Size = New System.Drawing.Size(194, 24)
        Me.cbInitial.TabIndex = 0
        Me.cbInitial.Text = "افتتاحیه"
        Me.cbInitial.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbSumOfPreviusePage
        '
        Me.cbSumOfPreviusePage.AutoSize = False
        Me.cbSumOfPreviusePage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSumOfPreviusePage.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbSumOfPreviusePage.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cbSumOfPreviusePage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbSumOfPreviusePage.Location = New System.Drawing.Point(461, 184)
        Me.cbSumOfPreviusePage.Name = "cbSumOfPreviusePage"
        Me.cbSumOfPreviusePage.Size = New System.Drawing.Size(200, 20)
        Me.cbSumOfPreviusePage.TabIndex = 3
        Me.cbSumOfPreviusePage.Text = "نقل به صفحه بعد"
        Me.cbSumOfPreviusePage.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbSumNonCashed
        '
        Me.cbSumNonCashed.AutoSize = False
        Me.cbSumNonCashed.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbSumNonCashed.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cbSumNonCashed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbSumNonCashed.Location = New System.Drawing.Point(243, 184)
        Me.cbSumNonCashed.Name = "cbSumNonCashed"
        Me.cbSumNonCashed.Size = New System.Drawing.Size(212, 20)
        Me.cbSumNonCashed.TabIndex = 4
        Me.cbSumNonCashed.Text = "چک‌های وصول نشده جمع نشوند"
        '
        'cbStandardBooks
        '
        Me.cbStandardBooks.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbStandardBooks.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbStandardBooks.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbStandardBooks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStandardBooks.Location = New System.Drawing.Point(119, 184)
        Me.cbStandardBooks.Name = "cbStandardBooks"
        Me.cbStandardBooks.Size = New System.Drawing.Size(118, 20)
        Me.cbStandardBooks.TabIndex = 5
        Me.cbStandardBooks.Text = "به ترتیب استاندارد"
        Me.cbStandardBooks.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'txtEndDateTo
        '
        Me.txtEndDateTo.BackColor = System.Drawing.SystemColors.Control
        Me.txtEndDateTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PersianDate2.GeorgianStr = "2007/01/05"
        PersianDate2.GeorgianValue = New Date(2007, 1, 5, 0, 0, 0, 0)
        PersianDate2.Ticks = CType(633035520000000000, Long)
        Me.txtEndDateTo.DateValue = PersianDate2
        Me.txtEndDateTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtEndDateTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtEndDateTo.GeorgianStr = "2007/01/05"
        Me.txtEndDateTo.GeorgianValue = New Date(2007, 1, 5, 0, 0, 0, 0)
        Me.txtEndDateTo.IsShamsi = True
        Me.txtEndDateTo.Location = New System.Drawing.Point(103, 3)
        Me.txtEndDateTo.Mask = "00/00/00"
        Me.txtEndDateTo.Name = "txtEndDateTo"
        Me.txtEndDateTo.ReadOnly = False
        Me.txtEndDateTo.Size = New System.Drawing.Size(140, 27)
        Me.txtEndDateTo.TabIndex = 3
        '
        'txtEndDateFrom
        '
        Me.txtEndDateFrom.BackColor = System.Drawing.SystemColors.Control
        Me.txtEndDateFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PersianDate3.GeorgianStr = "2006/02/17"
        PersianDate3.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate3.Ticks = CType(632757312000000000, Long)
        Me.txtEndDateFrom.DateValue = PersianDate3
        Me.txtEndDateFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtEndDateFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtEndDateFrom.GeorgianStr = "2006/02/17"
        Me.txtEndDateFrom.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtEndDateFrom.IsShamsi = True
        Me.txtEndDateFrom.Location = New System.Drawing.Point(315, 3)
        Me.txtEndDateFrom.Mask = "00/00/00"
        Me.txtEndDateFrom.Name = "txtEndDateFrom"
        Me.txtEndDateFrom.ReadOnly = False
        Me.txtEndDateFrom.Size = New System.Drawing.Size(140, 27)
        Me.txtEndDateFrom.TabIndex = 1
        '
        'txtDocTo
        '
        Me.txtDocTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDocTo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDocTo.Location = New System.Drawing.Point(103, 3)
        Me.txtDocTo.Name = "txtDocTo"
        Me.txtDocTo.Size = New System.Drawing.Size(140, 29)
        Me.txtDocTo.TabIndex = 3
        '
        'txtDocFrom
        '
        Me.txtDocFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDocFrom.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDocFrom.Location = New System.Drawing.Point(315, 3)
        Me.txtDocFrom.Name = "txtDocFrom"
        Me.txtDocFrom.Size = New System.Drawing.Size(140, 29)
        Me.txtDocFrom.TabIndex = 1
        '
        'txtDateTo
        '
        Me.txtDateTo.BackColor = System.Drawing.SystemColors.Control
        Me.txtDateTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PersianDate4.GeorgianStr = "2007/01/05"
        PersianDate4.GeorgianValue = New Date(2007, 1, 5, 0, 0, 0, 0)
        PersianDate4.Ticks = CType(633035520000000000, Long)
        Me.txtDateTo.DateValue = PersianDate4
        Me.txtDateTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateTo.GeorgianStr = "2007/01/05"
        Me.txtDateTo.GeorgianValue = New Date(2007, 1, 5, 0, 0, 0, 0)
        Me.txtDateTo.IsShamsi = True
        Me.txtDateTo.Location = New System.Drawing.Point(103, 3)
        Me.txtDateTo.Mask = "00/00/00"
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.ReadOnly = False
        Me.txtDateTo.Size = New System.Drawing.Size(140, 27)
        Me.txtDateTo.TabIndex = 3
        '
        'txtDateFrom
        '
        Me.txtDateFrom.BackColor = System.Drawing.SystemColors.Control
        Me.txtDateFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PersianDate5.GeorgianStr = "2006/02/17"
        PersianDate5.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate5.Ticks = CType(632757312000000000, Long)
        Me.txtDateFrom.DateValue = PersianDate5
        Me.txtDateFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateFrom.GeorgianStr = "2006/02/17"
        Me.txtDateFrom.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateFrom.IsShamsi = True
        Me.txtDateFrom.Location = New System.Drawing.Point(315, 3)
        Me.txtDateFrom.Mask = "00/00/00"
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.ReadOnly = False
        Me.txtDateFrom.Size = New System.Drawing.Size(140, 27)
        Me.txtDateFrom.TabIndex = 1
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT * FROM AccDocumentGoodsPhase2 WITH(NOLOCK) "
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "Data Source=.;Initial Catalog=""Sample Trading 015"";Integrated Security=True"
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'daDocumentGoods
        '
        Me.daDocumentGoods.SelectCommand = Me.SqlSelectCommand1
        Me.daDocumentGoods.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "AccDocumentGoodsPhase2", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Number", "Number"), New System.Data.Common.DataColumnMapping("UserNumber", "UserNumber"), New System.Data.Common.DataColumnMapping("DocDate", "DocDate"), New System.Data.Common.DataColumnMapping("Flags", "Flags"), New System.Data.Common.DataColumnMapping("IsPermanent", "IsPermanent"), New System.Data.Common.DataColumnMapping("ItemID", "ItemID"), New System.Data.Common.DataColumnMapping("TotalID", "TotalID"), New System.Data.Common.DataColumnMapping("ControlID", "ControlID"), New System.Data.Common.DataColumnMapping("DetailID1", "DetailID1"), New System.Data.Common.DataColumnMapping("DetailID2", "DetailID2"), New System.Data.Common.DataColumnMapping("Credit", "Credit"), New System.Data.Common.DataColumnMapping("Debit", "Debit"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Selected", "Selected"), New System.Data.Common.DataColumnMapping("DocDatePer", "DocDatePer"), New System.Data.Common.DataColumnMapping("TotalCode", "TotalCode"), New System.Data.Common.DataColumnMapping("ControlCode", "ControlCode"), New System.Data.Common.DataColumnMapping("DetailCode1", "DetailCode1"), New System.Data.Common.DataColumnMapping("DetailCode", "DetailCode"), New System.Data.Common.DataColumnMapping("AccTitle", "AccTitle"), New System.Data.Common.DataColumnMapping("RelationID", "RelationID"), New System.Data.Common.DataColumnMapping("ShowOrder", "ShowOrder")})})
        '
        'cmMain
        '
        Me.cmMain.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miShow, Me.miPrint})
        Me.cmMain.Name = "ContextMenuStrip1"
        Me.cmMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmMain.Size = New System.Drawing.Size(139, 48)
        Me.cmMain.Text = "fc"
        '
        'miShow
        '
        Me.miShow.Name = "miShow"
        Me.miShow.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.miShow.Size = New System.Drawing.Size(138, 22)
        Me.miShow.Text = "نمایش"
        '
        'miPrint
        '
        Me.miPrint.Name = "miPrint"
        Me.miPrint.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.miPrint.Size = New System.Drawing.Size(138, 22)
        Me.miPrint.Text = "چاپ"
        '
        'cbCurYear
        '
        Me.cbCurYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbCurYear.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cbCurYear.Location = New System.Drawing.Point(5, 451)
        Me.cbCurYear.Name = "cbCurYear"
        Me.cbCurYear.Size = New System.Drawing.Size(79, 18)
        Me.cbCurYear.TabIndex = 0
        Me.cbCurYear.Text = "فقط سال 85"
        Me.cbCurYear.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'pnlList
        '
        Me.pnlList.AutoScroll = True
        Me.pnlList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlList.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pnlList.Location = New System.Drawing.Point(5, 34)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Padding = New System.Windows.Forms.Padding(3, 3, 5, 23)
        Me.pnlList.Size = New System.Drawing.Size(664, 417)
        Me.pnlList.TabIndex = 3
        Me.pnlList.Text = "شركت/واحدهای موجود"
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1.Font = New System.Drawing.Font("B Traffic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton1.Location = New System.Drawing.Point(7, 84)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(213, 27)
        Me.RadioButton1.TabIndex = 0
        '
        'tcMain
        '
        Me.tcMain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcMain.Controls.Add(Me.tpMain)
        Me.tcMain.Controls.Add(Me.tpUnit)
        Me.tcMain.Controls.Add(Me.tpCostCenter)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.HotTrack = True
        Me.tcMain.Location = New System.Drawing.Point(5, 0)
        Me.tcMain.Margin = New System.Windows.Forms.Padding(10)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.RightToLeftLayout = True
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(682, 503)
        Me.tcMain.TabIndex = 0
        '
        'tpMain
        '
        Me.tpMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tpMain.Controls.Add(Me.Panel5)
        Me.tpMain.Controls.Add(Me.Panel6)
        Me.tpMain.Controls.Add(Me.Panel7)
        Me.tpMain.Controls.Add(Me.Panel8)
        Me.tpMain.Controls.Add(Me.FlowLayoutPanel1)
        Me.tpMain.Controls.Add(Me.pnlTop)
        Me.tpMain.Location = New System.Drawing.Point(4, 25)
        Me.tpMain.Name = "tpMain"
        Me.tpMain.Padding = New System.Windows.Forms.Padding(5)
        Me.tpMain.Size = New System.Drawing.Size(674, 474)
        Me.tpMain.TabIndex = 0
        Me.tpMain.Text = "اصلی"
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.pnlByEnddate)
        Me.pnlTop.Controls.Add(Me.pnlByDocNoFrom)
        Me.pnlTop.Controls.Add(Me.pnlByDateFrom)
        Me.pnlTop.Controls.Add(Me.pnlByAll)
        Me.pnlTop.Controls.Add(Me.pnlBy)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(5, 5)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(664, 127)
        Me.pnlTop.TabIndex = 13
        '
        'pnlByEnddate
        '
        Me.pnlByEnddate.Controls.Add(Me.cbOthers)
        Me.pnlByEnddate.Controls.Add(Me.txtEndDateTo)
        Me.pnlByEnddate.Controls.Add(Me.Label18)
        Me.pnlByEnddate.Controls.Add(Me.txtEndDateFrom)
        Me.pnlByEnddate.Controls.Add(Me.Label19)
        Me.pnlByEnddate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlByEnddate.Location = New System.Drawing.Point(0, 94)
        Me.pnlByEnddate.Name = "pnlByEnddate"
        Me.pnlByEnddate.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.pnlByEnddate.Size = New System.Drawing.Size(532, 33)
        Me.pnlByEnddate.TabIndex = 3
        '
        'cbOthers
        '
        Me.cbOthers.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbOthers.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbOthers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbOthers.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOthers.FormattingEnabled = True
        Me.cbOthers.Items.AddRange(New Object() {"بهار", "تابستان", "پاییز", "زمستان", "فروردین", "اردیبهشت", "خرداد", "تیر", "مرداد", "شهریور", "مهر", "آبان", "آذر", "دی", "بهمن", "اسفند"})
        Me.cbOthers.Location = New System.Drawing.Point(5, 3)
        Me.cbOthers.Name = "cbOthers"
        Me.cbOthers.Searchable = False
        Me.cbOthers.Size = New System.Drawing.Size(98, 25)
        Me.cbOthers.TabIndex = 33
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(243, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 27)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "تا تاریخ: "
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(455, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 27)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "از تاریخ: "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlByDocNoFrom
        '
        Me.pnlByDocNoFrom.Controls.Add(Me.btnThisWeek)
        Me.pnlByDocNoFrom.Controls.Add(Me.btnThisYear)
        Me.pnlByDocNoFrom.Controls.Add(Me.txtDocTo)
        Me.pnlByDocNoFrom.Controls.Add(Me.Label13)
        Me.pnlByDocNoFrom.Controls.Add(Me.txtDocFrom)
        Me.pnlByDocNoFrom.Controls.Add(Me.Label14)
        Me.pnlByDocNoFrom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlByDocNoFrom.Location = New System.Drawing.Point(0, 61)
        Me.pnlByDocNoFrom.Name = "pnlByDocNoFrom"
        Me.pnlByDocNoFrom.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.pnlByDocNoFrom.Size = New System.Drawing.Size(532, 33)
        Me.pnlByDocNoFrom.TabIndex = 2
        '
        'btnThisWeek
        '
        Me.btnThisWeek.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnThisWeek.Location = New System.Drawing.Point(1, 3)
        Me.btnThisWeek.Name = "btnThisWeek"
        Me.btnThisWeek.Size = New System.Drawing.Size(51, 27)
        Me.btnThisWeek.TabIndex = 5
        Me.btnThisWeek.Text = "از شنبه"
        '
        'btnThisYear
        '
        Me.btnThisYear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnThisYear.Location = New System.Drawing.Point(52, 3)
        Me.btnThisYear.Name = "btnThisYear"
        Me.btnThisYear.Size = New System.Drawing.Size(51, 27)
        Me.btnThisYear.TabIndex = 4
        Me.btnThisYear.Text = "سال ۱۴۰۴"
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(243, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 27)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "تا سـند:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(455, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 27)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "از سـند:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlByDateFrom
        '
        Me.pnlByDateFrom.Controls.Add(Me.btnThisMonth)
        Me.pnlByDateFrom.Controls.Add(Me.btnToday)
        Me.pnlByDateFrom.Controls.Add(Me.txtDateTo)
        Me.pnlByDateFrom.Controls.Add(Me.Label15)
        Me.pnlByDateFrom.Controls.Add(Me.txtDateFrom)
        Me.pnlByDateFrom.Controls.Add(Me.Label16)
        Me.pnlByDateFrom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlByDateFrom.Location = New System.Drawing.Point(0, 28)
        Me.pnlByDateFrom.Name = "pnlByDateFrom"
        Me.pnlByDateFrom.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.pnlByDateFrom.Size = New System.Drawing.Size(532, 33)
        Me.pnlByDateFrom.TabIndex = 1
        '
        'btnThisMonth
        '
        Me.btnThisMonth.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnThisMonth.Location = New System.Drawing.Point(1, 3)
        Me.btnThisMonth.Name = "btnThisMonth"
        Me.btnThisMonth.Size = New System.Drawing.Size(51, 27)
        Me.btnThisMonth.TabIndex = 4
        Me.btnThisMonth.Text = "ماه جاری"
        '
        'btnToday
        '
        Me.btnToday.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnToday.Location = New System.Drawing.Point(52, 3)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(51, 27)
        Me.btnToday.TabIndex = 3
        Me.btnToday.Text = "امروز"
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(243, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 27)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "تا تاریخ: "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(455, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 27)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "از تاریخ: "
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlByAll
        '
        Me.pnlByAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlByAll.Location = New System.Drawing.Point(0, 0)
        Me.pnlByAll.Name = "pnlByAll"
        Me.pnlByAll.Padding = New System.Windows.Forms.Padding(5, 2, 50, 2)
        Me.pnlByAll.Size = New System.Drawing.Size(532, 28)
        Me.pnlByAll.TabIndex = 0
        '
        'pnlBy
        '
        Me.pnlBy.Controls.Add(Me.rbByEndDate)
        Me.pnlBy.Controls.Add(Me.rbByDocNo)
        Me.pnlBy.Controls.Add(Me.rbByDate)
        Me.pnlBy.Controls.Add(Me.rbByAll)
        Me.pnlBy.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBy.Location = New System.Drawing.Point(532, 0)
        Me.pnlBy.Name = "pnlBy"
        Me.pnlBy.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.pnlBy.Size = New System.Drawing.Size(132, 127)
        Me.pnlBy.TabIndex = 11
        '
        'rbByEndDate
        '
        Me.rbByEndDate.AutoSize = False
        Me.rbByEndDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbByEndDate.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rbByEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByEndDate.Location = New System.Drawing.Point(2, 94)
        Me.rbByEndDate.Name = "rbByEndDate"
        Me.rbByEndDate.Size = New System.Drawing.Size(130, 33)
        Me.rbByEndDate.TabIndex = 2
        Me.rbByEndDate.Text = "بر اساس سررسید:"
        '
        'rbByDocNo
        '
        Me.rbByDocNo.AutoSize = False
        Me.rbByDocNo.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbByDocNo.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rbByDocNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByDocNo.Location = New System.Drawing.Point(2, 61)
        Me.rbByDocNo.Name = "rbByDocNo"
        Me.rbByDocNo.Size = New System.Drawing.Size(130, 33)
        Me.rbByDocNo.TabIndex = 3
        Me.rbByDocNo.Text = "بر اساس سند:"
        '
        'rbByDate
        '
        Me.rbByDate.AutoSize = False
        Me.rbByDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbByDate.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rbByDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByDate.Location = New System.Drawing.Point(2, 28)
        Me.rbByDate.Name = "rbByDate"
        Me.rbByDate.Size = New System.Drawing.Size(130, 33)
        Me.rbByDate.TabIndex = 1
        Me.rbByDate.Text = "بر اساس تاریخ: "
        '
        'rbByAll
        '
        Me.rbByAll.AutoSize = False
        Me.rbByAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbByAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbByAll.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rbByAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByAll.Location = New System.Drawing.Point(2, 0)
        Me.rbByAll.Name = "rbByAll"
        Me.rbByAll.Size = New System.Drawing.Size(130, 28)
        Me.rbByAll.TabIndex = 0
        Me.rbByAll.Text = "ه&مه"
        Me.rbByAll.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'tpUnit
        '
        Me.tpUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tpUnit.Controls.Add(Me.pnlList)
        Me.tpUnit.Controls.Add(Me.Label17)
        Me.tpUnit.Controls.Add(Me.cbCurYear)
        Me.tpUnit.Location = New System.Drawing.Point(4, 25)
        Me.tpUnit.Name = "tpUnit"
        Me.tpUnit.Padding = New System.Windows.Forms.Padding(5)
        Me.tpUnit.Size = New System.Drawing.Size(674, 474)
        Me.tpUnit.TabIndex = 1
        Me.tpUnit.Text = "انتخاب شرکت/واحد حسابداری"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Location = New System.Drawing.Point(5, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(664, 29)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "شركت/واحدهای موجود:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpCostCenter
        '
        Me.tpCostCenter.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tpCostCenter.Controls.Add(Me.pnlProjectOption)
        Me.tpCostCenter.Controls.Add(Me.pnlCostCenterOption)
        Me.tpCostCenter.Controls.Add(Me.pnlProjectTo)
        Me.tpCostCenter.Controls.Add(Me.pnlProjectFrom)
        Me.tpCostCenter.Controls.Add(Me.pnlCostCenterTo)
        Me.tpCostCenter.Controls.Add(Me.pnlCostCenterFrom)
        Me.tpCostCenter.Location = New System.Drawing.Point(4, 25)
        Me.tpCostCenter.Name = "tpCostCenter"
        Me.tpCostCenter.Padding = New System.Windows.Forms.Padding(5)
        Me.tpCostCenter.Size = New System.Drawing.Size(674, 474)
        Me.tpCostCenter.TabIndex = 3
        Me.tpCostCenter.Text = "مرکز هزینه"
        '
        'pnlProjectOption
        '
        Me.pnlProjectOption.Controls.Add(Me.rbProjectNaDar)
        Me.pnlProjectOption.Controls.Add(Me.rbProjectDar)
        Me.pnlProjectOption.Controls.Add(Me.rbProjectRange)
        Me.pnlProjectOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlProjectOption.Location = New System.Drawing.Point(5, 257)
        Me.pnlProjectOption.Name = "pnlProjectOption"
        Me.pnlProjectOption.Padding = New System.Windows.Forms.Padding(0, 2, 10, 0)
        Me.pnlProjectOption.Size = New System.Drawing.Size(664, 120)
        Me.pnlProjectOption.TabIndex = 5
        '
        'rbProjectNaDar
        '
        Me.rbProjectNaDar.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbProjectNaDar.Location = New System.Drawing.Point(0, 38)
        Me.rbProjectNaDar.Name = "rbProjectNaDar"
        Me.rbProjectNaDar.Size = New System.Drawing.Size(69, 18)
        Me.rbProjectNaDar.TabIndex = 2
        Me.rbProjectNaDar.Text = "بدون پروژه"
        '
        'rbProjectDar
        '
        Me.rbProjectDar.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbProjectDar.Location = New System.Drawing.Point(0, 20)
        Me.rbProjectDar.Name = "rbProjectDar"
        Me.rbProjectDar.Size = New System.Drawing.Size(94, 18)
        Me.rbProjectDar.TabIndex = 1
        Me.rbProjectDar.Text = "دارای مرکز پروژه"
        '
        'rbProjectRange
        '
        Me.rbProjectRange.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbProjectRange.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbProjectRange.Location = New System.Drawing.Point(0, 2)
        Me.rbProjectRange.Name = "rbProjectRange"
        Me.rbProjectRange.Size = New System.Drawing.Size(654, 18)
        Me.rbProjectRange.TabIndex = 0
        Me.rbProjectRange.Text = "محدوده پروژه مشخص شده"
        Me.rbProjectRange.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'pnlCostCenterOption
        '
        Me.pnlCostCenterOption.Controls.Add(Me.rbCostCenterNaDar)
        Me.pnlCostCenterOption.Controls.Add(Me.rbCostCenterDar)
        Me.pnlCostCenterOption.Controls.Add(Me.rbCostCenterRange)
        Me.pnlCostCenterOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCostCenterOption.Location = New System.Drawing.Point(5, 137)
        Me.pnlCostCenterOption.Name = "pnlCostCenterOption"
        Me.pnlCostCenterOption.Padding = New System.Windows.Forms.Padding(0, 2, 10, 0)
        Me.pnlCostCenterOption.Size = New System.Drawing.Size(664, 120)
        Me.pnlCostCenterOption.TabIndex = 4
        '
        'rbCostCenterNaDar
        '
        Me.rbCostCenterNaDar.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbCostCenterNaDar.Location = New System.Drawing.Point(0, 38)
        Me.rbCostCenterNaDar.Name = "rbCostCenterNaDar"
        Me.rbCostCenterNaDar.Size = New System.Drawing.Size(96, 18)
        Me.rbCostCenterNaDar.TabIndex = 2
        Me.rbCostCenterNaDar.Text = "بدون مرکز هزینه"
        '
        'rbCostCenterDar
        '
        Me.rbCostCenterDar.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbCostCenterDar.Location = New System.Drawing.Point(0, 20)
        Me.rbCostCenterDar.Name = "rbCostCenterDar"
        Me.rbCostCenterDar.Size = New System.Drawing.Size(97, 18)
        Me.rbCostCenterDar.TabIndex = 1
        Me.rbCostCenterDar.Text = "دارای مرکز هزینه"
        '
        'rbCostCenterRange
        '
        Me.rbCostCenterRange.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbCostCenterRange.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbCostCenterRange.Location = New System.Drawing.Point(0, 2)
        Me.rbCostCenterRange.Name = "rbCostCenterRange"
        Me.rbCostCenterRange.Size = New System.Drawing.Size(654, 18)
        Me.rbCostCenterRange.TabIndex = 0
        Me.rbCostCenterRange.Text = "محدوده مرکز هزینه مشخص شده"
        Me.rbCostCenterRange.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'pnlProjectTo
        '
        Me.pnlProjectTo.Controls.Add(Me.acProjectTo)
        Me.pnlProjectTo.Controls.Add(Me.lblProjectTo)
        Me.pnlProjectTo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlProjectTo.Location = New System.Drawing.Point(5, 104)
        Me.pnlProjectTo.Name = "pnlProjectTo"
        Me.pnlProjectTo.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlProjectTo.Size = New System.Drawing.Size(664, 33)
        Me.pnlProjectTo.TabIndex = 3
        '
        'acProjectTo
        '
        Me.acProjectTo.AccTotal = Nothing
        Me.acProjectTo.AccType = 22
        Me.acProjectTo.AutohideButtons = False
        Me.acProjectTo.BackColor = System.Drawing.Color.Transparent
        Me.acProjectTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acProjectTo.CodeType = AccWin.AccTools.AccTypes.CodeTypes.Detail1
        Me.acProjectTo.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acProjectTo.ControlIDs = Nothing
        Me.acProjectTo.Detail1IDs = Nothing
        Me.acProjectTo.Detail2IDs = Nothing
        Me.acProjectTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acProjectTo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acProjectTo.ForeColor = System.Drawing.Color.Black
        Me.acProjectTo.Location = New System.Drawing.Point(2, 2)
        Me.acProjectTo.Name = "acProjectTo"
        Me.acProjectTo.ReadOnly = False
        Me.acProjectTo.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acProjectTo.RemaiderLabel = "مانده:"
        Me.acProjectTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acProjectTo.SelectedRow = Nothing
        Me.acProjectTo.SelectionLevel = 13
        Me.acProjectTo.SelectLeaf = False
        Me.acProjectTo.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acProjectTo.ShowList = True
        Me.acProjectTo.ShowRemainder = False
        Me.acProjectTo.ShowSellectType = False
        Me.acProjectTo.Size = New System.Drawing.Size(612, 29)
        Me.acProjectTo.TabIndex = 1
        Me.acProjectTo.TotalIDs = Nothing
        '
        'lblProjectTo
        '
        Me.lblProjectTo.AutoSize = True
        Me.lblProjectTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblProjectTo.Location = New System.Drawing.Point(614, 2)
        Me.lblProjectTo.Name = "lblProjectTo"
        Me.lblProjectTo.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblProjectTo.Size = New System.Drawing.Size(48, 20)
        Me.lblProjectTo.TabIndex = 0
        Me.lblProjectTo.Text = "پروژه تا:"
        Me.lblProjectTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlProjectFrom
        '
        Me.pnlProjectFrom.Controls.Add(Me.acProjectFrom)
        Me.pnlProjectFrom.Controls.Add(Me.lblProjectFrom)
        Me.pnlProjectFrom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlProjectFrom.Location = New System.Drawing.Point(5, 71)
        Me.pnlProjectFrom.Name = "pnlProjectFrom"
        Me.pnlProjectFrom.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlProjectFrom.Size = New System.Drawing.Size(664, 33)
        Me.pnlProjectFrom.TabIndex = 2
        '
        'acProjectFrom
        '
        Me.acProjectFrom.AccTotal = Nothing
        Me.acProjectFrom.AccType = 22
        Me.acProjectFrom.AutohideButtons = False
        Me.acProjectFrom.BackColor = System.Drawing.Color.Transparent
        Me.acProjectFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acProjectFrom.CodeType = AccWin.AccTools.AccTypes.CodeTypes.Detail1
        Me.acProjectFrom.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acProjectFrom.ControlIDs = Nothing
        Me.acProjectFrom.Detail1IDs = Nothing
        Me.acProjectFrom.Detail2IDs = Nothing
        Me.acProjectFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acProjectFrom.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acProjectFrom.ForeColor = System.Drawing.Color.Black
        Me.acProjectFrom.Location = New System.Drawing.Point(2, 2)
        Me.acProjectFrom.Name = "acProjectFrom"
        Me.acProjectFrom.ReadOnly = False
        Me.acProjectFrom.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acProjectFrom.RemaiderLabel = "مانده:"
        Me.acProjectFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acProjectFrom.SelectedRow = Nothing
        Me.acProjectFrom.SelectionLevel = 13
        Me.acProjectFrom.SelectLeaf = False
        Me.acProjectFrom.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acProjectFrom.ShowList = True
        Me.acProjectFrom.ShowRemainder = False
        Me.acProjectFrom.ShowSellectType = False
        Me.acProjectFrom.Size = New System.Drawing.Size(611, 29)
        Me.acProjectFrom.TabIndex = 1
        Me.acProjectFrom.TotalIDs = Nothing
        '
        'lblProjectFrom
        '
        Me.lblProjectFrom.AutoSize = True
        Me.lblProjectFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblProjectFrom.Location = New System.Drawing.Point(613, 2)
        Me.lblProjectFrom.Name = "lblProjectFrom"
        Me.lblProjectFrom.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblProjectFrom.Size = New System.Drawing.Size(49, 20)
        Me.lblProjectFrom.TabIndex = 0
        Me.lblProjectFrom.Text = "پروژه از:"
        Me.lblProjectFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlCostCenterTo
        '
        Me.pnlCostCenterTo.Controls.Add(Me.acCostCenterTo)
        Me.pnlCostCenterTo.Controls.Add(Me.lblCostCenterTo)
        Me.pnlCostCenterTo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCostCenterTo.Location = New System.Drawing.Point(5, 38)
        Me.pnlCostCenterTo.Name = "pnlCostCenterTo"
        Me.pnlCostCenterTo.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlCostCenterTo.Size = New System.Drawing.Size(664, 33)
        Me.pnlCostCenterTo.TabIndex = 1
        '
        'acCostCenterTo
        '
        Me.acCostCenterTo.AccTotal = Nothing
        Me.acCostCenterTo.AccType = 21
        Me.acCostCenterTo.AutohideButtons = False
        Me.acCostCenterTo.BackColor = System.Drawing.Color.Transparent
        Me.acCostCenterTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acCostCenterTo.CodeType = AccWin.AccTools.AccTypes.CodeTypes.Detail1
        Me.acCostCenterTo.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acCostCenterTo.ControlIDs = Nothing
        Me.acCostCenterTo.Detail1IDs = Nothing
        Me.acCostCenterTo.Detail2IDs = Nothing
        Me.acCostCenterTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acCostCenterTo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acCostCenterTo.ForeColor = System.Drawing.Color.Black
        Me.acCostCenterTo.Location = New System.Drawing.Point(2, 2)
        Me.acCostCenterTo.Name = "acCostCenterTo"
        Me.acCostCenterTo.ReadOnly = False
        Me.acCostCenterTo.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acCostCenterTo.RemaiderLabel = "مانده:"
        Me.acCostCenterTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acCostCenterTo.SelectedRow = Nothing
        Me.acCostCenterTo.SelectionLevel = 13
        Me.acCostCenterTo.SelectLeaf = False
        Me.acCostCenterTo.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acCostCenterTo.ShowList = True
        Me.acCostCenterTo.ShowRemainder = False
        Me.acCostCenterTo.ShowSellectType = False
        Me.acCostCenterTo.Size = New System.Drawing.Size(580, 29)
        Me.acCostCenterTo.TabIndex = 1
        Me.acCostCenterTo.TotalIDs = Nothing
        '
        'lblCostCenterTo
        '
        Me.lblCostCenterTo.AutoSize = True
        Me.lblCostCenterTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCostCenterTo.Location = New System.Drawing.Point(582, 2)
        Me.lblCostCenterTo.Name = "lblCostCenterTo"
        Me.lblCostCenterTo.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblCostCenterTo.Size = New System.Drawing.Size(80, 20)
        Me.lblCostCenterTo.TabIndex = 0
        Me.lblCostCenterTo.Text = "مرکز هزینه تا:"
        Me.lblCostCenterTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlCostCenterFrom
        '
        Me.pnlCostCenterFrom.Controls.Add(Me.acCostCenterFrom)
        Me.pnlCostCenterFrom.Controls.Add(Me.lblCostCenterFrom)
        Me.pnlCostCenterFrom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCostCenterFrom.Location = New System.Drawing.Point(5, 5)
        Me.pnlCostCenterFrom.Name = "pnlCostCenterFrom"
        Me.pnlCostCenterFrom.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlCostCenterFrom.Size = New System.Drawing.Size(664, 33)
        Me.pnlCostCenterFrom.TabIndex = 0
        '
        'acCostCenterFrom
        '
        Me.acCostCenterFrom.AccTotal = Nothing
        Me.acCostCenterFrom.AccType = 21
        Me.acCostCenterFrom.AutohideButtons = False
        Me.acCostCenterFrom.BackColor = System.Drawing.Color.Transparent
        Me.acCostCenterFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acCostCenterFrom.CodeType = AccWin.AccTools.AccTypes.CodeTypes.Detail1
        Me.acCostCenterFrom.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acCostCenterFrom.ControlIDs = Nothing
        Me.acCostCenterFrom.Detail1IDs = Nothing
        Me.acCostCenterFrom.Detail2IDs = Nothing
        Me.acCostCenterFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acCostCenterFrom.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acCostCenterFrom.ForeColor = System.Drawing.Color.Black
        Me.acCostCenterFrom.Location = New System.Drawing.Point(2, 2)
        Me.acCostCenterFrom.Name = "acCostCenterFrom"
        Me.acCostCenterFrom.ReadOnly = False
        Me.acCostCenterFrom.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acCostCenterFrom.RemaiderLabel = "مانده:"
        Me.acCostCenterFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acCostCenterFrom.SelectedRow = Nothing
        Me.acCostCenterFrom.SelectionLevel = 13
        Me.acCostCenterFrom.SelectLeaf = False
        Me.acCostCenterFrom.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acCostCenterFrom.ShowList = True
        Me.acCostCenterFrom.ShowRemainder = False
        Me.acCostCenterFrom.ShowSellectType = False
        Me.acCostCenterFrom.Size = New System.Drawing.Size(579, 29)
        Me.acCostCenterFrom.TabIndex = 1
        Me.acCostCenterFrom.TotalIDs = Nothing
        '
        'lblCostCenterFrom
        '
        Me.lblCostCenterFrom.AutoSize = True
        Me.lblCostCenterFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCostCenterFrom.Location = New System.Drawing.Point(581, 2)
        Me.lblCostCenterFrom.Name = "lblCostCenterFrom"
        Me.lblCostCenterFrom.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.lblCostCenterFrom.Size = New System.Drawing.Size(81, 22)
        Me.lblCostCenterFrom.TabIndex = 0
        Me.lblCostCenterFrom.Text = "مرکز هزینه از:"
        Me.lblCostCenterFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnShow)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(5, 503)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(20, 2, 20, 2)
        Me.pnlKeys.Size = New System.Drawing.Size(682, 35)
        Me.pnlKeys.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrint.Location = New System.Drawing.Point(456, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 31)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "F11 - چ&اپ"
        '
        'btnShow
        '
        Me.btnShow.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnShow.Location = New System.Drawing.Point(559, 2)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(103, 31)
        Me.btnShow.TabIndex = 0
        Me.btnShow.Text = "F10 - ن&مایش"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(20, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 31)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Esc = ا&نصراف"
        '
        'LedgerPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(692, 540)
        Me.ContextMenuStrip = Me.cmMain
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.pnlKeys)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(700, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 400)
        Me.Name = "LedgerPanel"
        Me.Opacity = 0.95R
        Me.Padding = New System.Windows.Forms.Padding(5, 0, 5, 2)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(700, 600)
        Me.ShowIcon = True
        Me.Text = "تهیه دفتر"
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.btnMoreAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.cbNotSumUnreciveableCheque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.cbFullAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbShowEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBriefByDate.ResumeLayout(False)
        CType(Me.txtBriefByDateDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbBriefByDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbBrief, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbDetailed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbType.ResumeLayout(False)
        CType(Me.cbColapseFactors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbColapseCheques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbTypeUnCombined, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbTypeCombined, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbTypeNormal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.cbFromForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbPermanent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTerminator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbInitial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSumOfPreviusePage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSumNonCashed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbStandardBooks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmMain.ResumeLayout(False)
        CType(Me.cbCurYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioButton1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcMain.ResumeLayout(False)
        Me.tpMain.ResumeLayout(False)
        Me.tpMain.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlByEnddate.ResumeLayout(False)
        Me.pnlByDocNoFrom.ResumeLayout(False)
        CType(Me.btnThisWeek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnThisYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlByDateFrom.ResumeLayout(False)
        CType(Me.btnThisMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnToday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBy.ResumeLayout(False)
        CType(Me.rbByEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbByDocNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbByDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbByAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpUnit.ResumeLayout(False)
        Me.tpUnit.PerformLayout()
        Me.tpCostCenter.ResumeLayout(False)
        Me.pnlProjectOption.ResumeLayout(False)
        Me.pnlProjectOption.PerformLayout()
        CType(Me.rbProjectNaDar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbProjectDar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbProjectRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCostCenterOption.ResumeLayout(False)
        Me.pnlCostCenterOption.PerformLayout()
        CType(Me.rbCostCenterNaDar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbCostCenterDar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbCostCenterRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProjectTo.ResumeLayout(False)
        Me.pnlProjectTo.PerformLayout()
        Me.pnlProjectFrom.ResumeLayout(False)
        Me.pnlProjectFrom.PerformLayout()
        Me.pnlCostCenterTo.ResumeLayout(False)
        Me.pnlCostCenterTo.PerformLayout()
        Me.pnlCostCenterFrom.ResumeLayout(False)
        Me.pnlCostCenterFrom.PerformLayout()
        Me.pnlKeys.ResumeLayout(False)
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
