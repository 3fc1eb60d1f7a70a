Imports AccWinData
Imports DorraTia

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellFactorStatusShow
    Inherits Accwin.AccTools.BaseForm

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate2 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.txtGood = New System.Windows.Forms.TextBox()
        Me.txtByer = New System.Windows.Forms.TextBox()
        Me.btnNumCopyFrom = New System.Windows.Forms.Button()
        Me.btnNumCopyTo = New System.Windows.Forms.Button()
        Me.txtDocTo = New DorraTia.azNumericUpDown()
        Me.txtDocFrom = New DorraTia.azNumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCopyFrom = New System.Windows.Forms.Button()
        Me.btnCopyTo = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
        Me.txtDateTo = New AccWin.AccTools.AccDateFull()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.grdMain = New AccWin.AccTools.azDataGridViw()
        Me.dgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcBuyType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcBuyPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDiffrence = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDiffBuyPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsMain = New AccWinData.dsReports2()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.cbRefresh = New System.Windows.Forms.Button()
        Me.cbUseCompled = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnDetail = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblRialSum = New DorraTia.AccRialLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblWeightSum = New DorraTia.AccRialLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbGroupByBuyType = New System.Windows.Forms.CheckBox()
        Me.cbGroupByBuyPrice = New System.Windows.Forms.CheckBox()
        Me.pnlSelectionSum = New System.Windows.Forms.Panel()
        Me.btnCloseSum = New System.Windows.Forms.Button()
        Me.btnShowSelected = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblSelWeightSum = New DorraTia.AccRialLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSelRialSum = New DorraTia.AccRialLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.mnMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.miEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlUp.SuspendLayout()
        CType(Me.txtDocTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDown.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlSelectionSum.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.mnMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.Color.LightSlateGray
        Me.pnlUp.Controls.Add(Me.txtGood)
        Me.pnlUp.Controls.Add(Me.txtByer)
        Me.pnlUp.Controls.Add(Me.btnNumCopyFrom)
        Me.pnlUp.Controls.Add(Me.btnNumCopyTo)
        Me.pnlUp.Controls.Add(Me.txtDocTo)
        Me.pnlUp.Controls.Add(Me.txtDocFrom)
        Me.pnlUp.Controls.Add(Me.Label1)
        Me.pnlUp.Controls.Add(Me.Label3)
        Me.pnlUp.Controls.Add(Me.btnCopyFrom)
        Me.pnlUp.Controls.Add(Me.btnCopyTo)
        Me.pnlUp.Controls.Add(Me.Label7)
        Me.pnlUp.Controls.Add(Me.Label16)
        Me.pnlUp.Controls.Add(Me.txtDateFrom)
        Me.pnlUp.Controls.Add(Me.txtDateTo)
        Me.pnlUp.Controls.Add(Me.Label17)
        Me.pnlUp.Controls.Add(Me.Label18)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlUp.Size = New System.Drawing.Size(750, 73)
        Me.pnlUp.TabIndex = 1
        '
        'txtGood
        '
        Me.txtGood.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGood.Location = New System.Drawing.Point(8, 39)
        Me.txtGood.Name = "txtGood"
        Me.txtGood.ReadOnly = True
        Me.txtGood.Size = New System.Drawing.Size(250, 27)
        Me.txtGood.TabIndex = 15
        '
        'txtByer
        '
        Me.txtByer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtByer.Location = New System.Drawing.Point(8, 8)
        Me.txtByer.Name = "txtByer"
        Me.txtByer.ReadOnly = True
        Me.txtByer.Size = New System.Drawing.Size(250, 27)
        Me.txtByer.TabIndex = 7
        '
        'btnNumCopyFrom
        '
        Me.btnNumCopyFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNumCopyFrom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNumCopyFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNumCopyFrom.Location = New System.Drawing.Point(501, 39)
        Me.btnNumCopyFrom.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNumCopyFrom.Name = "btnNumCopyFrom"
        Me.btnNumCopyFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnNumCopyFrom.Size = New System.Drawing.Size(24, 27)
        Me.btnNumCopyFrom.TabIndex = 11
        Me.btnNumCopyFrom.Text = "◄"
        Me.btnNumCopyFrom.UseVisualStyleBackColor = True
        '
        'btnNumCopyTo
        '
        Me.btnNumCopyTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNumCopyTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNumCopyTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNumCopyTo.Location = New System.Drawing.Point(525, 39)
        Me.btnNumCopyTo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNumCopyTo.Name = "btnNumCopyTo"
        Me.btnNumCopyTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnNumCopyTo.Size = New System.Drawing.Size(24, 27)
        Me.btnNumCopyTo.TabIndex = 10
        Me.btnNumCopyTo.Text = "►"
        Me.btnNumCopyTo.UseVisualStyleBackColor = True
        '
        'txtDocTo
        '
        Me.txtDocTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDocTo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocTo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtDocTo.Location = New System.Drawing.Point(311, 39)
        Me.txtDocTo.Name = "txtDocTo"
        Me.txtDocTo.Size = New System.Drawing.Size(130, 27)
        Me.txtDocTo.TabIndex = 13
        '
        'txtDocFrom
        '
        Me.txtDocFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDocFrom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocFrom.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtDocFrom.Location = New System.Drawing.Point(552, 39)
        Me.txtDocFrom.Name = "txtDocFrom"
        Me.txtDocFrom.Size = New System.Drawing.Size(130, 27)
        Me.txtDocFrom.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(440, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 29)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "تا شماره:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(681, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 29)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "از شماره:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCopyFrom
        '
        Me.btnCopyFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyFrom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCopyFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCopyFrom.Location = New System.Drawing.Point(501, 8)
        Me.btnCopyFrom.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCopyFrom.Name = "btnCopyFrom"
        Me.btnCopyFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnCopyFrom.Size = New System.Drawing.Size(24, 27)
        Me.btnCopyFrom.TabIndex = 3
        Me.btnCopyFrom.Text = "◄"
        Me.btnCopyFrom.UseVisualStyleBackColor = True
        '
        'btnCopyTo
        '
        Me.btnCopyTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyTo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCopyTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCopyTo.Location = New System.Drawing.Point(525, 8)
        Me.btnCopyTo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCopyTo.Name = "btnCopyTo"
        Me.btnCopyTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnCopyTo.Size = New System.Drawing.Size(24, 27)
        Me.btnCopyTo.TabIndex = 2
        Me.btnCopyTo.Text = "►"
        Me.btnCopyTo.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(681, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 29)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "از تاریخ: "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(440, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 29)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "تا تاریخ: "
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateFrom
        '
        Me.txtDateFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDateFrom.BackColor = System.Drawing.Color.LightSlateGray
        PersianDate1.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateFrom.DateValue = PersianDate1
        Me.txtDateFrom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateFrom.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtDateFrom.GeorgianStr = "2006/02/17"
        Me.txtDateFrom.IsShamsi = True
        Me.txtDateFrom.Location = New System.Drawing.Point(552, 8)
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.ReadOnly = False
        Me.txtDateFrom.Size = New System.Drawing.Size(130, 27)
        Me.txtDateFrom.TabIndex = 1
        '
        'txtDateTo
        '
        Me.txtDateTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDateTo.BackColor = System.Drawing.Color.LightSlateGray
        PersianDate2.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateTo.DateValue = PersianDate2
        Me.txtDateTo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateTo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtDateTo.GeorgianStr = "2006/02/17"
        Me.txtDateTo.IsShamsi = True
        Me.txtDateTo.Location = New System.Drawing.Point(311, 8)
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.ReadOnly = False
        Me.txtDateTo.Size = New System.Drawing.Size(130, 27)
        Me.txtDateTo.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(256, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 29)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "خریدار:"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(256, 38)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 29)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "كالا:"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.grdMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 73)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(750, 204)
        Me.pnlMain.TabIndex = 0
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AutoGenerateColumns = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMain.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcSelected, Me.dgcNumber, Me.dgcBuyType, Me.dgcBuyPrice, Me.dgcDiffrence, Me.dgcDiffBuyPrice})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataMember = "AccSellFactorSummary"
        Me.grdMain.DataSource = Me.dsMain
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.EnabledExport = True
        Me.grdMain.EnableHeadersVisualStyles = False
        Me.grdMain.HasIDField = False
        Me.grdMain.Location = New System.Drawing.Point(0, 0)
        Me.grdMain.MultiSelect = False
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = True
        Me.grdMain.RowHeadersVisible = False
        Me.grdMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMain.ShowCellToolTips = False
        Me.grdMain.Size = New System.Drawing.Size(750, 204)
        Me.grdMain.TabIndex = 0
        '
        'dgcSelected
        '
        Me.dgcSelected.DataPropertyName = "Selected"
        Me.dgcSelected.HeaderText = ""
        Me.dgcSelected.Name = "dgcSelected"
        Me.dgcSelected.ReadOnly = True
        Me.dgcSelected.Width = 30
        '
        'dgcNumber
        '
        Me.dgcNumber.DataPropertyName = "Number"
        Me.dgcNumber.HeaderText = "تعداد"
        Me.dgcNumber.Name = "dgcNumber"
        Me.dgcNumber.ReadOnly = True
        Me.dgcNumber.Width = 110
        '
        'dgcBuyType
        '
        Me.dgcBuyType.DataPropertyName = "BuyTypeName"
        Me.dgcBuyType.HeaderText = "نوع خرید"
        Me.dgcBuyType.Name = "dgcBuyType"
        Me.dgcBuyType.ReadOnly = True
        Me.dgcBuyType.Width = 160
        '
        'dgcBuyPrice
        '
        Me.dgcBuyPrice.DataPropertyName = "BuyPrice"
        DataGridViewCellStyle1.Format = "#,#;(#,#)"
        Me.dgcBuyPrice.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgcBuyPrice.HeaderText = "فی خرید"
        Me.dgcBuyPrice.Name = "dgcBuyPrice"
        Me.dgcBuyPrice.ReadOnly = True
        Me.dgcBuyPrice.Width = 135
        '
        'dgcDiffrence
        '
        Me.dgcDiffrence.DataPropertyName = "Diffrence"
        DataGridViewCellStyle2.Format = "#,#;(#,#)"
        Me.dgcDiffrence.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgcDiffrence.HeaderText = "مانده بار"
        Me.dgcDiffrence.Name = "dgcDiffrence"
        Me.dgcDiffrence.ReadOnly = True
        Me.dgcDiffrence.Width = 125
        '
        'dgcDiffBuyPrice
        '
        Me.dgcDiffBuyPrice.DataPropertyName = "DiffBuyPrice"
        DataGridViewCellStyle3.Format = "#,#;(#,#)"
        Me.dgcDiffBuyPrice.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcDiffBuyPrice.HeaderText = "ارزش مانده بار"
        Me.dgcDiffBuyPrice.Name = "dgcDiffBuyPrice"
        Me.dgcDiffBuyPrice.ReadOnly = True
        Me.dgcDiffBuyPrice.Width = 170
        '
        'dsMain
        '
        Me.dsMain.DataSetName = "dsReports2"
        Me.dsMain.EnforceConstraints = False
        Me.dsMain.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlDown
        '
        Me.pnlDown.BackColor = System.Drawing.Color.LightSlateGray
        Me.pnlDown.Controls.Add(Me.cbRefresh)
        Me.pnlDown.Controls.Add(Me.cbUseCompled)
        Me.pnlDown.Controls.Add(Me.Label14)
        Me.pnlDown.Controls.Add(Me.Label15)
        Me.pnlDown.Controls.Add(Me.btnEnd)
        Me.pnlDown.Controls.Add(Me.btnSelect)
        Me.pnlDown.Controls.Add(Me.btnDetail)
        Me.pnlDown.Controls.Add(Me.GroupBox1)
        Me.pnlDown.Controls.Add(Me.GroupBox2)
        Me.pnlDown.Controls.Add(Me.Label8)
        Me.pnlDown.Controls.Add(Me.cbGroupByBuyType)
        Me.pnlDown.Controls.Add(Me.cbGroupByBuyPrice)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 277)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlDown.Size = New System.Drawing.Size(750, 69)
        Me.pnlDown.TabIndex = 2
        '
        'cbRefresh
        '
        Me.cbRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbRefresh.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbRefresh.Location = New System.Drawing.Point(529, 36)
        Me.cbRefresh.Name = "cbRefresh"
        Me.cbRefresh.Size = New System.Drawing.Size(75, 28)
        Me.cbRefresh.TabIndex = 4
        Me.cbRefresh.Text = "باز&سازی"
        '
        'cbUseCompled
        '
        Me.cbUseCompled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbUseCompled.AutoSize = True
        Me.cbUseCompled.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbUseCompled.Location = New System.Drawing.Point(310, 2)
        Me.cbUseCompled.Name = "cbUseCompled"
        Me.cbUseCompled.Size = New System.Drawing.Size(116, 33)
        Me.cbUseCompled.TabIndex = 2
        Me.cbUseCompled.Text = "تكمیل شده‌ها"
        Me.cbUseCompled.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.LightSlateGray
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(201, 0)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 29)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "كیلوگرم"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.LightSlateGray
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(67, 0)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 29)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "ریال"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnEnd
        '
        Me.btnEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEnd.Location = New System.Drawing.Point(357, 36)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(58, 28)
        Me.btnEnd.TabIndex = 6
        Me.btnEnd.Text = "پایا&ن"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelect.Location = New System.Drawing.Point(419, 36)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(106, 28)
        Me.btnSelect.TabIndex = 5
        Me.btnSelect.Text = "Ins - انتخاب"
        '
        'btnDetail
        '
        Me.btnDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDetail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDetail.Location = New System.Drawing.Point(608, 36)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(135, 28)
        Me.btnDetail.TabIndex = 3
        Me.btnDetail.Text = "Enter - جزئیات"
        Me.btnDetail.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblRialSum)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(162, 56)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'lblRialSum
        '
        Me.lblRialSum.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblRialSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblRialSum.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRialSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblRialSum.ForeColor = System.Drawing.Color.Black
        Me.lblRialSum.Location = New System.Drawing.Point(3, 23)
        Me.lblRialSum.Name = "lblRialSum"
        Me.lblRialSum.ReadOnly = True
        Me.lblRialSum.Size = New System.Drawing.Size(156, 31)
        Me.lblRialSum.TabIndex = 0
        Me.lblRialSum.Text = "0"
        Me.lblRialSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblWeightSum)
        Me.GroupBox2.Location = New System.Drawing.Point(167, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(127, 56)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'lblWeightSum
        '
        Me.lblWeightSum.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblWeightSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblWeightSum.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeightSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblWeightSum.ForeColor = System.Drawing.Color.Black
        Me.lblWeightSum.Location = New System.Drawing.Point(3, 23)
        Me.lblWeightSum.Name = "lblWeightSum"
        Me.lblWeightSum.ReadOnly = True
        Me.lblWeightSum.Size = New System.Drawing.Size(121, 31)
        Me.lblWeightSum.TabIndex = 0
        Me.lblWeightSum.Text = "0"
        Me.lblWeightSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.LightSlateGray
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(297, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 27)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "جمـع:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbGroupByBuyType
        '
        Me.cbGroupByBuyType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbGroupByBuyType.AutoSize = True
        Me.cbGroupByBuyType.Checked = True
        Me.cbGroupByBuyType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGroupByBuyType.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbGroupByBuyType.Location = New System.Drawing.Point(590, 2)
        Me.cbGroupByBuyType.Name = "cbGroupByBuyType"
        Me.cbGroupByBuyType.Size = New System.Drawing.Size(150, 33)
        Me.cbGroupByBuyType.TabIndex = 0
        Me.cbGroupByBuyType.Text = "به تفكیك نوع خرید"
        Me.cbGroupByBuyType.UseVisualStyleBackColor = True
        '
        'cbGroupByBuyPrice
        '
        Me.cbGroupByBuyPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbGroupByBuyPrice.AutoSize = True
        Me.cbGroupByBuyPrice.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbGroupByBuyPrice.Location = New System.Drawing.Point(430, 2)
        Me.cbGroupByBuyPrice.Name = "cbGroupByBuyPrice"
        Me.cbGroupByBuyPrice.Size = New System.Drawing.Size(147, 33)
        Me.cbGroupByBuyPrice.TabIndex = 1
        Me.cbGroupByBuyPrice.Text = "به تفكیك فی خرید"
        Me.cbGroupByBuyPrice.UseVisualStyleBackColor = True
        '
        'pnlSelectionSum
        '
        Me.pnlSelectionSum.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlSelectionSum.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlSelectionSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelectionSum.Controls.Add(Me.btnCloseSum)
        Me.pnlSelectionSum.Controls.Add(Me.btnShowSelected)
        Me.pnlSelectionSum.Controls.Add(Me.Panel3)
        Me.pnlSelectionSum.Controls.Add(Me.Label5)
        Me.pnlSelectionSum.Location = New System.Drawing.Point(38, 0)
        Me.pnlSelectionSum.Name = "pnlSelectionSum"
        Me.pnlSelectionSum.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlSelectionSum.Size = New System.Drawing.Size(362, 96)
        Me.pnlSelectionSum.TabIndex = 3
        Me.pnlSelectionSum.Visible = False
        '
        'btnCloseSum
        '
        Me.btnCloseSum.ForeColor = System.Drawing.Color.White
        Me.btnCloseSum.Image = My.Resources.Cancel
        Me.btnCloseSum.Location = New System.Drawing.Point(2, 2)
        Me.btnCloseSum.Name = "btnCloseSum"
        Me.btnCloseSum.Size = New System.Drawing.Size(23, 23)
        Me.btnCloseSum.TabIndex = 32
        Me.btnCloseSum.UseVisualStyleBackColor = True
        '
        'btnShowSelected
        '
        Me.btnShowSelected.BackColor = System.Drawing.Color.Gold
        Me.btnShowSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnShowSelected.ForeColor = System.Drawing.Color.Navy
        Me.btnShowSelected.Location = New System.Drawing.Point(266, 1)
        Me.btnShowSelected.Name = "btnShowSelected"
        Me.btnShowSelected.Size = New System.Drawing.Size(93, 29)
        Me.btnShowSelected.TabIndex = 0
        Me.btnShowSelected.Text = "انتخاب شده‌ها"
        Me.btnShowSelected.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gold
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(2, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(356, 68)
        Me.Panel3.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Gold
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Olive
        Me.Label2.Location = New System.Drawing.Point(205, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 29)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "كیلوگرم"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Olive
        Me.Label13.Location = New System.Drawing.Point(300, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 27)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "جمـع:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblSelWeightSum)
        Me.GroupBox4.Location = New System.Drawing.Point(171, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(127, 56)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'lblSelWeightSum
        '
        Me.lblSelWeightSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelWeightSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelWeightSum.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelWeightSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelWeightSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelWeightSum.Location = New System.Drawing.Point(3, 23)
        Me.lblSelWeightSum.Name = "lblSelWeightSum"
        Me.lblSelWeightSum.ReadOnly = True
        Me.lblSelWeightSum.Size = New System.Drawing.Size(121, 31)
        Me.lblSelWeightSum.TabIndex = 0
        Me.lblSelWeightSum.Text = "0"
        Me.lblSelWeightSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.lblSelRialSum)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(162, 56)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Gold
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Olive
        Me.Label4.Location = New System.Drawing.Point(67, -7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 29)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ریال"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSelRialSum
        '
        Me.lblSelRialSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelRialSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelRialSum.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelRialSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelRialSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelRialSum.Location = New System.Drawing.Point(3, 23)
        Me.lblSelRialSum.Name = "lblSelRialSum"
        Me.lblSelRialSum.ReadOnly = True
        Me.lblSelRialSum.Size = New System.Drawing.Size(156, 31)
        Me.lblSelRialSum.TabIndex = 1
        Me.lblSelRialSum.Text = "0"
        Me.lblSelRialSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(2, 2)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(356, 22)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "جمع انتخاب شده"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mnMain
        '
        Me.mnMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDetail, Me.miSelect, Me.miEnd})
        Me.mnMain.Name = "mnMain"
        Me.mnMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mnMain.Size = New System.Drawing.Size(211, 70)
        '
        'miDetail
        '
        Me.miDetail.Name = "miDetail"
        Me.miDetail.ShortcutKeyDisplayString = "Enter"
        Me.miDetail.Size = New System.Drawing.Size(210, 22)
        Me.miDetail.Text = "نمایش جزئیات"
        Me.miDetail.Visible = False
        '
        'miSelect
        '
        Me.miSelect.Name = "miSelect"
        Me.miSelect.ShortcutKeyDisplayString = "Ins"
        Me.miSelect.Size = New System.Drawing.Size(210, 22)
        Me.miSelect.Text = "انتخاب برای نمایش جمع"
        '
        'miEnd
        '
        Me.miEnd.Name = "miEnd"
        Me.miEnd.ShortcutKeyDisplayString = "Esc"
        Me.miEnd.Size = New System.Drawing.Size(210, 22)
        Me.miEnd.Text = "پایان"
        '
        'SellFactorStatusShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(750, 346)
        Me.ContextMenuStrip = Me.mnMain
        Me.Controls.Add(Me.pnlSelectionSum)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlUp)
        Me.Controls.Add(Me.pnlDown)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MinimumSize = New System.Drawing.Size(700, 300)
        Me.Name = "SellFactorStatusShow"
        Me.Text = "نمایش اطلاعات فروش"
        Me.pnlUp.ResumeLayout(False)
        Me.pnlUp.PerformLayout()
        CType(Me.txtDocTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDown.ResumeLayout(False)
        Me.pnlDown.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlSelectionSum.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.mnMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents dsMain As dsReports2
    Friend WithEvents grdMain As Accwin.AccTools.azDataGridViw
    Friend WithEvents pnlSelectionSum As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblSelWeightSum As AccRialLabel
    Friend WithEvents lblSelRialSum As AccRialLabel
    Friend WithEvents btnShowSelected As System.Windows.Forms.Button
    Friend WithEvents btnNumCopyFrom As System.Windows.Forms.Button
    Friend WithEvents btnNumCopyTo As System.Windows.Forms.Button
    Friend WithEvents txtDocTo As DorraTia.azNumericUpDown
    Friend WithEvents txtDocFrom As DorraTia.azNumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCopyFrom As System.Windows.Forms.Button
    Friend WithEvents btnCopyTo As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtDateFrom As AccWin.AccTools.AccDateFull
    Friend WithEvents txtDateTo As AccWin.AccTools.AccDateFull
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnDetail As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRialSum As AccRialLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblWeightSum As AccRialLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbGroupByBuyType As System.Windows.Forms.CheckBox
    Friend WithEvents cbGroupByBuyPrice As System.Windows.Forms.CheckBox
    Friend WithEvents txtGood As System.Windows.Forms.TextBox
    Friend WithEvents txtByer As System.Windows.Forms.TextBox
    Friend WithEvents cbUseCompled As System.Windows.Forms.CheckBox
    Friend WithEvents mnMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miEnd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbRefresh As System.Windows.Forms.Button
    Friend WithEvents dgcSelected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcBuyType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcBuyPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDiffrence As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDiffBuyPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCloseSum As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
