<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocPrintPanel
    Inherits AccWin.AccTools.BaseFormRad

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDateFrom As System.Windows.Forms.Label
    Friend WithEvents lblDateTo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grpRegion As System.Windows.Forms.GroupBox
    Friend WithEvents txtDateTo As AccWin.AccTools.AccDateFull
    Friend WithEvents txtDateFrom As AccWin.AccTools.AccDateFull
    Friend WithEvents rbByDocNo As System.Windows.Forms.RadioButton
    Friend WithEvents rbByDate As System.Windows.Forms.RadioButton
    Friend WithEvents txtDocTo As DorraTia.azNumericUpDown
    Friend WithEvents txtDocFrom As DorraTia.azNumericUpDown
    Friend WithEvents pnlByDocNo As System.Windows.Forms.Panel
    Friend WithEvents pnlByDate As System.Windows.Forms.Panel
    Friend WithEvents miPrint As System.Windows.Forms.MenuItem
    Private WithEvents cmMain As System.Windows.Forms.ContextMenu
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTypeAsIs As System.Windows.Forms.RadioButton
    Friend WithEvents rbTypeStandard As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents daDocument As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents cbShowCredits As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowDebit As System.Windows.Forms.CheckBox
    Friend WithEvents cbFirstTotals As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbByAll As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbPrintUserNumberAsNumber As System.Windows.Forms.CheckBox
    Friend WithEvents cbPrintUserNumber As System.Windows.Forms.CheckBox
    Friend WithEvents rbByUserNo As System.Windows.Forms.RadioButton
    Friend WithEvents pnlByUserNo As System.Windows.Forms.Panel
    Friend WithEvents txtUserTo As DorraTia.azNumericUpDown
    Friend WithEvents txtUserFrom As DorraTia.azNumericUpDown
    Friend WithEvents lblUserTo As System.Windows.Forms.Label
    Friend WithEvents lblUserFrom As System.Windows.Forms.Label
    Friend WithEvents cbUseControl As System.Windows.Forms.CheckBox
    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate2 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Me.grpRegion = New System.Windows.Forms.GroupBox()
        Me.rbByUserNo = New System.Windows.Forms.RadioButton()
        Me.pnlByUserNo = New System.Windows.Forms.Panel()
        Me.txtUserTo = New DorraTia.azNumericUpDown()
        Me.lblUserTo = New System.Windows.Forms.Label()
        Me.txtUserFrom = New DorraTia.azNumericUpDown()
        Me.lblUserFrom = New System.Windows.Forms.Label()
        Me.rbByAll = New System.Windows.Forms.RadioButton()
        Me.pnlByDocNo = New System.Windows.Forms.Panel()
        Me.txtDocTo = New DorraTia.azNumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDocFrom = New DorraTia.azNumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlByDate = New System.Windows.Forms.Panel()
        Me.txtDateTo = New AccWin.AccTools.AccDateFull()
        Me.lblDateTo = New System.Windows.Forms.Label()
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
        Me.lblDateFrom = New System.Windows.Forms.Label()
        Me.rbByDocNo = New System.Windows.Forms.RadioButton()
        Me.rbByDate = New System.Windows.Forms.RadioButton()
        Me.cmMain = New System.Windows.Forms.ContextMenu()
        Me.miPrint = New System.Windows.Forms.MenuItem()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbTypeAsIs = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbShowCredits = New System.Windows.Forms.CheckBox()
        Me.cbShowDebit = New System.Windows.Forms.CheckBox()
        Me.cbFirstTotals = New System.Windows.Forms.CheckBox()
        Me.rbTypeStandard = New System.Windows.Forms.RadioButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.daDocument = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbUseControl = New System.Windows.Forms.CheckBox()
        Me.cbPrintUserNumberAsNumber = New System.Windows.Forms.CheckBox()
        Me.cbPrintUserNumber = New System.Windows.Forms.CheckBox()
        Me.grpRegion.SuspendLayout()
        Me.pnlByUserNo.SuspendLayout()
        CType(Me.txtUserTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlByDocNo.SuspendLayout()
        CType(Me.txtDocTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlByDate.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKeys.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpRegion
        '
        Me.grpRegion.Controls.Add(Me.rbByUserNo)
        Me.grpRegion.Controls.Add(Me.rbByDocNo)
        Me.grpRegion.Controls.Add(Me.rbByDate)
        Me.grpRegion.Controls.Add(Me.pnlByUserNo)
        Me.grpRegion.Controls.Add(Me.rbByAll)
        Me.grpRegion.Controls.Add(Me.pnlByDocNo)
        Me.grpRegion.Controls.Add(Me.pnlByDate)
        Me.grpRegion.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpRegion.ForeColor = System.Drawing.SystemColors.Highlight
        Me.grpRegion.Location = New System.Drawing.Point(5, 0)
        Me.grpRegion.Name = "grpRegion"
        Me.grpRegion.Size = New System.Drawing.Size(559, 200)
        Me.grpRegion.TabIndex = 0
        Me.grpRegion.TabStop = False
        Me.grpRegion.Text = "محدوده گزارش‌گیری"
        '
        'rbByUserNo
        '
        Me.rbByUserNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbByUserNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbByUserNo.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbByUserNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByUserNo.Location = New System.Drawing.Point(426, 158)
        Me.rbByUserNo.Name = "rbByUserNo"
        Me.rbByUserNo.Size = New System.Drawing.Size(129, 35)
        Me.rbByUserNo.TabIndex = 3
        Me.rbByUserNo.Text = "بر اساس شماره دستی:"
        '
        'pnlByUserNo
        '
        Me.pnlByUserNo.Controls.Add(Me.txtUserTo)
        Me.pnlByUserNo.Controls.Add(Me.lblUserTo)
        Me.pnlByUserNo.Controls.Add(Me.txtUserFrom)
        Me.pnlByUserNo.Controls.Add(Me.lblUserFrom)
        Me.pnlByUserNo.Location = New System.Drawing.Point(-4, 158)
        Me.pnlByUserNo.Name = "pnlByUserNo"
        Me.pnlByUserNo.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlByUserNo.Size = New System.Drawing.Size(434, 35)
        Me.pnlByUserNo.TabIndex = 6
        '
        'txtUserTo
        '
        Me.txtUserTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtUserTo.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtUserTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtUserTo.Location = New System.Drawing.Point(15, 1)
        Me.txtUserTo.Name = "txtUserTo"
        Me.txtUserTo.Size = New System.Drawing.Size(149, 35)
        Me.txtUserTo.TabIndex = 3
        '
        'lblUserTo
        '
        Me.lblUserTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblUserTo.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblUserTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUserTo.Location = New System.Drawing.Point(164, 1)
        Me.lblUserTo.Name = "lblUserTo"
        Me.lblUserTo.Size = New System.Drawing.Size(60, 33)
        Me.lblUserTo.TabIndex = 2
        Me.lblUserTo.Text = "تا شماره:"
        Me.lblUserTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserFrom
        '
        Me.txtUserFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtUserFrom.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtUserFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtUserFrom.Location = New System.Drawing.Point(224, 1)
        Me.txtUserFrom.Name = "txtUserFrom"
        Me.txtUserFrom.Size = New System.Drawing.Size(149, 35)
        Me.txtUserFrom.TabIndex = 1
        '
        'lblUserFrom
        '
        Me.lblUserFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblUserFrom.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblUserFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUserFrom.Location = New System.Drawing.Point(373, 1)
        Me.lblUserFrom.Name = "lblUserFrom"
        Me.lblUserFrom.Size = New System.Drawing.Size(60, 33)
        Me.lblUserFrom.TabIndex = 0
        Me.lblUserFrom.Text = "از شماره:"
        Me.lblUserFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbByAll
        '
        Me.rbByAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbByAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbByAll.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbByAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByAll.Location = New System.Drawing.Point(424, 29)
        Me.rbByAll.Name = "rbByAll"
        Me.rbByAll.Size = New System.Drawing.Size(131, 35)
        Me.rbByAll.TabIndex = 0
        Me.rbByAll.Text = "همه اسناد"
        '
        'pnlByDocNo
        '
        Me.pnlByDocNo.Controls.Add(Me.txtDocTo)
        Me.pnlByDocNo.Controls.Add(Me.Label3)
        Me.pnlByDocNo.Controls.Add(Me.txtDocFrom)
        Me.pnlByDocNo.Controls.Add(Me.Label4)
        Me.pnlByDocNo.Location = New System.Drawing.Point(-4, 72)
        Me.pnlByDocNo.Name = "pnlByDocNo"
        Me.pnlByDocNo.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlByDocNo.Size = New System.Drawing.Size(434, 35)
        Me.pnlByDocNo.TabIndex = 4
        '
        'txtDocTo
        '
        Me.txtDocTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDocTo.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDocTo.Location = New System.Drawing.Point(15, 1)
        Me.txtDocTo.Name = "txtDocTo"
        Me.txtDocTo.Size = New System.Drawing.Size(149, 35)
        Me.txtDocTo.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(164, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 33)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "تا سند:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDocFrom
        '
        Me.txtDocFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDocFrom.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDocFrom.Location = New System.Drawing.Point(224, 1)
        Me.txtDocFrom.Name = "txtDocFrom"
        Me.txtDocFrom.Size = New System.Drawing.Size(149, 35)
        Me.txtDocFrom.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(373, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 33)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "از سـند:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlByDate
        '
        Me.pnlByDate.Controls.Add(Me.txtDateTo)
        Me.pnlByDate.Controls.Add(Me.lblDateTo)
        Me.pnlByDate.Controls.Add(Me.txtDateFrom)
        Me.pnlByDate.Controls.Add(Me.lblDateFrom)
        Me.pnlByDate.Location = New System.Drawing.Point(-4, 115)
        Me.pnlByDate.Name = "pnlByDate"
        Me.pnlByDate.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlByDate.Size = New System.Drawing.Size(434, 35)
        Me.pnlByDate.TabIndex = 5
        '
        'txtDateTo
        '
        Me.txtDateTo.BackColor = System.Drawing.SystemColors.Control
        PersianDate1.GeorgianStr = "2006/02/17"
        PersianDate1.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate1.Ticks = CType(632757312000000000, Long)
        Me.txtDateTo.DateValue = PersianDate1
        Me.txtDateTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateTo.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateTo.GeorgianStr = "2006/02/17"
        Me.txtDateTo.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateTo.IsShamsi = True
        Me.txtDateTo.Location = New System.Drawing.Point(15, 1)
        Me.txtDateTo.Mask = "00/00/00"
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.ReadOnly = False
        Me.txtDateTo.Size = New System.Drawing.Size(149, 33)
        Me.txtDateTo.TabIndex = 3
        '
        'lblDateTo
        '
        Me.lblDateTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDateTo.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDateTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateTo.Location = New System.Drawing.Point(164, 1)
        Me.lblDateTo.Name = "lblDateTo"
        Me.lblDateTo.Size = New System.Drawing.Size(60, 33)
        Me.lblDateTo.TabIndex = 2
        Me.lblDateTo.Text = "تا تاریخ:"
        Me.lblDateTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateFrom
        '
        Me.txtDateFrom.BackColor = System.Drawing.SystemColors.Control
        PersianDate2.GeorgianStr = "2006/02/17"
        PersianDate2.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate2.Ticks = CType(632757312000000000, Long)
        Me.txtDateFrom.DateValue = PersianDate2
        Me.txtDateFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateFrom.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateFrom.GeorgianStr = "2006/02/17"
        Me.txtDateFrom.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateFrom.IsShamsi = True
        Me.txtDateFrom.Location = New System.Drawing.Point(224, 1)
        Me.txtDateFrom.Mask = "00/00/00"
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.ReadOnly = False
        Me.txtDateFrom.Size = New System.Drawing.Size(149, 33)
        Me.txtDateFrom.TabIndex = 1
        '
        'lblDateFrom
        '
        Me.lblDateFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDateFrom.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDateFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateFrom.Location = New System.Drawing.Point(373, 1)
        Me.lblDateFrom.Name = "lblDateFrom"
        Me.lblDateFrom.Size = New System.Drawing.Size(60, 33)
        Me.lblDateFrom.TabIndex = 0
        Me.lblDateFrom.Text = "از تاریخ: "
        Me.lblDateFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbByDocNo
        '
        Me.rbByDocNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbByDocNo.Checked = True
        Me.rbByDocNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbByDocNo.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbByDocNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByDocNo.Location = New System.Drawing.Point(426, 72)
        Me.rbByDocNo.Name = "rbByDocNo"
        Me.rbByDocNo.Size = New System.Drawing.Size(129, 35)
        Me.rbByDocNo.TabIndex = 1
        Me.rbByDocNo.TabStop = True
        Me.rbByDocNo.Text = "بر اساس شماره اسناد:"
        '
        'rbByDate
        '
        Me.rbByDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbByDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbByDate.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbByDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByDate.Location = New System.Drawing.Point(426, 115)
        Me.rbByDate.Name = "rbByDate"
        Me.rbByDate.Size = New System.Drawing.Size(129, 35)
        Me.rbByDate.TabIndex = 2
        Me.rbByDate.Text = "بر اساس تاریخ اسناد:"
        '
        'cmMain
        '
        Me.cmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miPrint})
        '
        'miPrint
        '
        Me.miPrint.Index = 0
        Me.miPrint.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.miPrint.Text = "چ&اپ"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbTypeAsIs)
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Controls.Add(Me.rbTypeStandard)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox4.Location = New System.Drawing.Point(5, 200)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(559, 70)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "فرم گزارش"
        '
        'rbTypeAsIs
        '
        Me.rbTypeAsIs.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbTypeAsIs.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbTypeAsIs.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbTypeAsIs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbTypeAsIs.Location = New System.Drawing.Point(46, 31)
        Me.rbTypeAsIs.Name = "rbTypeAsIs"
        Me.rbTypeAsIs.Size = New System.Drawing.Size(116, 36)
        Me.rbTypeAsIs.TabIndex = 2
        Me.rbTypeAsIs.Text = "به ترتیب ورود"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cbShowCredits)
        Me.Panel1.Controls.Add(Me.cbShowDebit)
        Me.Panel1.Controls.Add(Me.cbFirstTotals)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(162, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 36)
        Me.Panel1.TabIndex = 1
        '
        'cbShowCredits
        '
        Me.cbShowCredits.Checked = My.MySettings.Default.PrintDoc_cbShowCredit
        Me.cbShowCredits.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowCredits.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PrintDoc_cbShowCredit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowCredits.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowCredits.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbShowCredits.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowCredits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbShowCredits.Location = New System.Drawing.Point(15, 0)
        Me.cbShowCredits.Name = "cbShowCredits"
        Me.cbShowCredits.Size = New System.Drawing.Size(101, 36)
        Me.cbShowCredits.TabIndex = 2
        Me.cbShowCredits.Text = "جزء  بستانكار"
        Me.cbShowCredits.UseVisualStyleBackColor = True
        '
        'cbShowDebit
        '
        Me.cbShowDebit.Checked = My.MySettings.Default.PrintDoc_cbShowDebit
        Me.cbShowDebit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowDebit.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PrintDoc_cbShowDebit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowDebit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowDebit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbShowDebit.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowDebit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbShowDebit.Location = New System.Drawing.Point(116, 0)
        Me.cbShowDebit.Name = "cbShowDebit"
        Me.cbShowDebit.Size = New System.Drawing.Size(101, 36)
        Me.cbShowDebit.TabIndex = 1
        Me.cbShowDebit.Text = "جزء بدهكار"
        Me.cbShowDebit.UseVisualStyleBackColor = True
        '
        'cbFirstTotals
        '
        Me.cbFirstTotals.Checked = My.MySettings.Default.PrintDoc_cbFirstTotals
        Me.cbFirstTotals.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PrintDoc_cbFirstTotals", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbFirstTotals.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbFirstTotals.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbFirstTotals.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbFirstTotals.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbFirstTotals.Location = New System.Drawing.Point(217, 0)
        Me.cbFirstTotals.Name = "cbFirstTotals"
        Me.cbFirstTotals.Size = New System.Drawing.Size(101, 36)
        Me.cbFirstTotals.TabIndex = 0
        Me.cbFirstTotals.Text = "ابتدا كل‌ها"
        Me.cbFirstTotals.UseVisualStyleBackColor = True
        '
        'rbTypeStandard
        '
        Me.rbTypeStandard.Checked = True
        Me.rbTypeStandard.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbTypeStandard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbTypeStandard.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbTypeStandard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbTypeStandard.Location = New System.Drawing.Point(480, 31)
        Me.rbTypeStandard.Name = "rbTypeStandard"
        Me.rbTypeStandard.Size = New System.Drawing.Size(76, 36)
        Me.rbTypeStandard.TabIndex = 0
        Me.rbTypeStandard.TabStop = True
        Me.rbTypeStandard.Text = "استاندارد:"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(30, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 36)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "ا&نصراف"
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrint.Location = New System.Drawing.Point(437, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(92, 36)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "F11 - چ&اپ"
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(5, 346)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(30, 2, 30, 2)
        Me.pnlKeys.Size = New System.Drawing.Size(559, 40)
        Me.pnlKeys.TabIndex = 3
        '
        'daDocument
        '
        Me.daDocument.SelectCommand = Me.SqlSelectCommand1
        Me.daDocument.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ViwDocument", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Number", "Number"), New System.Data.Common.DataColumnMapping("UserNumber", "UserNumber"), New System.Data.Common.DataColumnMapping("DocDate", "DocDate"), New System.Data.Common.DataColumnMapping("DocValue", "DocValue"), New System.Data.Common.DataColumnMapping("Expr", "Expr"), New System.Data.Common.DataColumnMapping("Flags", "Flags"), New System.Data.Common.DataColumnMapping("IsPermanent", "IsPermanent"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("HeaderID", "HeaderID"), New System.Data.Common.DataColumnMapping("TotalID", "TotalID"), New System.Data.Common.DataColumnMapping("ControlID", "ControlID"), New System.Data.Common.DataColumnMapping("DetailID1", "DetailID1"), New System.Data.Common.DataColumnMapping("DetailID2", "DetailID2"), New System.Data.Common.DataColumnMapping("Credit", "Credit"), New System.Data.Common.DataColumnMapping("Debit", "Debit"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("ShowOrder", "ShowOrder"), New System.Data.Common.DataColumnMapping("RelationID", "RelationID"), New System.Data.Common.DataColumnMapping("UpdateDate", "UpdateDate"), New System.Data.Common.DataColumnMapping("Updater", "Updater"), New System.Data.Common.DataColumnMapping("DocDatePer", "DocDatePer"), New System.Data.Common.DataColumnMapping("Selected", "Selected")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT     * FROM         ViwDocument WITH(NOLOCK) "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbUseControl)
        Me.GroupBox1.Controls.Add(Me.cbPrintUserNumberAsNumber)
        Me.GroupBox1.Controls.Add(Me.cbPrintUserNumber)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox1.Location = New System.Drawing.Point(5, 270)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(559, 70)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "سایر تنظیمات"
        '
        'cbUseControl
        '
        Me.cbUseControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUseControl.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbUseControl.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbUseControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUseControl.Location = New System.Drawing.Point(39, 31)
        Me.cbUseControl.Name = "cbUseControl"
        Me.cbUseControl.Size = New System.Drawing.Size(92, 36)
        Me.cbUseControl.TabIndex = 2
        Me.cbUseControl.Text = "چاپ معین"
        Me.cbUseControl.UseVisualStyleBackColor = True
        '
        'cbPrintUserNumberAsNumber
        '
        Me.cbPrintUserNumberAsNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbPrintUserNumberAsNumber.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbPrintUserNumberAsNumber.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbPrintUserNumberAsNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbPrintUserNumberAsNumber.Location = New System.Drawing.Point(131, 31)
        Me.cbPrintUserNumberAsNumber.Name = "cbPrintUserNumberAsNumber"
        Me.cbPrintUserNumberAsNumber.Size = New System.Drawing.Size(260, 36)
        Me.cbPrintUserNumberAsNumber.TabIndex = 1
        Me.cbPrintUserNumberAsNumber.Text = "چاپ شماره دستی بجای شماره اصلی"
        Me.cbPrintUserNumberAsNumber.UseVisualStyleBackColor = True
        '
        'cbPrintUserNumber
        '
        Me.cbPrintUserNumber.Checked = True
        Me.cbPrintUserNumber.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPrintUserNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbPrintUserNumber.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbPrintUserNumber.Font = New System.Drawing.Font("B Koodak", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbPrintUserNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbPrintUserNumber.Location = New System.Drawing.Point(391, 31)
        Me.cbPrintUserNumber.Name = "cbPrintUserNumber"
        Me.cbPrintUserNumber.Size = New System.Drawing.Size(165, 36)
        Me.cbPrintUserNumber.TabIndex = 0
        Me.cbPrintUserNumber.Text = "چاپ شماره دستی"
        Me.cbPrintUserNumber.UseVisualStyleBackColor = True
        '
        'DocPrintPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(569, 387)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnlKeys)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.grpRegion)
        Me.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(577, 500)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(577, 400)
        Me.Name = "DocPrintPanel"
        Me.Padding = New System.Windows.Forms.Padding(5, 0, 5, 1)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(577, 500)
        Me.Text = "چاپ سند"
        Me.grpRegion.ResumeLayout(False)
        Me.pnlByUserNo.ResumeLayout(False)
        CType(Me.txtUserTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlByDocNo.ResumeLayout(False)
        CType(Me.txtDocTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlByDate.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKeys.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
