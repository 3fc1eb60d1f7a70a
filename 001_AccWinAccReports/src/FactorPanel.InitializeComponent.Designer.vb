Partial Class FactorPanel
    Inherits AccWin.AccTools.BaseFormRad

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ToDate2 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim ToDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.cbShowAccRem = New System.Windows.Forms.CheckBox()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnShow = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.grdRegion = New System.Windows.Forms.GroupBox()
        Me.btnTaxOption = New Telerik.WinControls.UI.RadButton()
        Me.cbByUserNumber = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbUseKharid = New System.Windows.Forms.CheckBox()
        Me.cbUseGheirRasmi = New System.Windows.Forms.CheckBox()
        Me.cbUsePishes = New System.Windows.Forms.CheckBox()
        Me.cbUseReturns = New System.Windows.Forms.CheckBox()
        Me.cbUseFactors = New System.Windows.Forms.CheckBox()
        Me.txtNumbers = New System.Windows.Forms.TextBox()
        Me.btnNumCopyFrom = New Telerik.WinControls.UI.RadButton()
        Me.btnNumCopyTo = New Telerik.WinControls.UI.RadButton()
        Me.txtNumTo = New DorraTia.azNumericUpDown()
        Me.txtNumFrom = New DorraTia.azNumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnAll = New Telerik.WinControls.UI.RadButton()
        Me.btnPrevDay = New Telerik.WinControls.UI.RadButton()
        Me.btnCopyFrom = New Telerik.WinControls.UI.RadButton()
        Me.btnNextDay = New Telerik.WinControls.UI.RadButton()
        Me.btnToday = New Telerik.WinControls.UI.RadButton()
        Me.btnCopyTo = New Telerik.WinControls.UI.RadButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label = New System.Windows.Forms.Label()
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
        Me.txtDateTo = New AccWin.AccTools.AccDateFull()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cbExport = New System.Windows.Forms.CheckBox()
        Me.cbIran = New System.Windows.Forms.CheckBox()
        Me.cbUnWarehoused = New System.Windows.Forms.CheckBox()
        Me.cbWarehoused = New System.Windows.Forms.CheckBox()
        Me.cbUnDocumented = New System.Windows.Forms.CheckBox()
        Me.cbDocumented = New System.Windows.Forms.CheckBox()
        Me.cmMain = New System.Windows.Forms.ContextMenu()
        Me.miShow = New System.Windows.Forms.MenuItem()
        Me.miPrint = New System.Windows.Forms.MenuItem()
        Me.daFactor = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection()
        Me.daFactorDetail = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand = New System.Data.SqlClient.SqlCommand()
        Me.acPerson = New AccWin.AccTools.AccAccountFull()
        Me.acOrder = New AccWin.AccTools.AccAccountFull()
        Me.cbNaghdi = New System.Windows.Forms.CheckBox()
        Me.cbNonNaghdi = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbGrouping = New System.Windows.Forms.GroupBox()
        Me.cbGroupBy = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.cbUseUnit2 = New System.Windows.Forms.CheckBox()
        Me.cbSummary = New System.Windows.Forms.CheckBox()
        Me.rbGroupByPersonOrder = New System.Windows.Forms.RadioButton()
        Me.rbGroupByPerson = New System.Windows.Forms.RadioButton()
        Me.rbGroupByOrder = New System.Windows.Forms.RadioButton()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cbProject = New System.Windows.Forms.CheckBox()
        Me.cbCostCenter = New System.Windows.Forms.CheckBox()
        Me.cbTaxSendFailed = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbUseAvarez = New System.Windows.Forms.CheckBox()
        Me.cbUseHaml = New System.Windows.Forms.CheckBox()
        Me.cbUseDiscont = New System.Windows.Forms.CheckBox()
        Me.cbUseOther = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox = New System.Windows.Forms.GroupBox()
        Me.cbNotIsPermanent = New System.Windows.Forms.CheckBox()
        Me.cbIsPermanent = New System.Windows.Forms.CheckBox()
        Me.cbNoPaid = New System.Windows.Forms.CheckBox()
        Me.cbPaid = New System.Windows.Forms.CheckBox()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.acVizitor = New AccWin.AccTools.AccAccountFull()
        Me.cbVizitorNotNull = New System.Windows.Forms.CheckBox()
        Me.cbVizitorNull = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cbForigin = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtWarehouse = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlProject = New System.Windows.Forms.Panel()
        Me.acProject = New AccWin.AccTools.AccAccountFull()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.pnlCostCenter = New System.Windows.Forms.Panel()
        Me.acCostCenter = New AccWin.AccTools.AccAccountFull()
        Me.lblCostCenter = New System.Windows.Forms.Label()
        Me.pnlTaxOption = New Telerik.WinControls.UI.RadPanel()
        Me.cbTaxIns4 = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTaxIns3 = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTaxIns2 = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTaxIns1 = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTaxNotSend = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTaxSendSuccess = New Telerik.WinControls.UI.RadCheckBox()
        Me.pnlKeys.SuspendLayout()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grdRegion.SuspendLayout()
        CType(Me.btnTaxOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.btnNumCopyFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNumCopyTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrevDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCopyFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNextDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnToday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCopyTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.gbGrouping.SuspendLayout()
        CType(Me.cbGroupBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxSendFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox.SuspendLayout()
        Me.Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlProject.SuspendLayout()
        Me.pnlCostCenter.SuspendLayout()
        CType(Me.pnlTaxOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTaxOption.SuspendLayout()
        CType(Me.cbTaxIns4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxIns3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxIns2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxIns1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxNotSend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTaxSendSuccess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlKeys.Controls.Add(Me.cbShowAccRem)
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnShow)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(3, 559)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(20, 2, 20, 2)
        Me.pnlKeys.Size = New System.Drawing.Size(728, 35)
        Me.pnlKeys.TabIndex = 10
        '
        'cbShowAccRem
        '
        Me.cbShowAccRem.AutoSize = True
        Me.cbShowAccRem.Checked = My.MySettings.Default.FactorShowAccRemChecked
        Me.cbShowAccRem.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "FactorShowAccRemChecked", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowAccRem.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowAccRem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbShowAccRem.Location = New System.Drawing.Point(268, 2)
        Me.cbShowAccRem.Name = "cbShowAccRem"
        Me.cbShowAccRem.Size = New System.Drawing.Size(224, 31)
        Me.cbShowAccRem.TabIndex = 11
        Me.cbShowAccRem.Text = "محاسبه و چاپ مانده حسابداری"
        Me.cbShowAccRem.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrint.Location = New System.Drawing.Point(492, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 31)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "F11 - چ&اپ"
        '
        'btnShow
        '
        Me.btnShow.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnShow.Location = New System.Drawing.Point(595, 2)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(113, 31)
        Me.btnShow.TabIndex = 0
        Me.btnShow.Text = "F10 - ن&مایش"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(20, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(71, 31)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "ا&نصراف"
        '
        'grdRegion
        '
        Me.grdRegion.Controls.Add(Me.btnTaxOption)
        Me.grdRegion.Controls.Add(Me.cbByUserNumber)
        Me.grdRegion.Controls.Add(Me.Panel1)
        Me.grdRegion.Controls.Add(Me.txtNumbers)
        Me.grdRegion.Controls.Add(Me.btnNumCopyFrom)
        Me.grdRegion.Controls.Add(Me.btnNumCopyTo)
        Me.grdRegion.Controls.Add(Me.txtNumTo)
        Me.grdRegion.Controls.Add(Me.txtNumFrom)
        Me.grdRegion.Controls.Add(Me.Label6)
        Me.grdRegion.Controls.Add(Me.Label8)
        Me.grdRegion.Controls.Add(Me.btnAll)
        Me.grdRegion.Controls.Add(Me.btnPrevDay)
        Me.grdRegion.Controls.Add(Me.btnCopyFrom)
        Me.grdRegion.Controls.Add(Me.btnNextDay)
        Me.grdRegion.Controls.Add(Me.btnToday)
        Me.grdRegion.Controls.Add(Me.btnCopyTo)
        Me.grdRegion.Controls.Add(Me.Label1)
        Me.grdRegion.Controls.Add(Me.Label)
        Me.grdRegion.Controls.Add(Me.txtDateFrom)
        Me.grdRegion.Controls.Add(Me.txtDateTo)
        Me.grdRegion.Controls.Add(Me.Label15)
        Me.grdRegion.Controls.Add(Me.Label11)
        Me.grdRegion.Controls.Add(Me.Panel6)
        Me.grdRegion.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdRegion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.grdRegion.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.grdRegion.Location = New System.Drawing.Point(3, 0)
        Me.grdRegion.Name = "grdRegion"
        Me.grdRegion.Size = New System.Drawing.Size(728, 182)
        Me.grdRegion.TabIndex = 0
        Me.grdRegion.TabStop = False
        Me.grdRegion.Text = "محدوده گزارش‌گیری"
        '
        'btnTaxOption
        '
        Me.btnTaxOption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnTaxOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnTaxOption.Image = My.Resources.Resources.Taxs
        Me.btnTaxOption.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTaxOption.Location = New System.Drawing.Point(0, 78)
        Me.btnTaxOption.Name = "btnTaxOption"
        Me.btnTaxOption.Size = New System.Drawing.Size(113, 31)
        Me.btnTaxOption.TabIndex = 4
        Me.btnTaxOption.Text = "وضعیت مودیان"
        Me.btnTaxOption.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnTaxOption, "نمایش تنظیمات مربوط به وضعیت ارسال به مودیان")
        '
        'cbByUserNumber
        '
        Me.cbByUserNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbByUserNumber.AutoSize = True
        Me.cbByUserNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbByUserNumber.Location = New System.Drawing.Point(33, 53)
        Me.cbByUserNumber.Name = "cbByUserNumber"
        Me.cbByUserNumber.Size = New System.Drawing.Size(112, 25)
        Me.cbByUserNumber.TabIndex = 19
        Me.cbByUserNumber.Text = "شماره دستی"
        Me.ToolTip1.SetToolTip(Me.cbByUserNumber, "بر اساس شماره دستی")
        Me.cbByUserNumber.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cbUseKharid)
        Me.Panel1.Controls.Add(Me.cbUseGheirRasmi)
        Me.Panel1.Controls.Add(Me.cbUsePishes)
        Me.Panel1.Controls.Add(Me.cbUseReturns)
        Me.Panel1.Controls.Add(Me.cbUseFactors)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(3, 119)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(722, 30)
        Me.Panel1.TabIndex = 2
        '
        'cbUseKharid
        '
        Me.cbUseKharid.AutoSize = True
        Me.cbUseKharid.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUseKharid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseKharid.Location = New System.Drawing.Point(3, 0)
        Me.cbUseKharid.Name = "cbUseKharid"
        Me.cbUseKharid.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbUseKharid.Size = New System.Drawing.Size(129, 30)
        Me.cbUseKharid.TabIndex = 5
        Me.cbUseKharid.Text = "فاکتورهای خرید"
        Me.cbUseKharid.UseVisualStyleBackColor = True
        '
        'cbUseGheirRasmi
        '
        Me.cbUseGheirRasmi.AutoSize = True
        Me.cbUseGheirRasmi.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUseGheirRasmi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseGheirRasmi.Location = New System.Drawing.Point(132, 0)
        Me.cbUseGheirRasmi.Name = "cbUseGheirRasmi"
        Me.cbUseGheirRasmi.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbUseGheirRasmi.Size = New System.Drawing.Size(185, 30)
        Me.cbUseGheirRasmi.TabIndex = 4
        Me.cbUseGheirRasmi.Text = "فاکتورهای سایر فروش‌ها"
        Me.cbUseGheirRasmi.UseVisualStyleBackColor = True
        '
        'cbUsePishes
        '
        Me.cbUsePishes.AutoSize = True
        Me.cbUsePishes.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUsePishes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUsePishes.Location = New System.Drawing.Point(317, 0)
        Me.cbUsePishes.Name = "cbUsePishes"
        Me.cbUsePishes.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbUsePishes.Size = New System.Drawing.Size(117, 30)
        Me.cbUsePishes.TabIndex = 3
        Me.cbUsePishes.Text = "پیش فاكتورها"
        Me.cbUsePishes.UseVisualStyleBackColor = True
        '
        'cbUseReturns
        '
        Me.cbUseReturns.AutoSize = True
        Me.cbUseReturns.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUseReturns.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseReturns.Location = New System.Drawing.Point(434, 0)
        Me.cbUseReturns.Name = "cbUseReturns"
        Me.cbUseReturns.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbUseReturns.Size = New System.Drawing.Size(149, 30)
        Me.cbUseReturns.TabIndex = 2
        Me.cbUseReturns.Text = "برگشت از فروش‌ها"
        Me.cbUseReturns.UseVisualStyleBackColor = True
        '
        'cbUseFactors
        '
        Me.cbUseFactors.AutoSize = True
        Me.cbUseFactors.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUseFactors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseFactors.Location = New System.Drawing.Point(583, 0)
        Me.cbUseFactors.Name = "cbUseFactors"
        Me.cbUseFactors.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbUseFactors.Size = New System.Drawing.Size(139, 30)
        Me.cbUseFactors.TabIndex = 1
        Me.cbUseFactors.Text = "فاكتورهای فروش"
        Me.cbUseFactors.UseVisualStyleBackColor = True
        '
        'txtNumbers
        '
        Me.txtNumbers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumbers.BackColor = System.Drawing.Color.White
        Me.txtNumbers.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtNumbers.Location = New System.Drawing.Point(264, 82)
        Me.txtNumbers.MaxLength = 0
        Me.txtNumbers.Name = "txtNumbers"
        Me.txtNumbers.Size = New System.Drawing.Size(368, 27)
        Me.txtNumbers.TabIndex = 17
        Me.txtNumbers.WordWrap = False
        '
        'btnNumCopyFrom
        '
        Me.btnNumCopyFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNumCopyFrom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNumCopyFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNumCopyFrom.Location = New System.Drawing.Point(430, 54)
        Me.btnNumCopyFrom.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNumCopyFrom.Name = "btnNumCopyFrom"
        Me.btnNumCopyFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnNumCopyFrom.Size = New System.Drawing.Size(22, 25)
        Me.btnNumCopyFrom.TabIndex = 13
        Me.btnNumCopyFrom.Text = "◄"
        '
        'btnNumCopyTo
        '
        Me.btnNumCopyTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNumCopyTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNumCopyTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNumCopyTo.Location = New System.Drawing.Point(451, 54)
        Me.btnNumCopyTo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNumCopyTo.Name = "btnNumCopyTo"
        Me.btnNumCopyTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnNumCopyTo.Size = New System.Drawing.Size(22, 25)
        Me.btnNumCopyTo.TabIndex = 1
        Me.btnNumCopyTo.Text = "►"
        '
        'txtNumTo
        '
        Me.txtNumTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNumTo.Location = New System.Drawing.Point(204, 53)
        Me.txtNumTo.Name = "txtNumTo"
        Me.txtNumTo.Size = New System.Drawing.Size(159, 29)
        Me.txtNumTo.TabIndex = 15
        '
        'txtNumFrom
        '
        Me.txtNumFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNumFrom.Location = New System.Drawing.Point(475, 53)
        Me.txtNumFrom.Name = "txtNumFrom"
        Me.txtNumFrom.Size = New System.Drawing.Size(159, 29)
        Me.txtNumFrom.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(364, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 28)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "تا شماره:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(636, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 28)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "از شماره:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAll
        '
        Me.btnAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAll.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAll.Location = New System.Drawing.Point(148, 62)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(46, 25)
        Me.btnAll.TabIndex = 9
        Me.btnAll.Text = "همه"
        '
        'btnPrevDay
        '
        Me.btnPrevDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevDay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevDay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrevDay.Location = New System.Drawing.Point(171, 42)
        Me.btnPrevDay.Name = "btnPrevDay"
        Me.btnPrevDay.Size = New System.Drawing.Size(23, 20)
        Me.btnPrevDay.TabIndex = 7
        Me.btnPrevDay.Text = "-"
        '
        'btnCopyFrom
        '
        Me.btnCopyFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyFrom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCopyFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCopyFrom.Location = New System.Drawing.Point(430, 25)
        Me.btnCopyFrom.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCopyFrom.Name = "btnCopyFrom"
        Me.btnCopyFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnCopyFrom.Size = New System.Drawing.Size(22, 25)
        Me.btnCopyFrom.TabIndex = 3
        Me.btnCopyFrom.Text = "◄"
        '
        'btnNextDay
        '
        Me.btnNextDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextDay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnNextDay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNextDay.Location = New System.Drawing.Point(148, 42)
        Me.btnNextDay.Name = "btnNextDay"
        Me.btnNextDay.Size = New System.Drawing.Size(23, 20)
        Me.btnNextDay.TabIndex = 8
        Me.btnNextDay.Text = "+"
        '
        'btnToday
        '
        Me.btnToday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnToday.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToday.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnToday.Location = New System.Drawing.Point(148, 17)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(46, 25)
        Me.btnToday.TabIndex = 6
        Me.btnToday.Text = "امروز"
        '
        'btnCopyTo
        '
        Me.btnCopyTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCopyTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCopyTo.Location = New System.Drawing.Point(451, 25)
        Me.btnCopyTo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCopyTo.Name = "btnCopyTo"
        Me.btnCopyTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnCopyTo.Size = New System.Drawing.Size(22, 25)
        Me.btnCopyTo.TabIndex = 0
        Me.btnCopyTo.Text = "►"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(636, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "از تاریخ: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label
        '
        Me.Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.Location = New System.Drawing.Point(363, 23)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(72, 28)
        Me.Label.TabIndex = 4
        Me.Label.Text = "تا تاریخ: "
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateFrom
        '
        Me.txtDateFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDateFrom.BackColor = System.Drawing.SystemColors.Control
        ToDate2.GeorgianStr = "1401/07/11"
        ToDate2.GeorgianValue = New Date(2022, 10, 3, 9, 43, 48, 401)
        ToDate2.Ticks = CType(638003870284010000, Long)
        Me.txtDateFrom.DateValue = ToDate2
        Me.txtDateFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateFrom.GeorgianStr = "1401/07/11"
        Me.txtDateFrom.GeorgianValue = New Date(2022, 10, 3, 9, 43, 48, 401)
        Me.txtDateFrom.IsShamsi = True
        Me.txtDateFrom.Location = New System.Drawing.Point(475, 25)
        Me.txtDateFrom.Mask = "00/00/00"
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.ReadOnly = False
        Me.txtDateFrom.Size = New System.Drawing.Size(159, 25)
        Me.txtDateFrom.TabIndex = 1
        '
        'txtDateTo
        '
        Me.txtDateTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDateTo.BackColor = System.Drawing.SystemColors.Control
        ToDate1.GeorgianStr = "1384/11/28"
        ToDate1.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        ToDate1.Ticks = CType(632757312000000000, Long)
        Me.txtDateTo.DateValue = ToDate1
        Me.txtDateTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateTo.GeorgianStr = "1384/11/28"
        Me.txtDateTo.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateTo.IsShamsi = True
        Me.txtDateTo.Location = New System.Drawing.Point(204, 25)
        Me.txtDateTo.Mask = "00/00/00"
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.ReadOnly = False
        Me.txtDateTo.Size = New System.Drawing.Size(159, 25)
        Me.txtDateTo.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(68, 83)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(192, 25)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "با «و» جدا شوند"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(636, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 28)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "شماره‌های:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cbExport)
        Me.Panel6.Controls.Add(Me.cbIran)
        Me.Panel6.Controls.Add(Me.cbUnWarehoused)
        Me.Panel6.Controls.Add(Me.cbWarehoused)
        Me.Panel6.Controls.Add(Me.cbUnDocumented)
        Me.Panel6.Controls.Add(Me.cbDocumented)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 149)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(722, 30)
        Me.Panel6.TabIndex = 3
        '
        'cbExport
        '
        Me.cbExport.AutoSize = True
        Me.cbExport.Checked = True
        Me.cbExport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbExport.Location = New System.Drawing.Point(113, 0)
        Me.cbExport.Name = "cbExport"
        Me.cbExport.Size = New System.Drawing.Size(130, 30)
        Me.cbExport.TabIndex = 7
        Me.cbExport.Text = "فروش &صادراتی"
        Me.cbExport.UseVisualStyleBackColor = True
        '
        'cbIran
        '
        Me.cbIran.AutoSize = True
        Me.cbIran.Checked = True
        Me.cbIran.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIran.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbIran.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbIran.Location = New System.Drawing.Point(243, 0)
        Me.cbIran.Name = "cbIran"
        Me.cbIran.Size = New System.Drawing.Size(113, 30)
        Me.cbIran.TabIndex = 6
        Me.cbIran.Text = "فروش دا&خلی"
        Me.cbIran.UseVisualStyleBackColor = True
        '
        'cbUnWarehoused
        '
        Me.cbUnWarehoused.AutoSize = True
        Me.cbUnWarehoused.Checked = True
        Me.cbUnWarehoused.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUnWarehoused.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUnWarehoused.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUnWarehoused.Location = New System.Drawing.Point(356, 0)
        Me.cbUnWarehoused.Name = "cbUnWarehoused"
        Me.cbUnWarehoused.Size = New System.Drawing.Size(99, 30)
        Me.cbUnWarehoused.TabIndex = 31
        Me.cbUnWarehoused.Text = "بدون حواله"
        Me.cbUnWarehoused.UseVisualStyleBackColor = True
        '
        'cbWarehoused
        '
        Me.cbWarehoused.AutoSize = True
        Me.cbWarehoused.Checked = True
        Me.cbWarehoused.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWarehoused.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbWarehoused.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbWarehoused.Location = New System.Drawing.Point(455, 0)
        Me.cbWarehoused.Name = "cbWarehoused"
        Me.cbWarehoused.Size = New System.Drawing.Size(86, 30)
        Me.cbWarehoused.TabIndex = 30
        Me.cbWarehoused.Text = "حواله دار"
        Me.cbWarehoused.UseVisualStyleBackColor = True
        '
        'cbUnDocumented
        '
        Me.cbUnDocumented.AutoSize = True
        Me.cbUnDocumented.Checked = True
        Me.cbUnDocumented.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUnDocumented.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUnDocumented.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUnDocumented.Location = New System.Drawing.Point(541, 0)
        Me.cbUnDocumented.Name = "cbUnDocumented"
        Me.cbUnDocumented.Size = New System.Drawing.Size(103, 30)
        Me.cbUnDocumented.TabIndex = 9
        Me.cbUnDocumented.Text = "سند نخورده"
        Me.cbUnDocumented.UseVisualStyleBackColor = True
        '
        'cbDocumented
        '
        Me.cbDocumented.AutoSize = True
        Me.cbDocumented.Checked = True
        Me.cbDocumented.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDocumented.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbDocumented.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbDocumented.Location = New System.Drawing.Point(644, 0)
        Me.cbDocumented.Name = "cbDocumented"
        Me.cbDocumented.Size = New System.Drawing.Size(78, 30)
        Me.cbDocumented.TabIndex = 8
        Me.cbDocumented.Text = "سند دار"
        Me.cbDocumented.UseVisualStyleBackColor = True
        '
        'cmMain
        '
        Me.cmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miShow, Me.miPrint})
        '
        'miShow
        '
        Me.miShow.Index = 0
        Me.miShow.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.miShow.Text = "نمایش"
        '
        'miPrint
        '
        Me.miPrint.Index = 1
        Me.miPrint.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.miPrint.Text = "چ&اپ"
        '
        'daFactor
        '
        Me.daFactor.SelectCommand = Me.SqlSelectCommand1
        Me.daFactor.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ViwAccFactorFactorDetail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Type", "Type"), New System.Data.Common.DataColumnMapping("Number", "Number"), New System.Data.Common.DataColumnMapping("UserNumber", "UserNumber"), New System.Data.Common.DataColumnMapping("Date", "Date"), New System.Data.Common.DataColumnMapping("SeriallID", "SeriallID"), New System.Data.Common.DataColumnMapping("PersonTotalID", "PersonTotalID"), New System.Data.Common.DataColumnMapping("PersonControlID", "PersonControlID"), New System.Data.Common.DataColumnMapping("PersonDetailID1", "PersonDetailID1"), New System.Data.Common.DataColumnMapping("PersonDetailID2", "PersonDetailID2"), New System.Data.Common.DataColumnMapping("PersonAddress", "PersonAddress"), New System.Data.Common.DataColumnMapping("PersonFinancialCode", "PersonFinancialCode"), New System.Data.Common.DataColumnMapping("PersonTel", "PersonTel"), New System.Data.Common.DataColumnMapping("PersonFax", "PersonFax"), New System.Data.Common.DataColumnMapping("PersonEmail", "PersonEmail"), New System.Data.Common.DataColumnMapping("PersonWeb", "PersonWeb"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Discont", "Discont"), New System.Data.Common.DataColumnMapping("DiscontIsPercent", "DiscontIsPercent"), New System.Data.Common.DataColumnMapping("PayType", "PayType"), New System.Data.Common.DataColumnMapping("FactorUpdateDate", "FactorUpdateDate"), New System.Data.Common.DataColumnMapping("FactorUpdater", "FactorUpdater"), New System.Data.Common.DataColumnMapping("DiscontTotalID", "DiscontTotalID"), New System.Data.Common.DataColumnMapping("DiscontControlID", "DiscontControlID"), New System.Data.Common.DataColumnMapping("DiscontDetailID1", "DiscontDetailID1"), New System.Data.Common.DataColumnMapping("DiscontDetailID2", "DiscontDetailID2"), New System.Data.Common.DataColumnMapping("WarehouseID", "WarehouseID"), New System.Data.Common.DataColumnMapping("WareOutID", "WareOutID"), New System.Data.Common.DataColumnMapping("FromWarehouse", "FromWarehouse"), New System.Data.Common.DataColumnMapping("Avarez", "Avarez"), New System.Data.Common.DataColumnMapping("AvarezIsPercent", "AvarezIsPercent"), New System.Data.Common.DataColumnMapping("AvarezTotalID", "AvarezTotalID"), New System.Data.Common.DataColumnMapping("AvarezControlID", "AvarezControlID"), New System.Data.Common.DataColumnMapping("AvarezDetailID1", "AvarezDetailID1"), New System.Data.Common.DataColumnMapping("AvarezDetailID2", "AvarezDetailID2"), New System.Data.Common.DataColumnMapping("Haml", "Haml"), New System.Data.Common.DataColumnMapping("HamlIsPercent", "HamlIsPercent"), New System.Data.Common.DataColumnMapping("HamlTotalID", "HamlTotalID"), New System.Data.Common.DataColumnMapping("HamlControlID", "HamlControlID"), New System.Data.Common.DataColumnMapping("HamlDetailID1", "HamlDetailID1"), New System.Data.Common.DataColumnMapping("HamlDetailID2", "HamlDetailID2"), New System.Data.Common.DataColumnMapping("DatePer", "DatePer"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("FactorID", "FactorID"), New System.Data.Common.DataColumnMapping("OrderTotalID", "OrderTotalID"), New System.Data.Common.DataColumnMapping("OrderControlID", "OrderControlID"), New System.Data.Common.DataColumnMapping("OrderDetailID1", "OrderDetailID1"), New System.Data.Common.DataColumnMapping("OrderDetailID2", "OrderDetailID2"), New System.Data.Common.DataColumnMapping("Request", "Request"), New System.Data.Common.DataColumnMapping("RequestUnit", "RequestUnit"), New System.Data.Common.DataColumnMapping("NetPrice", "NetPrice"), New System.Data.Common.DataColumnMapping("TotalPrice", "TotalPrice"), New System.Data.Common.DataColumnMapping("DocItemID", "DocItemID"), New System.Data.Common.DataColumnMapping("DocHeaderID", "DocHeaderID"), New System.Data.Common.DataColumnMapping("Status", "Status"), New System.Data.Common.DataColumnMapping("OtherTotalID", "OtherTotalID"), New System.Data.Common.DataColumnMapping("OtherControlID", "OtherControlID"), New System.Data.Common.DataColumnMapping("OtherDetailID1", "OtherDetailID1"), New System.Data.Common.DataColumnMapping("OtherDetailID2", "OtherDetailID2"), New System.Data.Common.DataColumnMapping("Value2", "Value2"), New System.Data.Common.DataColumnMapping("Unit", "Unit"), New System.Data.Common.DataColumnMapping("UpdateDate", "UpdateDate"), New System.Data.Common.DataColumnMapping("Updater", "Updater")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT * FROM ViwAccFactorFactorDetail WITH(NOLOCK)"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "Data Source=.;Initial Catalog=""Accounting 1385"";Integrated Security=True"
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'daFactorDetail
        '
        Me.daFactorDetail.SelectCommand = Me.SqlSelectCommand
        Me.daFactorDetail.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ViwAccFactorFactorDetail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("FactorID", "FactorID"), New System.Data.Common.DataColumnMapping("Request", "Request"), New System.Data.Common.DataColumnMapping("NetPrice", "NetPrice"), New System.Data.Common.DataColumnMapping("TotalPrice", "TotalPrice"), New System.Data.Common.DataColumnMapping("RequestUnit", "RequestUnit"), New System.Data.Common.DataColumnMapping("UnitName", "UnitName"), New System.Data.Common.DataColumnMapping("OrderTitle", "OrderTitle"), New System.Data.Common.DataColumnMapping("OtherTitle", "OtherTitle"), New System.Data.Common.DataColumnMapping("OrderTotalID", "OrderTotalID"), New System.Data.Common.DataColumnMapping("OrderControlID", "OrderControlID"), New System.Data.Common.DataColumnMapping("OrderDetailID1", "OrderDetailID1"), New System.Data.Common.DataColumnMapping("OrderDetailID2", "OrderDetailID2"), New System.Data.Common.DataColumnMapping("DocItemID", "DocItemID"), New System.Data.Common.DataColumnMapping("DocHeaderID", "DocHeaderID"), New System.Data.Common.DataColumnMapping("Status", "Status"), New System.Data.Common.DataColumnMapping("Selected", "Selected"), New System.Data.Common.DataColumnMapping("UsedDocNumber", "UsedDocNumber"), New System.Data.Common.DataColumnMapping("DocNumber", "DocNumber"), New System.Data.Common.DataColumnMapping("OtherTotalID", "OtherTotalID"), New System.Data.Common.DataColumnMapping("OtherControlID", "OtherControlID"), New System.Data.Common.DataColumnMapping("OtherDetailID1", "OtherDetailID1"), New System.Data.Common.DataColumnMapping("OtherDetailID2", "OtherDetailID2"), New System.Data.Common.DataColumnMapping("Value2", "Value2"), New System.Data.Common.DataColumnMapping("Unit", "Unit"), New System.Data.Common.DataColumnMapping("UnitName2", "UnitName2")})})
        '
        'SqlSelectCommand
        '
        Me.SqlSelectCommand.CommandText = "SELECT * FROM ViwAccFactorFactorDetail WITH(NOLOCK)"
        Me.SqlSelectCommand.Connection = Me.SqlConnection1
        '
        'acPerson
        '
        Me.acPerson.AccTotal = Nothing
        Me.acPerson.AccType = 23
        Me.acPerson.AutohideButtons = False
        Me.acPerson.BackColor = System.Drawing.SystemColors.Control
        Me.acPerson.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acPerson.CodeType = AccWin.AccTools.AccTypes.CodeTypes.None
        Me.acPerson.CommType = AccWin.AccTools.AccTypes.CommitteeType1.AllNone
        Me.acPerson.ControlIDs = Nothing
        Me.acPerson.Detail1IDs = Nothing
        Me.acPerson.Detail2IDs = Nothing
        Me.acPerson.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acPerson.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acPerson.Location = New System.Drawing.Point(1, 1)
        Me.acPerson.Name = "acPerson"
        Me.acPerson.ReadOnly = False
        Me.acPerson.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acPerson.RemaiderLabel = "مانده:"
        Me.acPerson.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acPerson.SelectedRow = Nothing
        Me.acPerson.SelectionLevel = 0
        Me.acPerson.SelectLeaf = False
        Me.acPerson.SellectType = AccWin.AccTools.AccTypes.AccSellectType.None
        Me.acPerson.ShowList = True
        Me.acPerson.ShowRemainder = False
        Me.acPerson.ShowSellectType = False
        Me.acPerson.Size = New System.Drawing.Size(651, 26)
        Me.acPerson.TabIndex = 7
        Me.acPerson.TotalIDs = Nothing
        '
        'acOrder
        '
        Me.acOrder.AccTotal = Nothing
        Me.acOrder.AccType = 4
        Me.acOrder.AutohideButtons = False
        Me.acOrder.BackColor = System.Drawing.SystemColors.Control
        Me.acOrder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acOrder.CodeType = AccWin.AccTools.AccTypes.CodeTypes.None
        Me.acOrder.CommType = AccWin.AccTools.AccTypes.CommitteeType1.AllNone
        Me.acOrder.ControlIDs = Nothing
        Me.acOrder.Detail1IDs = Nothing
        Me.acOrder.Detail2IDs = Nothing
        Me.acOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acOrder.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acOrder.Location = New System.Drawing.Point(1, 1)
        Me.acOrder.Name = "acOrder"
        Me.acOrder.ReadOnly = False
        Me.acOrder.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acOrder.RemaiderLabel = "مانده:"
        Me.acOrder.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acOrder.SelectedRow = Nothing
        Me.acOrder.SelectionLevel = 0
        Me.acOrder.SelectLeaf = False
        Me.acOrder.SellectType = AccWin.AccTools.AccTypes.AccSellectType.None
        Me.acOrder.ShowList = True
        Me.acOrder.ShowRemainder = False
        Me.acOrder.ShowSellectType = False
        Me.acOrder.Size = New System.Drawing.Size(651, 26)
        Me.acOrder.TabIndex = 5
        Me.acOrder.TotalIDs = Nothing
        '
        'cbNaghdi
        '
        Me.cbNaghdi.AutoSize = True
        Me.cbNaghdi.Checked = True
        Me.cbNaghdi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNaghdi.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbNaghdi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbNaghdi.Location = New System.Drawing.Point(658, 22)
        Me.cbNaghdi.Name = "cbNaghdi"
        Me.cbNaghdi.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbNaghdi.Size = New System.Drawing.Size(67, 28)
        Me.cbNaghdi.TabIndex = 0
        Me.cbNaghdi.Text = "نقدی"
        Me.cbNaghdi.UseVisualStyleBackColor = False
        '
        'cbNonNaghdi
        '
        Me.cbNonNaghdi.AutoSize = True
        Me.cbNonNaghdi.Checked = True
        Me.cbNonNaghdi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNonNaghdi.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbNonNaghdi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbNonNaghdi.Location = New System.Drawing.Point(566, 22)
        Me.cbNonNaghdi.Name = "cbNonNaghdi"
        Me.cbNonNaghdi.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbNonNaghdi.Size = New System.Drawing.Size(92, 28)
        Me.cbNonNaghdi.TabIndex = 1
        Me.cbNonNaghdi.Text = "غیر نقدی"
        Me.cbNonNaghdi.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(652, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 26)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "خریـدار:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(652, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 26)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "كالا:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbGrouping
        '
        Me.gbGrouping.Controls.Add(Me.cbGroupBy)
        Me.gbGrouping.Controls.Add(Me.cbUseUnit2)
        Me.gbGrouping.Controls.Add(Me.cbSummary)
        Me.gbGrouping.Controls.Add(Me.rbGroupByPersonOrder)
        Me.gbGrouping.Controls.Add(Me.rbGroupByPerson)
        Me.gbGrouping.Controls.Add(Me.rbGroupByOrder)
        Me.gbGrouping.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbGrouping.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbGrouping.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.gbGrouping.Location = New System.Drawing.Point(3, 182)
        Me.gbGrouping.Name = "gbGrouping"
        Me.gbGrouping.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.gbGrouping.Size = New System.Drawing.Size(728, 50)
        Me.gbGrouping.TabIndex = 1
        Me.gbGrouping.TabStop = False
        Me.gbGrouping.Text = "تفكیك گزارش بر اساس"
        '
        'cbGroupBy
        '
        Me.cbGroupBy.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbGroupBy.DropButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
        Me.cbGroupBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGroupBy.DropDownWidth = 150
        Me.cbGroupBy.Items.AddRange(New Object() {":تفکیک گزارش کلی", "به تفکیک فاکتور", "به تفکیک بند", "به تفکیک فی"})
        Me.cbGroupBy.Location = New System.Drawing.Point(102, 22)
        Me.cbGroupBy.Name = "cbGroupBy"
        Me.cbGroupBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbGroupBy.Size = New System.Drawing.Size(163, 23)
        Me.cbGroupBy.TabIndex = 3
        Me.cbGroupBy.Text = ":تفکیک گزارش کلی"
        '
        'cbUseUnit2
        '
        Me.cbUseUnit2.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUseUnit2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseUnit2.Location = New System.Drawing.Point(265, 22)
        Me.cbUseUnit2.Name = "cbUseUnit2"
        Me.cbUseUnit2.Size = New System.Drawing.Size(110, 28)
        Me.cbUseUnit2.TabIndex = 10
        Me.cbUseUnit2.Text = "واحد &دوم"
        Me.cbUseUnit2.UseVisualStyleBackColor = True
        '
        'cbSummary
        '
        Me.cbSummary.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbSummary.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbSummary.Location = New System.Drawing.Point(375, 22)
        Me.cbSummary.Name = "cbSummary"
        Me.cbSummary.Size = New System.Drawing.Size(110, 28)
        Me.cbSummary.TabIndex = 1
        Me.cbSummary.Text = "گزارش كلی"
        Me.cbSummary.UseVisualStyleBackColor = True
        '
        'rbGroupByPersonOrder
        '
        Me.rbGroupByPersonOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbGroupByPersonOrder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbGroupByPersonOrder.Location = New System.Drawing.Point(485, 22)
        Me.rbGroupByPersonOrder.Name = "rbGroupByPersonOrder"
        Me.rbGroupByPersonOrder.Size = New System.Drawing.Size(80, 28)
        Me.rbGroupByPersonOrder.TabIndex = 0
        Me.rbGroupByPersonOrder.Text = "هردو"
        '
        'rbGroupByPerson
        '
        Me.rbGroupByPerson.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbGroupByPerson.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbGroupByPerson.Location = New System.Drawing.Point(565, 22)
        Me.rbGroupByPerson.Name = "rbGroupByPerson"
        Me.rbGroupByPerson.Size = New System.Drawing.Size(80, 28)
        Me.rbGroupByPerson.TabIndex = 1
        Me.rbGroupByPerson.Text = "خریدار"
        '
        'rbGroupByOrder
        '
        Me.rbGroupByOrder.Checked = True
        Me.rbGroupByOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbGroupByOrder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbGroupByOrder.Location = New System.Drawing.Point(645, 22)
        Me.rbGroupByOrder.Name = "rbGroupByOrder"
        Me.rbGroupByOrder.Size = New System.Drawing.Size(80, 28)
        Me.rbGroupByOrder.TabIndex = 0
        Me.rbGroupByOrder.TabStop = True
        Me.rbGroupByOrder.Text = "كالا"
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.Color.White
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(1, 1)
        Me.txtDescription.MaxLength = 100
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDescription.Size = New System.Drawing.Size(651, 26)
        Me.txtDescription.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtDescription, "فقط صورتحساب‌های فروش كه توضیحات آن‌ها حاوی متن داده شده باشند، در گزارش آورده می‌شوند.")
        Me.txtDescription.WordWrap = False
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(652, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 26)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "توضیحات:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'cbProject
        '
        Me.cbProject.AutoSize = True
        Me.cbProject.Checked = True
        Me.cbProject.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.cbProject.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbProject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbProject.Location = New System.Drawing.Point(1, 1)
        Me.cbProject.Name = "cbProject"
        Me.cbProject.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbProject.Size = New System.Drawing.Size(105, 27)
        Me.cbProject.TabIndex = 35
        Me.cbProject.Text = "دارای پروژه"
        Me.cbProject.ThreeState = True
        Me.ToolTip1.SetToolTip(Me.cbProject, "■مربع: مهم نیست" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□خالی: نداشته باشد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "√" &
        "تیک:داشته باشد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.cbProject.UseVisualStyleBackColor = False
        '
        'cbCostCenter
        '
        Me.cbCostCenter.AutoSize = True
        Me.cbCostCenter.Checked = True
        Me.cbCostCenter.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.cbCostCenter.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbCostCenter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbCostCenter.Location = New System.Drawing.Point(1, 1)
        Me.cbCostCenter.Name = "cbCostCenter"
        Me.cbCostCenter.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbCostCenter.Size = New System.Drawing.Size(143, 27)
        Me.cbCostCenter.TabIndex = 39
        Me.cbCostCenter.Text = "دارای مرکز هزینه"
        Me.cbCostCenter.ThreeState = True
        Me.ToolTip1.SetToolTip(Me.cbCostCenter, "■مربع: مهم نیست" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□خالی: نداشته باشد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "√ت" &
        "یک:داشته باشد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.cbCostCenter.UseVisualStyleBackColor = False
        '
        'cbTaxSendFailed
        '
        Me.cbTaxSendFailed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxSendFailed.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxSendFailed.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxSendFailed.Location = New System.Drawing.Point(407, 7)
        Me.cbTaxSendFailed.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxSendFailed.Name = "cbTaxSendFailed"
        Me.cbTaxSendFailed.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxSendFailed.Size = New System.Drawing.Size(180, 28)
        Me.cbTaxSendFailed.TabIndex = 15
        Me.cbTaxSendFailed.Text = "ارسال شده ناموفق یا منتظر"
        Me.cbTaxSendFailed.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        Me.ToolTip1.SetToolTip(Me.cbTaxSendFailed, "ارسال ش")
        '
        'cbUseAvarez
        '
        Me.cbUseAvarez.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbUseAvarez.Checked = True
        Me.cbUseAvarez.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUseAvarez.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseAvarez.Location = New System.Drawing.Point(510, 22)
        Me.cbUseAvarez.Name = "cbUseAvarez"
        Me.cbUseAvarez.Size = New System.Drawing.Size(211, 28)
        Me.cbUseAvarez.TabIndex = 0
        Me.cbUseAvarez.Text = "تجمیع عوارض"
        Me.cbUseAvarez.UseVisualStyleBackColor = False
        '
        'cbUseHaml
        '
        Me.cbUseHaml.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbUseHaml.Checked = True
        Me.cbUseHaml.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUseHaml.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseHaml.Location = New System.Drawing.Point(510, 48)
        Me.cbUseHaml.Name = "cbUseHaml"
        Me.cbUseHaml.Size = New System.Drawing.Size(211, 28)
        Me.cbUseHaml.TabIndex = 0
        Me.cbUseHaml.Text = "هزینه حمل و اضافات"
        Me.cbUseHaml.UseVisualStyleBackColor = False
        '
        'cbUseDiscont
        '
        Me.cbUseDiscont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbUseDiscont.Checked = True
        Me.cbUseDiscont.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUseDiscont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseDiscont.Location = New System.Drawing.Point(222, 22)
        Me.cbUseDiscont.Name = "cbUseDiscont"
        Me.cbUseDiscont.Size = New System.Drawing.Size(272, 28)
        Me.cbUseDiscont.TabIndex = 1
        Me.cbUseDiscont.Text = "تخفیف و كسور"
        Me.cbUseDiscont.UseVisualStyleBackColor = False
        '
        'cbUseOther
        '
        Me.cbUseOther.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbUseOther.Checked = True
        Me.cbUseOther.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUseOther.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseOther.Location = New System.Drawing.Point(222, 48)
        Me.cbUseOther.Name = "cbUseOther"
        Me.cbUseOther.Size = New System.Drawing.Size(272, 28)
        Me.cbUseOther.TabIndex = 3
        Me.cbUseOther.Text = "سایر (بدون عوارض، حمل و كسور)"
        Me.cbUseOther.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbUseAvarez)
        Me.GroupBox1.Controls.Add(Me.cbUseHaml)
        Me.GroupBox1.Controls.Add(Me.cbUseOther)
        Me.GroupBox1.Controls.Add(Me.cbUseDiscont)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox1.Location = New System.Drawing.Point(3, 282)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 23)
        Me.GroupBox1.Size = New System.Drawing.Size(728, 80)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "شیوه فروش"
        '
        'GroupBox
        '
        Me.GroupBox.Controls.Add(Me.cbNotIsPermanent)
        Me.GroupBox.Controls.Add(Me.cbIsPermanent)
        Me.GroupBox.Controls.Add(Me.cbNoPaid)
        Me.GroupBox.Controls.Add(Me.cbPaid)
        Me.GroupBox.Controls.Add(Me.cbNonNaghdi)
        Me.GroupBox.Controls.Add(Me.cbNaghdi)
        Me.GroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox.Location = New System.Drawing.Point(3, 232)
        Me.GroupBox.Name = "GroupBox"
        Me.GroupBox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.GroupBox.Size = New System.Drawing.Size(728, 50)
        Me.GroupBox.TabIndex = 1
        Me.GroupBox.TabStop = False
        Me.GroupBox.Text = "نوع فروش"
        '
        'cbNotIsPermanent
        '
        Me.cbNotIsPermanent.AutoSize = True
        Me.cbNotIsPermanent.Checked = True
        Me.cbNotIsPermanent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNotIsPermanent.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbNotIsPermanent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbNotIsPermanent.Location = New System.Drawing.Point(122, 22)
        Me.cbNotIsPermanent.Name = "cbNotIsPermanent"
        Me.cbNotIsPermanent.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbNotIsPermanent.Size = New System.Drawing.Size(107, 28)
        Me.cbNotIsPermanent.TabIndex = 35
        Me.cbNotIsPermanent.Text = "نهایی نشده"
        Me.cbNotIsPermanent.UseVisualStyleBackColor = True
        '
        'cbIsPermanent
        '
        Me.cbIsPermanent.AutoSize = True
        Me.cbIsPermanent.Checked = True
        Me.cbIsPermanent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIsPermanent.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbIsPermanent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbIsPermanent.Location = New System.Drawing.Point(229, 22)
        Me.cbIsPermanent.Name = "cbIsPermanent"
        Me.cbIsPermanent.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbIsPermanent.Size = New System.Drawing.Size(102, 28)
        Me.cbIsPermanent.TabIndex = 34
        Me.cbIsPermanent.Text = "نهایی شده"
        Me.cbIsPermanent.UseVisualStyleBackColor = True
        '
        'cbNoPaid
        '
        Me.cbNoPaid.AutoSize = True
        Me.cbNoPaid.Checked = True
        Me.cbNoPaid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNoPaid.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbNoPaid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbNoPaid.Location = New System.Drawing.Point(331, 22)
        Me.cbNoPaid.Name = "cbNoPaid"
        Me.cbNoPaid.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbNoPaid.Size = New System.Drawing.Size(120, 28)
        Me.cbNoPaid.TabIndex = 33
        Me.cbNoPaid.Text = "دریافت نشده"
        Me.cbNoPaid.UseVisualStyleBackColor = True
        '
        'cbPaid
        '
        Me.cbPaid.AutoSize = True
        Me.cbPaid.Checked = True
        Me.cbPaid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPaid.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbPaid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbPaid.Location = New System.Drawing.Point(451, 22)
        Me.cbPaid.Name = "cbPaid"
        Me.cbPaid.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbPaid.Size = New System.Drawing.Size(115, 28)
        Me.cbPaid.TabIndex = 3
        Me.cbPaid.Text = "دریافت شده"
        Me.cbPaid.UseVisualStyleBackColor = True
        '
        'Panel
        '
        Me.Panel.Controls.Add(Me.acOrder)
        Me.Panel.Controls.Add(Me.Label3)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel.Location = New System.Drawing.Point(3, 362)
        Me.Panel.Name = "Panel"
        Me.Panel.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel.Size = New System.Drawing.Size(728, 28)
        Me.Panel.TabIndex = 11
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.acPerson)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 390)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel3.Size = New System.Drawing.Size(728, 28)
        Me.Panel3.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.acVizitor)
        Me.Panel5.Controls.Add(Me.cbVizitorNotNull)
        Me.Panel5.Controls.Add(Me.cbVizitorNull)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 418)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel5.Size = New System.Drawing.Size(728, 28)
        Me.Panel5.TabIndex = 14
        '
        'acVizitor
        '
        Me.acVizitor.AccTotal = Nothing
        Me.acVizitor.AccType = 23
        Me.acVizitor.AutohideButtons = False
        Me.acVizitor.BackColor = System.Drawing.SystemColors.Control
        Me.acVizitor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acVizitor.CodeType = AccWin.AccTools.AccTypes.CodeTypes.None
        Me.acVizitor.CommType = AccWin.AccTools.AccTypes.CommitteeType1.AllNone
        Me.acVizitor.ControlIDs = Nothing
        Me.acVizitor.Detail1IDs = Nothing
        Me.acVizitor.Detail2IDs = Nothing
        Me.acVizitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acVizitor.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acVizitor.Location = New System.Drawing.Point(255, 1)
        Me.acVizitor.Name = "acVizitor"
        Me.acVizitor.ReadOnly = False
        Me.acVizitor.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acVizitor.RemaiderLabel = "مانده:"
        Me.acVizitor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acVizitor.SelectedRow = Nothing
        Me.acVizitor.SelectionLevel = 0
        Me.acVizitor.SelectLeaf = False
        Me.acVizitor.SellectType = AccWin.AccTools.AccTypes.AccSellectType.None
        Me.acVizitor.ShowList = True
        Me.acVizitor.ShowRemainder = False
        Me.acVizitor.ShowSellectType = False
        Me.acVizitor.Size = New System.Drawing.Size(397, 26)
        Me.acVizitor.TabIndex = 9
        Me.acVizitor.TotalIDs = Nothing
        '
        'cbVizitorNotNull
        '
        Me.cbVizitorNotNull.AutoSize = True
        Me.cbVizitorNotNull.Checked = True
        Me.cbVizitorNotNull.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbVizitorNotNull.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbVizitorNotNull.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbVizitorNotNull.Location = New System.Drawing.Point(137, 1)
        Me.cbVizitorNotNull.Name = "cbVizitorNotNull"
        Me.cbVizitorNotNull.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbVizitorNotNull.Size = New System.Drawing.Size(118, 26)
        Me.cbVizitorNotNull.TabIndex = 11
        Me.cbVizitorNotNull.Text = "بازاریاب‌دارها"
        Me.cbVizitorNotNull.UseVisualStyleBackColor = False
        '
        'cbVizitorNull
        '
        Me.cbVizitorNull.AutoSize = True
        Me.cbVizitorNull.Checked = True
        Me.cbVizitorNull.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbVizitorNull.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbVizitorNull.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbVizitorNull.Location = New System.Drawing.Point(1, 1)
        Me.cbVizitorNull.Name = "cbVizitorNull"
        Me.cbVizitorNull.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbVizitorNull.Size = New System.Drawing.Size(136, 26)
        Me.cbVizitorNull.TabIndex = 10
        Me.cbVizitorNull.Text = "بدون بازاریاب‌ها"
        Me.cbVizitorNull.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(652, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 26)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "بازاریاب:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtDescription)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 446)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel4.Size = New System.Drawing.Size(728, 28)
        Me.Panel4.TabIndex = 15
        '
        'cbForigin
        '
        Me.cbForigin.AutoSize = True
        Me.cbForigin.Checked = True
        Me.cbForigin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbForigin.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbForigin.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbForigin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbForigin.Location = New System.Drawing.Point(0, 2)
        Me.cbForigin.Name = "cbForigin"
        Me.cbForigin.Size = New System.Drawing.Size(19, 8)
        Me.cbForigin.TabIndex = 7
        Me.cbForigin.Text = "فروش &صادراتی"
        Me.cbForigin.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.txtWarehouse)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 474)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel7.Size = New System.Drawing.Size(728, 28)
        Me.Panel7.TabIndex = 16
        '
        'txtWarehouse
        '
        Me.txtWarehouse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWarehouse.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtWarehouse.Location = New System.Drawing.Point(267, 1)
        Me.txtWarehouse.Name = "txtWarehouse"
        Me.txtWarehouse.Size = New System.Drawing.Size(385, 26)
        Me.txtWarehouse.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(652, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 26)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "انبار&ها:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(1, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(266, 21)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "(با «و» جدا شوند - برای همه، خالی باشد)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlProject
        '
        Me.pnlProject.Controls.Add(Me.acProject)
        Me.pnlProject.Controls.Add(Me.cbProject)
        Me.pnlProject.Controls.Add(Me.lblProject)
        Me.pnlProject.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlProject.Location = New System.Drawing.Point(3, 530)
        Me.pnlProject.Name = "pnlProject"
        Me.pnlProject.Padding = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.pnlProject.Size = New System.Drawing.Size(728, 28)
        Me.pnlProject.TabIndex = 17
        '
        'acProject
        '
        Me.acProject.AccTotal = Nothing
        Me.acProject.AccType = 22
        Me.acProject.AutohideButtons = False
        Me.acProject.BackColor = System.Drawing.SystemColors.Control
        Me.acProject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acProject.CodeType = AccWin.AccTools.AccTypes.CodeTypes.None
        Me.acProject.CommType = AccWin.AccTools.AccTypes.CommitteeType1.AllNone
        Me.acProject.ControlIDs = Nothing
        Me.acProject.Detail1IDs = Nothing
        Me.acProject.Detail2IDs = Nothing
        Me.acProject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acProject.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acProject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.acProject.Location = New System.Drawing.Point(106, 1)
        Me.acProject.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.acProject.Name = "acProject"
        Me.acProject.Padding = New System.Windows.Forms.Padding(1)
        Me.acProject.ReadOnly = False
        Me.acProject.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acProject.RemaiderLabel = "مانده:"
        Me.acProject.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acProject.SelectedRow = Nothing
        Me.acProject.SelectionLevel = 13
        Me.acProject.SelectLeaf = False
        Me.acProject.SellectType = AccWin.AccTools.AccTypes.AccSellectType.None
        Me.acProject.ShowList = True
        Me.acProject.ShowRemainder = False
        Me.acProject.ShowSellectType = False
        Me.acProject.Size = New System.Drawing.Size(546, 27)
        Me.acProject.TabIndex = 34
        Me.acProject.TotalIDs = Nothing
        '
        'lblProject
        '
        Me.lblProject.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblProject.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProject.Location = New System.Drawing.Point(652, 1)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(75, 27)
        Me.lblProject.TabIndex = 33
        Me.lblProject.Text = "پروژه:"
        Me.lblProject.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlCostCenter
        '
        Me.pnlCostCenter.Controls.Add(Me.acCostCenter)
        Me.pnlCostCenter.Controls.Add(Me.cbCostCenter)
        Me.pnlCostCenter.Controls.Add(Me.lblCostCenter)
        Me.pnlCostCenter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCostCenter.Location = New System.Drawing.Point(3, 502)
        Me.pnlCostCenter.Name = "pnlCostCenter"
        Me.pnlCostCenter.Padding = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.pnlCostCenter.Size = New System.Drawing.Size(728, 28)
        Me.pnlCostCenter.TabIndex = 18
        '
        'acCostCenter
        '
        Me.acCostCenter.AccTotal = Nothing
        Me.acCostCenter.AccType = 21
        Me.acCostCenter.AutohideButtons = False
        Me.acCostCenter.BackColor = System.Drawing.SystemColors.Control
        Me.acCostCenter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acCostCenter.CodeType = AccWin.AccTools.AccTypes.CodeTypes.None
        Me.acCostCenter.CommType = AccWin.AccTools.AccTypes.CommitteeType1.AllNone
        Me.acCostCenter.ControlIDs = Nothing
        Me.acCostCenter.Detail1IDs = Nothing
        Me.acCostCenter.Detail2IDs = Nothing
        Me.acCostCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acCostCenter.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acCostCenter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.acCostCenter.Location = New System.Drawing.Point(144, 1)
        Me.acCostCenter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.acCostCenter.Name = "acCostCenter"
        Me.acCostCenter.Padding = New System.Windows.Forms.Padding(1)
        Me.acCostCenter.ReadOnly = False
        Me.acCostCenter.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acCostCenter.RemaiderLabel = "مانده:"
        Me.acCostCenter.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acCostCenter.SelectedRow = Nothing
        Me.acCostCenter.SelectionLevel = 13
        Me.acCostCenter.SelectLeaf = False
        Me.acCostCenter.SellectType = AccWin.AccTools.AccTypes.AccSellectType.None
        Me.acCostCenter.ShowList = True
        Me.acCostCenter.ShowRemainder = False
        Me.acCostCenter.ShowSellectType = False
        Me.acCostCenter.Size = New System.Drawing.Size(508, 27)
        Me.acCostCenter.TabIndex = 38
        Me.acCostCenter.TotalIDs = Nothing
        '
        'lblCostCenter
        '
        Me.lblCostCenter.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCostCenter.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCostCenter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCostCenter.Location = New System.Drawing.Point(652, 1)
        Me.lblCostCenter.Name = "lblCostCenter"
        Me.lblCostCenter.Size = New System.Drawing.Size(75, 27)
        Me.lblCostCenter.TabIndex = 37
        Me.lblCostCenter.Text = "مرکز هزینه:"
        Me.lblCostCenter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlTaxOption
        '
        Me.pnlTaxOption.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlTaxOption.Controls.Add(Me.cbTaxIns4)
        Me.pnlTaxOption.Controls.Add(Me.cbTaxIns3)
        Me.pnlTaxOption.Controls.Add(Me.cbTaxIns2)
        Me.pnlTaxOption.Controls.Add(Me.cbTaxIns1)
        Me.pnlTaxOption.Controls.Add(Me.cbTaxNotSend)
        Me.pnlTaxOption.Controls.Add(Me.cbTaxSendFailed)
        Me.pnlTaxOption.Controls.Add(Me.cbTaxSendSuccess)
        Me.pnlTaxOption.Location = New System.Drawing.Point(1, 108)
        Me.pnlTaxOption.Name = "pnlTaxOption"
        Me.pnlTaxOption.Padding = New System.Windows.Forms.Padding(0, 7, 5, 0)
        Me.pnlTaxOption.Size = New System.Drawing.Size(730, 35)
        Me.pnlTaxOption.TabIndex = 19
        Me.pnlTaxOption.Visible = False
        '
        'cbTaxIns4
        '
        Me.cbTaxIns4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxIns4.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxIns4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxIns4.Location = New System.Drawing.Point(5, 7)
        Me.cbTaxIns4.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxIns4.Name = "cbTaxIns4"
        Me.cbTaxIns4.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxIns4.Size = New System.Drawing.Size(110, 28)
        Me.cbTaxIns4.TabIndex = 14
        Me.cbTaxIns4.Text = "برگشت از فروش"
        Me.cbTaxIns4.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbTaxIns3
        '
        Me.cbTaxIns3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxIns3.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxIns3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxIns3.Location = New System.Drawing.Point(115, 7)
        Me.cbTaxIns3.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxIns3.Name = "cbTaxIns3"
        Me.cbTaxIns3.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxIns3.Size = New System.Drawing.Size(60, 28)
        Me.cbTaxIns3.TabIndex = 13
        Me.cbTaxIns3.Text = "ابطالی"
        Me.cbTaxIns3.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbTaxIns2
        '
        Me.cbTaxIns2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxIns2.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxIns2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxIns2.Location = New System.Drawing.Point(175, 7)
        Me.cbTaxIns2.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxIns2.Name = "cbTaxIns2"
        Me.cbTaxIns2.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxIns2.Size = New System.Drawing.Size(67, 28)
        Me.cbTaxIns2.TabIndex = 12
        Me.cbTaxIns2.Text = "اصلاحی"
        Me.cbTaxIns2.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbTaxIns1
        '
        Me.cbTaxIns1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxIns1.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxIns1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxIns1.Location = New System.Drawing.Point(242, 7)
        Me.cbTaxIns1.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxIns1.Name = "cbTaxIns1"
        Me.cbTaxIns1.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxIns1.Size = New System.Drawing.Size(57, 28)
        Me.cbTaxIns1.TabIndex = 11
        Me.cbTaxIns1.Text = "اصلی"
        Me.cbTaxIns1.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbTaxNotSend
        '
        Me.cbTaxNotSend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxNotSend.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxNotSend.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxNotSend.Location = New System.Drawing.Point(299, 7)
        Me.cbTaxNotSend.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxNotSend.Name = "cbTaxNotSend"
        Me.cbTaxNotSend.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxNotSend.Size = New System.Drawing.Size(108, 28)
        Me.cbTaxNotSend.TabIndex = 10
        Me.cbTaxNotSend.Text = "ارسال نشده‌ها"
        Me.cbTaxNotSend.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbTaxSendSuccess
        '
        Me.cbTaxSendSuccess.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTaxSendSuccess.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTaxSendSuccess.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbTaxSendSuccess.Location = New System.Drawing.Point(587, 7)
        Me.cbTaxSendSuccess.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTaxSendSuccess.Name = "cbTaxSendSuccess"
        Me.cbTaxSendSuccess.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbTaxSendSuccess.Size = New System.Drawing.Size(138, 28)
        Me.cbTaxSendSuccess.TabIndex = 9
        Me.cbTaxSendSuccess.Text = "ارسال شده‌ها موفق"
        Me.cbTaxSendSuccess.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'FactorPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(734, 596)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.pnlTaxOption)
        Me.Controls.Add(Me.pnlProject)
        Me.Controls.Add(Me.pnlCostCenter)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox)
        Me.Controls.Add(Me.gbGrouping)
        Me.Controls.Add(Me.pnlKeys)
        Me.Controls.Add(Me.grdRegion)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 845)
        Me.MinimizeBox = False
        Me.Name = "FactorPanel"
        Me.Padding = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(800, 845)
        Me.Text = " تهیه گزارش فروش"
        Me.pnlKeys.ResumeLayout(False)
        Me.pnlKeys.PerformLayout()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grdRegion.ResumeLayout(False)
        Me.grdRegion.PerformLayout()
        CType(Me.btnTaxOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.btnNumCopyFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNumCopyTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrevDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCopyFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNextDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnToday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCopyTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.gbGrouping.ResumeLayout(False)
        CType(Me.cbGroupBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxSendFailed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox.ResumeLayout(False)
        Me.GroupBox.PerformLayout()
        Me.Panel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlProject.ResumeLayout(False)
        Me.pnlProject.PerformLayout()
        Me.pnlCostCenter.ResumeLayout(False)
        Me.pnlCostCenter.PerformLayout()
        CType(Me.pnlTaxOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTaxOption.ResumeLayout(False)
        Me.pnlTaxOption.PerformLayout()
        CType(Me.cbTaxIns4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxIns3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxIns2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxIns1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxNotSend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTaxSendSuccess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
