Imports AccWin.AccTools
Partial Class FactorList
    Inherits BaseFormRad

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate2 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbShowAll = New Telerik.WinControls.UI.RadCheckBox()
        Me.btnToday = New System.Windows.Forms.Button()
        Me.btnPrevDay = New System.Windows.Forms.Button()
        Me.btnNextDay = New System.Windows.Forms.Button()
        Me.txtDateTo = New AccWin.AccTools.AccDateFull()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.btnRefresh = New Telerik.WinControls.UI.RadButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cbShowEbtali = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbShowStandard = New Telerik.WinControls.UI.RadCheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSearch = New DorraTia.UcSearchBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cbTaxIrSource = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadSeparator1 = New Telerik.WinControls.UI.RadSeparator()
        Me.cbTaxIns4 = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTaxIns3 = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTaxIns2 = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTaxIns1 = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadSeparator2 = New Telerik.WinControls.UI.RadSeparator()
        Me.cbTaxNotSend = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTaxSendFailed = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTaxSendSuccess = New Telerik.WinControls.UI.RadCheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.grdMain = New AccWin.AccTools.azDataGridViw()
        Me.dgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcPerson = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcPayType = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcWareOuted = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcFromWarehouse = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DocGenerated = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Paid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IsPermanent = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcRequest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcHaml = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcAvarez = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDiscont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcPaiedPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcSellTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTaxid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcVizitorName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcUserNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcValue2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsMain = New AccWinData.dsFactor()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.lblComputing = New System.Windows.Forms.Label()
        Me.RadDropDownButton1 = New Telerik.WinControls.UI.RadDropDownButton()
        Me.btnPrintFactors = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnPrintFactorsPreview = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnDeleteSelected = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnExportExcel = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnPrintMultiple = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnPrintList = New Telerik.WinControls.UI.RadButton()
        Me.btnEnd = New Telerik.WinControls.UI.RadButton()
        Me.btnNew = New Telerik.WinControls.UI.RadButton()
        Me.btnModify = New Telerik.WinControls.UI.RadButton()
        Me.lblTotalItem = New DorraTia.AccRialLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cbSumAll = New Telerik.WinControls.UI.RadCheckBox()
        Me.lblSumTakhfif = New DorraTia.AccRialLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSumAvarez = New DorraTia.AccRialLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSumHaml = New DorraTia.AccRialLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblSumTotal = New DorraTia.AccRialLabel()
        Me.Label = New System.Windows.Forms.Label()
        Me.lblSumPaied = New DorraTia.AccRialLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlSelection = New System.Windows.Forms.Panel()
        Me.lblSelTakhfif = New DorraTia.AccRialLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblSelAvarez = New DorraTia.AccRialLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSelHaml = New DorraTia.AccRialLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSelTotal = New DorraTia.AccRialLabel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblSelPaied = New DorraTia.AccRialLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miModify = New System.Windows.Forms.ToolStripMenuItem()
        Me.miNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrintFactor = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrintList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.miEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.cbShowAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.cbShowEbtali, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbShowStandard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.cbTaxIrSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxIns4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxIns3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxIns2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxIns1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxNotSend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxSendFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxSendSuccess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDown.SuspendLayout()
        Me.Panel.SuspendLayout()
        CType(Me.RadDropDownButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnModify, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.cbSumAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSelection.SuspendLayout()
        Me.cmMain.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlUp
        '
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Size = New System.Drawing.Size(1016, 130)
        Me.pnlUp.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1016, 130)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cbShowAll)
        Me.Panel2.Controls.Add(Me.btnToday)
        Me.Panel2.Controls.Add(Me.btnPrevDay)
        Me.Panel2.Controls.Add(Me.btnNextDay)
        Me.Panel2.Controls.Add(Me.txtDateTo)
        Me.Panel2.Controls.Add(Me.lblTo)
        Me.Panel2.Controls.Add(Me.txtDateFrom)
        Me.Panel2.Controls.Add(Me.lblFrom)
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1012, 29)
        Me.Panel2.TabIndex = 2
        '
        'cbShowAll
        '
        Me.cbShowAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowAll.Location = New System.Drawing.Point(225, 0)
        Me.cbShowAll.Margin = New System.Windows.Forms.Padding(0)
        Me.cbShowAll.Name = "cbShowAll"
        Me.cbShowAll.Size = New System.Drawing.Size(130, 19)
        Me.cbShowAll.TabIndex = 3
        Me.cbShowAll.Text = "نمایش همه تاریخ‌ها"
        '
        'btnToday
        '
        Me.btnToday.AutoSize = True
        Me.btnToday.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnToday.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnToday.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnToday.Location = New System.Drawing.Point(355, 0)
        Me.btnToday.Margin = New System.Windows.Forms.Padding(0)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(85, 29)
        Me.btnToday.TabIndex = 19
        Me.btnToday.Text = "آخرین 7 روز"
        Me.btnToday.UseVisualStyleBackColor = True
        '
        'btnPrevDay
        '
        Me.btnPrevDay.AutoSize = True
        Me.btnPrevDay.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrevDay.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrevDay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrevDay.Location = New System.Drawing.Point(440, 0)
        Me.btnPrevDay.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrevDay.Name = "btnPrevDay"
        Me.btnPrevDay.Size = New System.Drawing.Size(24, 29)
        Me.btnPrevDay.TabIndex = 1
        Me.btnPrevDay.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnPrevDay, "7 روز قبل")
        Me.btnPrevDay.UseVisualStyleBackColor = True
        '
        'btnNextDay
        '
        Me.btnNextDay.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNextDay.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNextDay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNextDay.Location = New System.Drawing.Point(464, 0)
        Me.btnNextDay.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNextDay.Name = "btnNextDay"
        Me.btnNextDay.Size = New System.Drawing.Size(24, 29)
        Me.btnNextDay.TabIndex = 0
        Me.btnNextDay.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnNextDay, "7 روز بعد")
        Me.btnNextDay.UseVisualStyleBackColor = True
        '
        'txtDateTo
        '
        Me.txtDateTo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDateTo.BackColor = System.Drawing.SystemColors.Control
        PersianDate1.GeorgianStr = "1384/11/28"
        PersianDate1.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate1.Ticks = CType(632757312000000000, Long)
        Me.txtDateTo.DateValue = PersianDate1
        Me.txtDateTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateTo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateTo.GeorgianStr = "1384/11/28"
        Me.txtDateTo.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateTo.IsShamsi = True
        Me.txtDateTo.Location = New System.Drawing.Point(488, 0)
        Me.txtDateTo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDateTo.Mask = "00/00/00"
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.ReadOnly = False
        Me.txtDateTo.Size = New System.Drawing.Size(160, 29)
        Me.txtDateTo.TabIndex = 5
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTo.Location = New System.Drawing.Point(648, 0)
        Me.lblTo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(60, 26)
        Me.lblTo.TabIndex = 17
        Me.lblTo.Text = "تا تاریخ: "
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateFrom
        '
        Me.txtDateFrom.BackColor = System.Drawing.SystemColors.Control
        PersianDate2.GeorgianStr = "1384/11/28"
        PersianDate2.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate2.Ticks = CType(632757312000000000, Long)
        Me.txtDateFrom.DateValue = PersianDate2
        Me.txtDateFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateFrom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateFrom.GeorgianStr = "1384/11/28"
        Me.txtDateFrom.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateFrom.IsShamsi = True
        Me.txtDateFrom.Location = New System.Drawing.Point(708, 0)
        Me.txtDateFrom.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDateFrom.Mask = "00/00/00"
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.ReadOnly = False
        Me.txtDateFrom.Size = New System.Drawing.Size(160, 29)
        Me.txtDateFrom.TabIndex = 2
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFrom.Location = New System.Drawing.Point(868, 0)
        Me.lblFrom.Margin = New System.Windows.Forms.Padding(0)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFrom.Size = New System.Drawing.Size(60, 26)
        Me.lblFrom.TabIndex = 1
        Me.lblFrom.Text = "از تاریخ: "
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRefresh.Image = My.Resources.Resources.table_refresh1
        Me.btnRefresh.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(928, 0)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(84, 29)
        Me.btnRefresh.TabIndex = 0
        Me.btnRefresh.Text = "بازسازی"
        Me.btnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "پس از تغییر تاریخ‌ها بزنید تا لیست بازسازی شود.")
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cbShowEbtali)
        Me.Panel4.Controls.Add(Me.cbShowStandard)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 70)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1012, 28)
        Me.Panel4.TabIndex = 3
        '
        'cbShowEbtali
        '
        Me.cbShowEbtali.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowEbtali.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowEbtali.Location = New System.Drawing.Point(574, 0)
        Me.cbShowEbtali.Margin = New System.Windows.Forms.Padding(0)
        Me.cbShowEbtali.Name = "cbShowEbtali"
        Me.cbShowEbtali.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbShowEbtali.Size = New System.Drawing.Size(230, 19)
        Me.cbShowEbtali.TabIndex = 2
        Me.cbShowEbtali.Text = "نمایش فاکتور‌های ابطالی در سیستم"
        '
        'cbShowStandard
        '
        Me.cbShowStandard.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowStandard.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowStandard.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowStandard.Location = New System.Drawing.Point(804, 0)
        Me.cbShowStandard.Margin = New System.Windows.Forms.Padding(0)
        Me.cbShowStandard.Name = "cbShowStandard"
        Me.cbShowStandard.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbShowStandard.Size = New System.Drawing.Size(97, 19)
        Me.cbShowStandard.TabIndex = 1
        Me.cbShowStandard.Text = "نمایش عادی"
        Me.cbShowStandard.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(901, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(111, 26)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "گزینه‌های اصلی:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(7, 6)
        Me.txtSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.OnSorted = False
        Me.txtSearch.Size = New System.Drawing.Size(210, 28)
        Me.txtSearch.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1012, 39)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "لیســت فاكتورهای موجود"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.cbTaxIrSource)
        Me.Panel5.Controls.Add(Me.RadSeparator1)
        Me.Panel5.Controls.Add(Me.cbTaxIns4)
        Me.Panel5.Controls.Add(Me.cbTaxIns3)
        Me.Panel5.Controls.Add(Me.cbTaxIns2)
        Me.Panel5.Controls.Add(Me.cbTaxIns1)
        Me.Panel5.Controls.Add(Me.RadSeparator2)
        Me.Panel5.Controls.Add(Me.cbTaxNotSend)
        Me.Panel5.Controls.Add(Me.cbTaxSendFailed)
        Me.Panel5.Controls.Add(Me.cbTaxSendSuccess)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 98)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1012, 28)
        Me.Panel5.TabIndex = 4
        '
        'cbTaxIrSource
        '
        Me.cbTaxIrSource.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxIrSource.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxIrSource.Location = New System.Drawing.Point(-124, 0)
        Me.cbTaxIrSource.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxIrSource.Name = "cbTaxIrSource"
        Me.cbTaxIrSource.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxIrSource.Size = New System.Drawing.Size(295, 19)
        Me.cbTaxIrSource.TabIndex = 7
        Me.cbTaxIrSource.Text = "نمایش فاکتور اصلی فاکتورهای ابطالی و اصلاحی"
        Me.ToolTip1.SetToolTip(Me.cbTaxIrSource, "نمایش فاکتور اصلی فاکتورهای ابطالی و اصلاحی")
        '
        'RadSeparator1
        '
        Me.RadSeparator1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RadSeparator1.Location = New System.Drawing.Point(171, 0)
        Me.RadSeparator1.Name = "RadSeparator1"
        Me.RadSeparator1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.RadSeparator1.Size = New System.Drawing.Size(5, 28)
        Me.RadSeparator1.TabIndex = 9
        '
        'cbTaxIns4
        '
        Me.cbTaxIns4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxIns4.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxIns4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxIns4.Location = New System.Drawing.Point(176, 0)
        Me.cbTaxIns4.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxIns4.Name = "cbTaxIns4"
        Me.cbTaxIns4.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxIns4.Size = New System.Drawing.Size(110, 17)
        Me.cbTaxIns4.TabIndex = 6
        Me.cbTaxIns4.Text = "برگشت از فروش"
        Me.cbTaxIns4.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'cbTaxIns3
        '
        Me.cbTaxIns3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxIns3.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxIns3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxIns3.Location = New System.Drawing.Point(286, 0)
        Me.cbTaxIns3.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxIns3.Name = "cbTaxIns3"
        Me.cbTaxIns3.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxIns3.Size = New System.Drawing.Size(60, 17)
        Me.cbTaxIns3.TabIndex = 5
        Me.cbTaxIns3.Text = "ابطالی"
        Me.cbTaxIns3.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'cbTaxIns2
        '
        Me.cbTaxIns2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxIns2.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxIns2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxIns2.Location = New System.Drawing.Point(346, 0)
        Me.cbTaxIns2.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxIns2.Name = "cbTaxIns2"
        Me.cbTaxIns2.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxIns2.Size = New System.Drawing.Size(67, 17)
        Me.cbTaxIns2.TabIndex = 4
        Me.cbTaxIns2.Text = "اصلاحی"
        Me.cbTaxIns2.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'cbTaxIns1
        '
        Me.cbTaxIns1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxIns1.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxIns1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxIns1.Location = New System.Drawing.Point(413, 0)
        Me.cbTaxIns1.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxIns1.Name = "cbTaxIns1"
        Me.cbTaxIns1.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxIns1.Size = New System.Drawing.Size(57, 19)
        Me.cbTaxIns1.TabIndex = 3
        Me.cbTaxIns1.Text = "اصلی"
        Me.cbTaxIns1.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'RadSeparator2
        '
        Me.RadSeparator2.Dock = System.Windows.Forms.DockStyle.Right
        Me.RadSeparator2.Location = New System.Drawing.Point(470, 0)
        Me.RadSeparator2.Name = "RadSeparator2"
        Me.RadSeparator2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.RadSeparator2.Size = New System.Drawing.Size(5, 28)
        Me.RadSeparator2.TabIndex = 10
        '
        'cbTaxNotSend
        '
        Me.cbTaxNotSend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxNotSend.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxNotSend.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxNotSend.Location = New System.Drawing.Point(475, 0)
        Me.cbTaxNotSend.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxNotSend.Name = "cbTaxNotSend"
        Me.cbTaxNotSend.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxNotSend.Size = New System.Drawing.Size(108, 19)
        Me.cbTaxNotSend.TabIndex = 2
        Me.cbTaxNotSend.Text = "ارسال نشده‌ها"
        Me.cbTaxNotSend.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'cbTaxSendFailed
        '
        Me.cbTaxSendFailed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxSendFailed.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxSendFailed.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxSendFailed.Location = New System.Drawing.Point(583, 0)
        Me.cbTaxSendFailed.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxSendFailed.Name = "cbTaxSendFailed"
        Me.cbTaxSendFailed.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxSendFailed.Size = New System.Drawing.Size(180, 19)
        Me.cbTaxSendFailed.TabIndex = 8
        Me.cbTaxSendFailed.Text = "ارسال شده ناموفق یا منتظر"
        Me.cbTaxSendFailed.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        Me.ToolTip1.SetToolTip(Me.cbTaxSendFailed, "ارسال ش")
        '
        'cbTaxSendSuccess
        '
        Me.cbTaxSendSuccess.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxSendSuccess.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxSendSuccess.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxSendSuccess.Location = New System.Drawing.Point(763, 0)
        Me.cbTaxSendSuccess.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxSendSuccess.Name = "cbTaxSendSuccess"
        Me.cbTaxSendSuccess.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxSendSuccess.Size = New System.Drawing.Size(138, 19)
        Me.cbTaxSendSuccess.TabIndex = 1
        Me.cbTaxSendSuccess.Text = "ارسال شده‌ها موفق"
        Me.cbTaxSendSuccess.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(901, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label12.Size = New System.Drawing.Size(111, 26)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "گزینه‌های مودیان:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnExport)
        Me.pnlMain.Controls.Add(Me.grdMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 130)
        Me.pnlMain.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1016, 219)
        Me.pnlMain.TabIndex = 0
        '
        'btnExport
        '
        Me.btnExport.AutoSize = True
        Me.btnExport.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnExport.Image = My.Resources.Resources.MS_Excel
        Me.btnExport.Location = New System.Drawing.Point(19, 1)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(22, 22)
        Me.btnExport.TabIndex = 1
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AllowUserToOrderColumns = True
        Me.grdMain.AutoGenerateColumns = False
        Me.grdMain.AutoSaveSelected = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMain.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcSelected, Me.dgcID, Me.dgcDate, Me.dgcPerson, Me.dgcPayType, Me.dgcWareOuted, Me.dgcFromWarehouse, Me.DocGenerated, Me.Paid, Me.IsPermanent, Me.dgcRequest, Me.dgcTotalPrice, Me.dgcHaml, Me.dgcAvarez, Me.dgcDiscont, Me.dgcPaiedPrice, Me.dgcSellTypeName, Me.dgcTaxid, Me.dgcVizitorName, Me.dgcDescription, Me.dgcUserNumber, Me.dgcValue2})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataMember = "AccFactor"
        Me.grdMain.DataSource = Me.dsMain
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.DoSaveSetting = True
        Me.grdMain.EnabledExport = True
        Me.grdMain.GenRowSelectedEvent = True
        Me.grdMain.HasIDField = False
        Me.grdMain.IDField = "ID"
        Me.grdMain.Location = New System.Drawing.Point(0, 0)
        Me.grdMain.Margin = New System.Windows.Forms.Padding(0)
        Me.grdMain.MultiSelect = False
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = True
        Me.grdMain.RowHeadersVisible = False
        Me.grdMain.SelectionColor = System.Drawing.Color.Black
        Me.grdMain.SelectionColorField = ""
        Me.grdMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMain.ShowCellToolTips = False
        Me.grdMain.Size = New System.Drawing.Size(1016, 219)
        Me.grdMain.TabIndex = 1
        Me.grdMain.VirtualMode = True
        '
        'dgcSelected
        '
        Me.dgcSelected.DataPropertyName = "Selected"
        Me.dgcSelected.Frozen = True
        Me.dgcSelected.HeaderText = ""
        Me.dgcSelected.MinimumWidth = 35
        Me.dgcSelected.Name = "dgcSelected"
        Me.dgcSelected.ReadOnly = True
        Me.dgcSelected.Width = 40
        '
        'dgcID
        '
        Me.dgcID.DataPropertyName = "Number"
        Me.dgcID.Frozen = True
        Me.dgcID.HeaderText = "شماره"
        Me.dgcID.Name = "dgcID"
        Me.dgcID.ReadOnly = True
        Me.dgcID.Width = 60
        '
        'dgcDate
        '
        Me.dgcDate.DataPropertyName = "DatePer"
        Me.dgcDate.Frozen = True
        Me.dgcDate.HeaderText = "تاریخ"
        Me.dgcDate.Name = "dgcDate"
        Me.dgcDate.ReadOnly = True
        Me.dgcDate.Width = 80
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
        Me.dgcPayType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcPayType.Width = 50
        '
        'dgcWareOuted
        '
        Me.dgcWareOuted.DataPropertyName = "WareOutID"
        Me.dgcWareOuted.HeaderText = "صدور حواله"
        Me.dgcWareOuted.Name = "dgcWareOuted"
        Me.dgcWareOuted.ReadOnly = True
        Me.dgcWareOuted.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcWareOuted.Width = 85
        '
        'dgcFromWarehouse
        '
        Me.dgcFromWarehouse.DataPropertyName = "FromWarehouse"
        Me.dgcFromWarehouse.HeaderText = "از حواله"
        Me.dgcFromWarehouse.Name = "dgcFromWarehouse"
        Me.dgcFromWarehouse.ReadOnly = True
        Me.dgcFromWarehouse.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcFromWarehouse.Width = 70
        '
        'DocGenerated
        '
        Me.DocGenerated.DataPropertyName = "DocGenerated"
        Me.DocGenerated.HeaderText = "سند"
        Me.DocGenerated.Name = "DocGenerated"
        Me.DocGenerated.ReadOnly = True
        Me.DocGenerated.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Paid
        '
        Me.Paid.DataPropertyName = "Paid"
        Me.Paid.HeaderText = "پرداخت"
        Me.Paid.Name = "Paid"
        Me.Paid.ReadOnly = True
        Me.Paid.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'IsPermanent
        '
        Me.IsPermanent.DataPropertyName = "IsPermanent"
        Me.IsPermanent.HeaderText = "نهایی"
        Me.IsPermanent.Name = "IsPermanent"
        Me.IsPermanent.ReadOnly = True
        Me.IsPermanent.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'dgcRequest
        '
        Me.dgcRequest.DataPropertyName = "Request"
        Me.dgcRequest.HeaderText = "مقدار"
        Me.dgcRequest.Name = "dgcRequest"
        Me.dgcRequest.ReadOnly = True
        '
        'dgcTotalPrice
        '
        Me.dgcTotalPrice.DataPropertyName = "TotalPrice"
        DataGridViewCellStyle2.Format = "#,#0.##;(#,#0.##)"
        Me.dgcTotalPrice.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgcTotalPrice.HeaderText = "جمع كل"
        Me.dgcTotalPrice.Name = "dgcTotalPrice"
        Me.dgcTotalPrice.ReadOnly = True
        '
        'dgcHaml
        '
        Me.dgcHaml.DataPropertyName = "HamlRial"
        DataGridViewCellStyle3.Format = "#,#0.##;(#,#0.##)"
        Me.dgcHaml.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcHaml.HeaderText = "حمل"
        Me.dgcHaml.Name = "dgcHaml"
        Me.dgcHaml.ReadOnly = True
        Me.dgcHaml.Width = 90
        '
        'dgcAvarez
        '
        Me.dgcAvarez.DataPropertyName = "AvarezRial"
        DataGridViewCellStyle4.Format = "#,#0.##;(#,#0.##)"
        Me.dgcAvarez.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgcAvarez.HeaderText = "عوارض"
        Me.dgcAvarez.Name = "dgcAvarez"
        Me.dgcAvarez.ReadOnly = True
        Me.dgcAvarez.Width = 90
        '
        'dgcDiscont
        '
        Me.dgcDiscont.DataPropertyName = "DiscontRial"
        DataGridViewCellStyle5.Format = "#,#0.##;(#,#0.##)"
        Me.dgcDiscont.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgcDiscont.HeaderText = "تخفیف"
        Me.dgcDiscont.Name = "dgcDiscont"
        Me.dgcDiscont.ReadOnly = True
        Me.dgcDiscont.Width = 90
        '
        'dgcPaiedPrice
        '
        Me.dgcPaiedPrice.DataPropertyName = "PaiedPrice"
        DataGridViewCellStyle6.Format = "#,#0.##;(#,#0.##)"
        Me.dgcPaiedPrice.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgcPaiedPrice.HeaderText = "قابل پرداخت"
        Me.dgcPaiedPrice.Name = "dgcPaiedPrice"
        Me.dgcPaiedPrice.ReadOnly = True
        '
        'dgcSellTypeName
        '
        Me.dgcSellTypeName.DataPropertyName = "SellTypeName"
        Me.dgcSellTypeName.HeaderText = "نوع"
        Me.dgcSellTypeName.Name = "dgcSellTypeName"
        Me.dgcSellTypeName.ReadOnly = True
        '
        'dgcTaxid
        '
        Me.dgcTaxid.DataPropertyName = "Taxid"
        Me.dgcTaxid.HeaderText = "شماره منحصر به فرد مالیاتی"
        Me.dgcTaxid.Name = "dgcTaxid"
        Me.dgcTaxid.ReadOnly = True
        Me.dgcTaxid.Width = 230
        '
        'dgcVizitorName
        '
        Me.dgcVizitorName.DataPropertyName = "VizitorName"
        Me.dgcVizitorName.HeaderText = "ویزیتور"
        Me.dgcVizitorName.Name = "dgcVizitorName"
        Me.dgcVizitorName.ReadOnly = True
        '
        'dgcDescription
        '
        Me.dgcDescription.DataPropertyName = "Description"
        Me.dgcDescription.HeaderText = "توضیحات"
        Me.dgcDescription.Name = "dgcDescription"
        Me.dgcDescription.ReadOnly = True
        Me.dgcDescription.Width = 1000
        '
        'dgcUserNumber
        '
        Me.dgcUserNumber.DataPropertyName = "UserNumber"
        Me.dgcUserNumber.HeaderText = "شماره دستی"
        Me.dgcUserNumber.Name = "dgcUserNumber"
        Me.dgcUserNumber.ReadOnly = True
        '
        'dgcValue2
        '
        Me.dgcValue2.DataPropertyName = "Value2"
        Me.dgcValue2.HeaderText = "مقدار ۲"
        Me.dgcValue2.Name = "dgcValue2"
        Me.dgcValue2.ReadOnly = True
        '
        'dsMain
        '
        Me.dsMain.DataSetName = "dsFactor"
        Me.dsMain.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlDown
        '
        Me.pnlDown.Controls.Add(Me.Panel)
        Me.pnlDown.Controls.Add(Me.Panel3)
        Me.pnlDown.Controls.Add(Me.pnlSelection)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 349)
        Me.pnlDown.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Size = New System.Drawing.Size(1016, 100)
        Me.pnlDown.TabIndex = 0
        '
        'Panel
        '
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.lblComputing)
        Me.Panel.Controls.Add(Me.RadDropDownButton1)
        Me.Panel.Controls.Add(Me.btnPrintList)
        Me.Panel.Controls.Add(Me.btnEnd)
        Me.Panel.Controls.Add(Me.btnNew)
        Me.Panel.Controls.Add(Me.btnModify)
        Me.Panel.Controls.Add(Me.lblTotalItem)
        Me.Panel.Controls.Add(Me.Label10)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Location = New System.Drawing.Point(0, 60)
        Me.Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel.Name = "Panel"
        Me.Panel.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel.Size = New System.Drawing.Size(1016, 40)
        Me.Panel.TabIndex = 4
        '
        'lblComputing
        '
        Me.lblComputing.BackColor = System.Drawing.Color.Green
        Me.lblComputing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblComputing.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblComputing.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblComputing.ForeColor = System.Drawing.Color.Yellow
        Me.lblComputing.Location = New System.Drawing.Point(83, 3)
        Me.lblComputing.Margin = New System.Windows.Forms.Padding(0)
        Me.lblComputing.Name = "lblComputing"
        Me.lblComputing.Size = New System.Drawing.Size(260, 30)
        Me.lblComputing.TabIndex = 6
        Me.lblComputing.Text = "در حال محاسبه جمع...."
        Me.lblComputing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblComputing.Visible = False
        '
        'RadDropDownButton1
        '
        Me.RadDropDownButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RadDropDownButton1.DropDownDirection = Telerik.WinControls.UI.RadDirection.Up
        Me.RadDropDownButton1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RadDropDownButton1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btnPrintFactors, Me.btnPrintFactorsPreview, Me.btnDeleteSelected, Me.btnExportExcel, Me.btnPrintMultiple})
        Me.RadDropDownButton1.Location = New System.Drawing.Point(315, 3)
        Me.RadDropDownButton1.Margin = New System.Windows.Forms.Padding(0)
        Me.RadDropDownButton1.Name = "RadDropDownButton1"
        Me.RadDropDownButton1.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.RadDropDownButton1.Size = New System.Drawing.Size(140, 30)
        Me.RadDropDownButton1.SvgImageXml = Nothing
        Me.RadDropDownButton1.TabIndex = 5
        Me.RadDropDownButton1.Text = "عملیات گروهی"
        '
        'btnPrintFactors
        '
        Me.btnPrintFactors.AutoSize = True
        Me.btnPrintFactors.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.btnPrintFactors.BorderHighlightColor = System.Drawing.Color.White
        Me.btnPrintFactors.ButtonElement.Alignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPrintFactors.ButtonElement.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.btnPrintFactors.ButtonElement.Padding = New System.Windows.Forms.Padding(5)
        Me.btnPrintFactors.ButtonElement.ShadowDepth = 10
        Me.btnPrintFactors.ClickMode = Telerik.WinControls.ClickMode.Press
        Me.btnPrintFactors.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnPrintFactors.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrintFactors.Name = "btnPrintFactors"
        Me.btnPrintFactors.Padding = New System.Windows.Forms.Padding(0)
        Me.btnPrintFactors.Text = "چاپ فاکتورهای انتخاب شده"
        CType(Me.btnPrintFactors.GetChildAt(2), Telerik.WinControls.UI.RadButtonElement).ShadowDepth = 10
        CType(Me.btnPrintFactors.GetChildAt(2), Telerik.WinControls.UI.RadButtonElement).Padding = New System.Windows.Forms.Padding(5)
        CType(Me.btnPrintFactors.GetChildAt(2), Telerik.WinControls.UI.RadButtonElement).Alignment = System.Drawing.ContentAlignment.MiddleCenter
        CType(Me.btnPrintFactors.GetChildAt(2), Telerik.WinControls.UI.RadButtonElement).AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        '
        'btnPrintFactorsPreview
        '
        Me.btnPrintFactorsPreview.AutoSize = True
        Me.btnPrintFactorsPreview.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.btnPrintFactorsPreview.ButtonElement.Alignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPrintFactorsPreview.ButtonElement.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.btnPrintFactorsPreview.ButtonElement.Padding = New System.Windows.Forms.Padding(5)
        Me.btnPrintFactorsPreview.ClickMode = Telerik.WinControls.ClickMode.Press
        Me.btnPrintFactorsPreview.FitToSizeMode = Telerik.WinControls.RadFitToSizeMode.FitToParentPadding
        Me.btnPrintFactorsPreview.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnPrintFactorsPreview.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrintFactorsPreview.Name = "btnPrintFactorsPreview"
        Me.btnPrintFactorsPreview.Padding = New System.Windows.Forms.Padding(0)
        Me.btnPrintFactorsPreview.Text = "چاپ فاکتورهای انتخاب شده با پیش نمایش"
        CType(Me.btnPrintFactorsPreview.GetChildAt(2), Telerik.WinControls.UI.RadButtonElement).Padding = New System.Windows.Forms.Padding(5)
        CType(Me.btnPrintFactorsPreview.GetChildAt(2), Telerik.WinControls.UI.RadButtonElement).Alignment = System.Drawing.ContentAlignment.MiddleCenter
        CType(Me.btnPrintFactorsPreview.GetChildAt(2), Telerik.WinControls.UI.RadButtonElement).AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        '
        'btnDeleteSelected
        '
        Me.btnDeleteSelected.AutoSize = True
        Me.btnDeleteSelected.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.btnDeleteSelected.ButtonElement.Padding = New System.Windows.Forms.Padding(5)
        Me.btnDeleteSelected.ClickMode = Telerik.WinControls.ClickMode.Press
        Me.btnDeleteSelected.FitToSizeMode = Telerik.WinControls.RadFitToSizeMode.FitToParentPadding
        Me.btnDeleteSelected.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnDeleteSelected.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDeleteSelected.Name = "btnDeleteSelected"
        Me.btnDeleteSelected.Padding = New System.Windows.Forms.Padding(0)
        Me.btnDeleteSelected.Text = "حذف انتخاب شده‌ها"
        CType(Me.btnDeleteSelected.GetChildAt(2), Telerik.WinControls.UI.RadButtonElement).Padding = New System.Windows.Forms.Padding(5)
        '
        'btnExportExcel
        '
        Me.btnExportExcel.AutoSize = True
        Me.btnExportExcel.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.btnExportExcel.ButtonElement.Padding = New System.Windows.Forms.Padding(5)
        Me.btnExportExcel.FitToSizeMode = Telerik.WinControls.RadFitToSizeMode.FitToParentPadding
        Me.btnExportExcel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnExportExcel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExportExcel.Name = "btnExportExcel"
        Me.btnExportExcel.Padding = New System.Windows.Forms.Padding(0)
        Me.btnExportExcel.Text = "ذخیره در اکسل"
        CType(Me.btnExportExcel.GetChildAt(2), Telerik.WinControls.UI.RadButtonElement).Padding = New System.Windows.Forms.Padding(5)
        '
        'btnPrintMultiple
        '
        Me.btnPrintMultiple.AutoSize = True
        Me.btnPrintMultiple.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.btnPrintMultiple.ButtonElement.Padding = New System.Windows.Forms.Padding(5)
        Me.btnPrintMultiple.FitToSizeMode = Telerik.WinControls.RadFitToSizeMode.FitToParentBounds
        Me.btnPrintMultiple.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnPrintMultiple.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrintMultiple.Name = "btnPrintMultiple"
        Me.btnPrintMultiple.Padding = New System.Windows.Forms.Padding(0)
        Me.btnPrintMultiple.Text = "چاپ ترکیبی فاکتورهای انتخاب شده"
        CType(Me.btnPrintMultiple.GetChildAt(2), Telerik.WinControls.UI.RadButtonElement).Padding = New System.Windows.Forms.Padding(5)
        '
        'btnPrintList
        '
        Me.btnPrintList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintList.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnPrintList.Location = New System.Drawing.Point(455, 3)
        Me.btnPrintList.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrintList.Name = "btnPrintList"
        Me.btnPrintList.Size = New System.Drawing.Size(150, 30)
        Me.btnPrintList.TabIndex = 4
        Me.btnPrintList.Text = "F12 - چاپ لیست"
        Me.btnPrintList.Visible = False
        '
        'btnEnd
        '
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEnd.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnEnd.Location = New System.Drawing.Point(3, 3)
        Me.btnEnd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(80, 30)
        Me.btnEnd.TabIndex = 7
        Me.btnEnd.Text = "پایا&ن"
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnNew.Location = New System.Drawing.Point(605, 3)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(130, 30)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "Shift+Ins - جدید"
        '
        'btnModify
        '
        Me.btnModify.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnModify.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnModify.Location = New System.Drawing.Point(735, 3)
        Me.btnModify.Margin = New System.Windows.Forms.Padding(0)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(110, 30)
        Me.btnModify.TabIndex = 2
        Me.btnModify.Text = "Enter - اصلاح"
        '
        'lblTotalItem
        '
        Me.lblTotalItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTotalItem.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotalItem.ForeColor = System.Drawing.Color.Yellow
        Me.lblTotalItem.Format = "#,#0.##;(#,#0.##)"
        Me.lblTotalItem.Location = New System.Drawing.Point(845, 3)
        Me.lblTotalItem.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTotalItem.Name = "lblTotalItem"
        Me.lblTotalItem.ReadOnly = True
        Me.lblTotalItem.Size = New System.Drawing.Size(104, 31)
        Me.lblTotalItem.TabIndex = 1
        Me.lblTotalItem.Text = "0"
        Me.lblTotalItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(949, 3)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 30)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "تعداد:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cbSumAll)
        Me.Panel3.Controls.Add(Me.lblSumTakhfif)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.lblSumAvarez)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.lblSumHaml)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.lblSumTotal)
        Me.Panel3.Controls.Add(Me.Label)
        Me.Panel3.Controls.Add(Me.lblSumPaied)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 30)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panel3.Size = New System.Drawing.Size(1016, 30)
        Me.Panel3.TabIndex = 3
        '
        'cbSumAll
        '
        Me.cbSumAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbSumAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbSumAll.Location = New System.Drawing.Point(-321, 0)
        Me.cbSumAll.Margin = New System.Windows.Forms.Padding(0)
        Me.cbSumAll.Name = "cbSumAll"
        Me.cbSumAll.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbSumAll.Size = New System.Drawing.Size(374, 19)
        Me.cbSumAll.TabIndex = 10
        Me.cbSumAll.Text = "جمع جبری (جمع بدون در نظر گرفتن وضعیت ابطالی و اصلاحی)"
        Me.ToolTip1.SetToolTip(Me.cbSumAll, "ارسال ش")
        '
        'lblSumTakhfif
        '
        Me.lblSumTakhfif.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSumTakhfif.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSumTakhfif.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSumTakhfif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSumTakhfif.Format = "#,#0.##;(#,#0.##)"
        Me.lblSumTakhfif.Location = New System.Drawing.Point(53, 0)
        Me.lblSumTakhfif.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSumTakhfif.Name = "lblSumTakhfif"
        Me.lblSumTakhfif.ReadOnly = True
        Me.lblSumTakhfif.Size = New System.Drawing.Size(140, 26)
        Me.lblSumTakhfif.TabIndex = 9
        Me.lblSumTakhfif.Text = "0"
        Me.lblSumTakhfif.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(193, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(54, 27)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "تخفیف:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSumAvarez
        '
        Me.lblSumAvarez.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSumAvarez.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSumAvarez.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSumAvarez.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSumAvarez.Format = "#,#0.##;(#,#0.##)"
        Me.lblSumAvarez.Location = New System.Drawing.Point(247, 0)
        Me.lblSumAvarez.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSumAvarez.Name = "lblSumAvarez"
        Me.lblSumAvarez.ReadOnly = True
        Me.lblSumAvarez.Size = New System.Drawing.Size(140, 26)
        Me.lblSumAvarez.TabIndex = 7
        Me.lblSumAvarez.Text = "0"
        Me.lblSumAvarez.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(387, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(53, 27)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "عوارض:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSumHaml
        '
        Me.lblSumHaml.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSumHaml.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSumHaml.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSumHaml.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSumHaml.Format = "#,#0.##;(#,#0.##)"
        Me.lblSumHaml.Location = New System.Drawing.Point(440, 0)
        Me.lblSumHaml.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSumHaml.Name = "lblSumHaml"
        Me.lblSumHaml.ReadOnly = True
        Me.lblSumHaml.Size = New System.Drawing.Size(140, 26)
        Me.lblSumHaml.TabIndex = 5
        Me.lblSumHaml.Text = "0"
        Me.lblSumHaml.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(580, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(41, 27)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "حمل:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSumTotal
        '
        Me.lblSumTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSumTotal.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSumTotal.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSumTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSumTotal.Format = "#,#0.##;(#,#0.##)"
        Me.lblSumTotal.Location = New System.Drawing.Point(621, 0)
        Me.lblSumTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSumTotal.Name = "lblSumTotal"
        Me.lblSumTotal.ReadOnly = True
        Me.lblSumTotal.Size = New System.Drawing.Size(140, 26)
        Me.lblSumTotal.TabIndex = 3
        Me.lblSumTotal.Text = "0"
        Me.lblSumTotal.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label
        '
        Me.Label.AutoSize = True
        Me.Label.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.Location = New System.Drawing.Point(761, 0)
        Me.Label.Margin = New System.Windows.Forms.Padding(0)
        Me.Label.Name = "Label"
        Me.Label.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Label.Size = New System.Drawing.Size(31, 27)
        Me.Label.TabIndex = 2
        Me.Label.Text = "کل:"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSumPaied
        '
        Me.lblSumPaied.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSumPaied.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSumPaied.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSumPaied.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSumPaied.Format = "#,#0.##;(#,#0.##)"
        Me.lblSumPaied.Location = New System.Drawing.Point(792, 0)
        Me.lblSumPaied.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSumPaied.Name = "lblSumPaied"
        Me.lblSumPaied.ReadOnly = True
        Me.lblSumPaied.Size = New System.Drawing.Size(140, 26)
        Me.lblSumPaied.TabIndex = 1
        Me.lblSumPaied.Text = "0"
        Me.lblSumPaied.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(932, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(84, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "قابل پرداخت:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlSelection
        '
        Me.pnlSelection.BackColor = System.Drawing.Color.Gold
        Me.pnlSelection.Controls.Add(Me.lblSelTakhfif)
        Me.pnlSelection.Controls.Add(Me.Label6)
        Me.pnlSelection.Controls.Add(Me.lblSelAvarez)
        Me.pnlSelection.Controls.Add(Me.Label7)
        Me.pnlSelection.Controls.Add(Me.lblSelHaml)
        Me.pnlSelection.Controls.Add(Me.Label8)
        Me.pnlSelection.Controls.Add(Me.lblSelTotal)
        Me.pnlSelection.Controls.Add(Me.Label9)
        Me.pnlSelection.Controls.Add(Me.lblSelPaied)
        Me.pnlSelection.Controls.Add(Me.Label11)
        Me.pnlSelection.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSelection.Location = New System.Drawing.Point(0, 0)
        Me.pnlSelection.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlSelection.Name = "pnlSelection"
        Me.pnlSelection.Size = New System.Drawing.Size(1016, 30)
        Me.pnlSelection.TabIndex = 2
        Me.pnlSelection.Visible = False
        '
        'lblSelTakhfif
        '
        Me.lblSelTakhfif.BackColor = System.Drawing.Color.Gold
        Me.lblSelTakhfif.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelTakhfif.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSelTakhfif.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelTakhfif.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblSelTakhfif.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelTakhfif.Location = New System.Drawing.Point(53, 0)
        Me.lblSelTakhfif.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSelTakhfif.Name = "lblSelTakhfif"
        Me.lblSelTakhfif.ReadOnly = True
        Me.lblSelTakhfif.Size = New System.Drawing.Size(140, 26)
        Me.lblSelTakhfif.TabIndex = 9
        Me.lblSelTakhfif.Text = "0"
        Me.lblSelTakhfif.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Gold
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(193, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 26)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "تخفیف:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSelAvarez
        '
        Me.lblSelAvarez.BackColor = System.Drawing.Color.Gold
        Me.lblSelAvarez.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelAvarez.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSelAvarez.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelAvarez.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblSelAvarez.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelAvarez.Location = New System.Drawing.Point(247, 0)
        Me.lblSelAvarez.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSelAvarez.Name = "lblSelAvarez"
        Me.lblSelAvarez.ReadOnly = True
        Me.lblSelAvarez.Size = New System.Drawing.Size(140, 26)
        Me.lblSelAvarez.TabIndex = 7
        Me.lblSelAvarez.Text = "0"
        Me.lblSelAvarez.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Gold
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(387, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 26)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "عوارض:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSelHaml
        '
        Me.lblSelHaml.BackColor = System.Drawing.Color.Gold
        Me.lblSelHaml.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelHaml.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSelHaml.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelHaml.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblSelHaml.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelHaml.Location = New System.Drawing.Point(440, 0)
        Me.lblSelHaml.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSelHaml.Name = "lblSelHaml"
        Me.lblSelHaml.ReadOnly = True
        Me.lblSelHaml.Size = New System.Drawing.Size(140, 26)
        Me.lblSelHaml.TabIndex = 5
        Me.lblSelHaml.Text = "0"
        Me.lblSelHaml.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Gold
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(580, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 26)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "حمل:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSelTotal
        '
        Me.lblSelTotal.BackColor = System.Drawing.Color.Gold
        Me.lblSelTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelTotal.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSelTotal.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelTotal.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblSelTotal.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelTotal.Location = New System.Drawing.Point(621, 0)
        Me.lblSelTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSelTotal.Name = "lblSelTotal"
        Me.lblSelTotal.ReadOnly = True
        Me.lblSelTotal.Size = New System.Drawing.Size(140, 26)
        Me.lblSelTotal.TabIndex = 3
        Me.lblSelTotal.Text = "0"
        Me.lblSelTotal.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Gold
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(761, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 26)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "کل:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSelPaied
        '
        Me.lblSelPaied.BackColor = System.Drawing.Color.Gold
        Me.lblSelPaied.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelPaied.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSelPaied.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelPaied.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblSelPaied.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelPaied.Location = New System.Drawing.Point(792, 0)
        Me.lblSelPaied.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSelPaied.Name = "lblSelPaied"
        Me.lblSelPaied.ReadOnly = True
        Me.lblSelPaied.Size = New System.Drawing.Size(140, 26)
        Me.lblSelPaied.TabIndex = 1
        Me.lblSelPaied.Text = "0"
        Me.lblSelPaied.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Gold
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(932, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 26)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "قابل پرداخت:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmMain
        '
        Me.cmMain.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miModify, Me.miNew, Me.ToolStripSeparator1, Me.miRefresh, Me.miPrintFactor, Me.miPrintList, Me.ToolStripSeparator, Me.miEnd})
        Me.cmMain.Name = "cmMain"
        Me.cmMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmMain.Size = New System.Drawing.Size(253, 148)
        '
        'miModify
        '
        Me.miModify.Name = "miModify"
        Me.miModify.ShortcutKeyDisplayString = "Enter"
        Me.miModify.Size = New System.Drawing.Size(252, 22)
        Me.miModify.Text = "اصلاح"
        '
        'miNew
        '
        Me.miNew.Name = "miNew"
        Me.miNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.miNew.Size = New System.Drawing.Size(252, 22)
        Me.miNew.Text = "جدید"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(249, 6)
        '
        'miRefresh
        '
        Me.miRefresh.Name = "miRefresh"
        Me.miRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.miRefresh.Size = New System.Drawing.Size(252, 22)
        Me.miRefresh.Text = "بازسازی"
        '
        'miPrintFactor
        '
        Me.miPrintFactor.Name = "miPrintFactor"
        Me.miPrintFactor.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.miPrintFactor.Size = New System.Drawing.Size(252, 22)
        Me.miPrintFactor.Text = "چاپ فاكتورهای انتخاب شده"
        '
        'miPrintList
        '
        Me.miPrintList.Name = "miPrintList"
        Me.miPrintList.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.miPrintList.Size = New System.Drawing.Size(252, 22)
        Me.miPrintList.Text = "چاپ لیست"
        '
        'ToolStripSeparator
        '
        Me.ToolStripSeparator.Name = "ToolStripSeparator"
        Me.ToolStripSeparator.Size = New System.Drawing.Size(249, 6)
        '
        'miEnd
        '
        Me.miEnd.Name = "miEnd"
        Me.miEnd.ShortcutKeyDisplayString = "Esc"
        Me.miEnd.Size = New System.Drawing.Size(252, 22)
        Me.miEnd.Text = "پایا&ن"
        '
        'FactorList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(1016, 449)
        Me.ContextMenuStrip = Me.cmMain
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlUp)
        Me.Controls.Add(Me.pnlDown)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MaximumSize = New System.Drawing.Size(4086, 4086)
        Me.MinimumSize = New System.Drawing.Size(300, 400)
        Me.Name = "FactorList"
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(4086, 4086)
        Me.Text = "ثبت اطلاعات فاكتور فروش"
        Me.pnlUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cbShowAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.cbShowEbtali, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbShowStandard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.cbTaxIrSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxIns4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxIns3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxIns2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxIns1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxNotSend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxSendFailed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxSendSuccess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDown.ResumeLayout(False)
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        CType(Me.RadDropDownButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnModify, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.cbSumAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSelection.ResumeLayout(False)
        Me.pnlSelection.PerformLayout()
        Me.cmMain.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
