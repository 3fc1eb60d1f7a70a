<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarehouseRem
    Inherits AccWin.AccTools.BaseForm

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

    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dsMain As AccWinData.dsReports2
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents lblTotalItem As DorraTia.AccRialLabel
    Friend WithEvents grdMain As AccWin.AccTools.azDataGridViw
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenu
    Friend WithEvents miSelect As System.Windows.Forms.MenuItem
    Friend WithEvents lblCoName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents btnSaveList As System.Windows.Forms.Button
    Friend WithEvents txtSearch As DorraTia.SearchBox
    Friend WithEvents cbRefresh As CheckBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ViwAccWarehouseRem As SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As SqlClient.SqlCommand
    Friend WithEvents SqlConnection1 As SqlClient.SqlConnection
    Friend WithEvents cbDiffPlus As CheckBox
    Friend WithEvents cbDiffZero As CheckBox
    Friend WithEvents cbRemZero As CheckBox
    Friend WithEvents btnRefresh As Button
    Friend WithEvents cbRemMinus As CheckBox
    Friend WithEvents btnShowAll As Button
    Friend WithEvents cbDiffMinus As CheckBox
    Friend WithEvents cbWarehouse As DorraTia.AzCombobox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtWarehouse As DorraTia.azNumericUpDown
    Friend WithEvents dgcSelected As DataGridViewCheckBoxColumn
    Friend WithEvents dgcWarehouseName As DataGridViewTextBoxColumn
    Friend WithEvents dgcOrderTitle As DataGridViewTextBoxColumn
    Friend WithEvents dgcRequest As DataGridViewTextBoxColumn
    Friend WithEvents dgcDeliveryValue As DataGridViewTextBoxColumn
    Friend WithEvents dgcRequestRem As DataGridViewTextBoxColumn
    Friend WithEvents dgcRequestIn As DataGridViewTextBoxColumn
    Friend WithEvents dgcRequestOut As DataGridViewTextBoxColumn
    Friend WithEvents dgcWareRem As DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalDiff As DataGridViewTextBoxColumn
    Friend WithEvents dgcDeliveryRem As DataGridViewTextBoxColumn
    Friend WithEvents dgcDiff As DataGridViewTextBoxColumn
    Friend WithEvents cbRemPlus As CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtWarehouse = New DorraTia.azNumericUpDown()
        Me.cbWarehouse = New DorraTia.AzCombobox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.cbRefresh = New System.Windows.Forms.CheckBox()
        Me.txtSearch = New DorraTia.SearchBox()
        Me.lblCoName = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.btnSaveList = New System.Windows.Forms.Button()
        Me.grdMain = New AccWin.AccTools.azDataGridViw()
        Me.dgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcWarehouseName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcOrderTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRequest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDeliveryValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRequestRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRequestIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRequestOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcWareRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalDiff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDeliveryRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDiff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsMain = New AccWinData.dsReports2()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbDiffMinus = New System.Windows.Forms.CheckBox()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.cbRemMinus = New System.Windows.Forms.CheckBox()
        Me.cbDiffZero = New System.Windows.Forms.CheckBox()
        Me.cbRemZero = New System.Windows.Forms.CheckBox()
        Me.cbDiffPlus = New System.Windows.Forms.CheckBox()
        Me.cbRemPlus = New System.Windows.Forms.CheckBox()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.lblTotalItem = New DorraTia.AccRialLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmMain = New System.Windows.Forms.ContextMenu()
        Me.miSelect = New System.Windows.Forms.MenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ViwAccWarehouseRem = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection()
        Me.pnlUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txtWarehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDown.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.Color.LightSlateGray
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlUp.Size = New System.Drawing.Size(831, 74)
        Me.pnlUp.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtWarehouse)
        Me.Panel1.Controls.Add(Me.cbWarehouse)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.cbRefresh)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.lblCoName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(825, 68)
        Me.Panel1.TabIndex = 1
        '
        'txtWarehouse
        '
        Me.txtWarehouse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWarehouse.Enabled = False
        Me.txtWarehouse.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtWarehouse.Location = New System.Drawing.Point(3, 1)
        Me.txtWarehouse.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.txtWarehouse.Name = "txtWarehouse"
        Me.txtWarehouse.Size = New System.Drawing.Size(75, 27)
        Me.txtWarehouse.TabIndex = 37
        Me.txtWarehouse.Visible = False
        '
        'cbWarehouse
        '
        Me.cbWarehouse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbWarehouse.BackColor = System.Drawing.SystemColors.Window
        Me.cbWarehouse.DisplayMember = "Title"
        Me.cbWarehouse.Location = New System.Drawing.Point(179, 32)
        Me.cbWarehouse.Name = "cbWarehouse"
        Me.cbWarehouse.Size = New System.Drawing.Size(304, 29)
        Me.cbWarehouse.TabIndex = 36
        Me.cbWarehouse.ValueMember = "ID"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(491, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 34)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "انبار:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.BackColor = System.Drawing.Color.AliceBlue
        Me.btnRefresh.Image = My.Resources.Resources.table_refresh1
        Me.btnRefresh.Location = New System.Drawing.Point(551, 31)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(94, 30)
        Me.btnRefresh.TabIndex = 34
        Me.btnRefresh.Text = "بازسازی"
        Me.btnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'cbRefresh
        '
        Me.cbRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbRefresh.AutoSize = True
        Me.cbRefresh.Image = My.Resources.Resources.action_refresh_blue
        Me.cbRefresh.Location = New System.Drawing.Point(675, 34)
        Me.cbRefresh.Name = "cbRefresh"
        Me.cbRefresh.Size = New System.Drawing.Size(143, 25)
        Me.cbRefresh.TabIndex = 30
        Me.cbRefresh.Text = "بازسازی خودکار"
        Me.cbRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cbRefresh.ThreeState = True
        Me.cbRefresh.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.Beige
        Me.txtSearch.Location = New System.Drawing.Point(3, 32)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(170, 29)
        Me.txtSearch.TabIndex = 27
        '
        'lblCoName
        '
        Me.lblCoName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCoName.Font = New System.Drawing.Font("B Nazanin", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCoName.ForeColor = System.Drawing.Color.Yellow
        Me.lblCoName.Location = New System.Drawing.Point(0, 0)
        Me.lblCoName.Name = "lblCoName"
        Me.lblCoName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCoName.Size = New System.Drawing.Size(821, 32)
        Me.lblCoName.TabIndex = 13
        Me.lblCoName.Text = "شركت ..."
        Me.lblCoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnSaveList)
        Me.pnlMain.Controls.Add(Me.grdMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 74)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(831, 226)
        Me.pnlMain.TabIndex = 0
        '
        'btnSaveList
        '
        Me.btnSaveList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSaveList.Image = My.Resources.Resources.MS_Excel
        Me.btnSaveList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveList.Location = New System.Drawing.Point(20, 2)
        Me.btnSaveList.Name = "btnSaveList"
        Me.btnSaveList.Visible = False
        Me.btnSaveList.Size = New System.Drawing.Size(24, 23)
        Me.btnSaveList.TabIndex = 20
        Me.btnSaveList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveList.UseVisualStyleBackColor = True
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AutoGenerateColumns = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMain.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcSelected, Me.dgcWarehouseName, Me.dgcOrderTitle, Me.dgcRequest, Me.dgcDeliveryValue, Me.dgcRequestRem, Me.dgcRequestIn, Me.dgcRequestOut, Me.dgcWareRem, Me.dgcTotalDiff, Me.dgcDeliveryRem, Me.dgcDiff})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataMember = "ViwAccWarehouseRem"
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
        Me.grdMain.Size = New System.Drawing.Size(831, 226)
        Me.grdMain.TabIndex = 0
        Me.grdMain.VirtualMode = True
        '
        'dgcSelected
        '
        Me.dgcSelected.DataPropertyName = "Selected"
        Me.dgcSelected.HeaderText = String.Empty
        Me.dgcSelected.Name = "dgcSelected"
        Me.dgcSelected.ReadOnly = True
        Me.dgcSelected.Width = 30
        '
        'dgcWarehouseName
        '
        Me.dgcWarehouseName.DataPropertyName = "WarehouseName"
        Me.dgcWarehouseName.HeaderText = "انبار"
        Me.dgcWarehouseName.Name = "dgcWarehouseName"
        Me.dgcWarehouseName.ReadOnly = True
        Me.dgcWarehouseName.Visible = False
        Me.dgcWarehouseName.Width = 160
        '
        'dgcOrderTitle
        '
        Me.dgcOrderTitle.DataPropertyName = "OrderTitle"
        Me.dgcOrderTitle.HeaderText = "کالا"
        Me.dgcOrderTitle.Name = "dgcOrderTitle"
        Me.dgcOrderTitle.ReadOnly = True
        Me.dgcOrderTitle.Width = 300
        '
        'dgcRequest
        '
        Me.dgcRequest.DataPropertyName = "Request"
        Me.dgcRequest.HeaderText = "ورود با سریال"
        Me.dgcRequest.Name = "dgcRequest"
        Me.dgcRequest.ReadOnly = True
        Me.dgcRequest.Width = 160
        '
        'dgcDeliveryValue
        '
        Me.dgcDeliveryValue.DataPropertyName = "DeliveryValue"
        Me.dgcDeliveryValue.HeaderText = "تحویل"
        Me.dgcDeliveryValue.Name = "dgcDeliveryValue"
        Me.dgcDeliveryValue.ReadOnly = True
        Me.dgcDeliveryValue.Width = 160
        '
        'dgcRequestRem
        '
        Me.dgcRequestRem.DataPropertyName = "RequestRem"
        Me.dgcRequestRem.HeaderText = "مانده سریال"
        Me.dgcRequestRem.Name = "dgcRequestRem"
        Me.dgcRequestRem.ReadOnly = True
        Me.dgcRequestRem.Width = 160
        '
        'dgcRequestIn
        '
        Me.dgcRequestIn.DataPropertyName = "RequestIn"
        Me.dgcRequestIn.HeaderText = "ورود به انبار"
        Me.dgcRequestIn.Name = "dgcRequestIn"
        Me.dgcRequestIn.ReadOnly = True
        Me.dgcRequestIn.Width = 160
        '
        'dgcRequestOut
        '
        Me.dgcRequestOut.DataPropertyName = "RequestOut"
        Me.dgcRequestOut.HeaderText = "خروج از انبار"
        Me.dgcRequestOut.Name = "dgcRequestOut"
        Me.dgcRequestOut.ReadOnly = True
        Me.dgcRequestOut.Width = 160
        '
        'dgcWareRem
        '
        Me.dgcWareRem.DataPropertyName = "WareRem"
        Me.dgcWareRem.HeaderText = "مانده انبار"
        Me.dgcWareRem.Name = "dgcWareRem"
        Me.dgcWareRem.ReadOnly = True
        Me.dgcWareRem.Width = 160
        '
        'dgcTotalDiff
        '
        Me.dgcTotalDiff.DataPropertyName = "TotalDiff"
        Me.dgcTotalDiff.HeaderText = "اختلاف دو مانده"
        Me.dgcTotalDiff.Name = "dgcTotalDiff"
        Me.dgcTotalDiff.ReadOnly = True
        Me.dgcTotalDiff.Width = 160
        '
        'dgcDeliveryRem
        '
        Me.dgcDeliveryRem.DataPropertyName = "DeliveryRem"
        Me.dgcDeliveryRem.HeaderText = "درحال تحویل"
        Me.dgcDeliveryRem.Name = "dgcDeliveryRem"
        Me.dgcDeliveryRem.ReadOnly = True
        Me.dgcDeliveryRem.Width = 160
        '
        'dgcDiff
        '
        Me.dgcDiff.DataPropertyName = "Diff"
        Me.dgcDiff.HeaderText = "مانده نهایی"
        Me.dgcDiff.Name = "dgcDiff"
        Me.dgcDiff.ReadOnly = True
        Me.dgcDiff.Width = 160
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
        Me.pnlDown.Controls.Add(Me.Panel2)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 300)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlDown.Size = New System.Drawing.Size(831, 90)
        Me.pnlDown.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.cbDiffMinus)
        Me.Panel2.Controls.Add(Me.btnShowAll)
        Me.Panel2.Controls.Add(Me.cbRemMinus)
        Me.Panel2.Controls.Add(Me.cbDiffZero)
        Me.Panel2.Controls.Add(Me.cbRemZero)
        Me.Panel2.Controls.Add(Me.cbDiffPlus)
        Me.Panel2.Controls.Add(Me.cbRemPlus)
        Me.Panel2.Controls.Add(Me.btnEnd)
        Me.Panel2.Controls.Add(Me.btnSelect)
        Me.Panel2.Controls.Add(Me.lblTotalItem)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(825, 84)
        Me.Panel2.TabIndex = 19
        '
        'cbDiffMinus
        '
        Me.cbDiffMinus.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cbDiffMinus.AutoSize = True
        Me.cbDiffMinus.Checked = True
        Me.cbDiffMinus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDiffMinus.ForeColor = System.Drawing.Color.White
        Me.cbDiffMinus.Location = New System.Drawing.Point(118, 51)
        Me.cbDiffMinus.Name = "cbDiffMinus"
        Me.cbDiffMinus.Size = New System.Drawing.Size(157, 25)
        Me.cbDiffMinus.TabIndex = 40
        Me.cbDiffMinus.Text = "نمایش اختلاف منفی"
        Me.cbDiffMinus.UseVisualStyleBackColor = True
        '
        'btnShowAll
        '
        Me.btnShowAll.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnShowAll.BackColor = System.Drawing.Color.AliceBlue
        Me.btnShowAll.Location = New System.Drawing.Point(509, 47)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(154, 30)
        Me.btnShowAll.TabIndex = 39
        Me.btnShowAll.Text = "نمایش همه ستون‌ها"
        Me.btnShowAll.UseVisualStyleBackColor = False
        '
        'cbRemMinus
        '
        Me.cbRemMinus.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cbRemMinus.AutoSize = True
        Me.cbRemMinus.Checked = True
        Me.cbRemMinus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbRemMinus.ForeColor = System.Drawing.Color.White
        Me.cbRemMinus.Location = New System.Drawing.Point(291, 49)
        Me.cbRemMinus.Name = "cbRemMinus"
        Me.cbRemMinus.Size = New System.Drawing.Size(192, 25)
        Me.cbRemMinus.TabIndex = 38
        Me.cbRemMinus.Text = "نمایش مانده سریال منفی"
        Me.cbRemMinus.UseVisualStyleBackColor = True
        '
        'cbDiffZero
        '
        Me.cbDiffZero.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cbDiffZero.AutoSize = True
        Me.cbDiffZero.Checked = True
        Me.cbDiffZero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDiffZero.ForeColor = System.Drawing.Color.White
        Me.cbDiffZero.Location = New System.Drawing.Point(122, 24)
        Me.cbDiffZero.Name = "cbDiffZero"
        Me.cbDiffZero.Size = New System.Drawing.Size(153, 25)
        Me.cbDiffZero.TabIndex = 37
        Me.cbDiffZero.Text = "نمایش اختلاف صفر"
        Me.cbDiffZero.UseVisualStyleBackColor = True
        '
        'cbRemZero
        '
        Me.cbRemZero.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cbRemZero.AutoSize = True
        Me.cbRemZero.Checked = True
        Me.cbRemZero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbRemZero.ForeColor = System.Drawing.Color.White
        Me.cbRemZero.Location = New System.Drawing.Point(295, 24)
        Me.cbRemZero.Name = "cbRemZero"
        Me.cbRemZero.Size = New System.Drawing.Size(188, 25)
        Me.cbRemZero.TabIndex = 36
        Me.cbRemZero.Text = "نمایش مانده سریال صفر"
        Me.cbRemZero.UseVisualStyleBackColor = True
        '
        'cbDiffPlus
        '
        Me.cbDiffPlus.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cbDiffPlus.AutoSize = True
        Me.cbDiffPlus.Checked = True
        Me.cbDiffPlus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDiffPlus.ForeColor = System.Drawing.Color.White
        Me.cbDiffPlus.Location = New System.Drawing.Point(119, 1)
        Me.cbDiffPlus.Name = "cbDiffPlus"
        Me.cbDiffPlus.Size = New System.Drawing.Size(156, 25)
        Me.cbDiffPlus.TabIndex = 35
        Me.cbDiffPlus.Text = "نمایش اختلاف مثبت"
        Me.cbDiffPlus.UseVisualStyleBackColor = True
        '
        'cbRemPlus
        '
        Me.cbRemPlus.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cbRemPlus.AutoSize = True
        Me.cbRemPlus.Checked = True
        Me.cbRemPlus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbRemPlus.ForeColor = System.Drawing.Color.White
        Me.cbRemPlus.Location = New System.Drawing.Point(292, -1)
        Me.cbRemPlus.Name = "cbRemPlus"
        Me.cbRemPlus.Size = New System.Drawing.Size(191, 25)
        Me.cbRemPlus.TabIndex = 19
        Me.cbRemPlus.Text = "نمایش مانده سریال مثبت"
        Me.cbRemPlus.UseVisualStyleBackColor = True
        '
        'btnEnd
        '
        Me.btnEnd.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnEnd.BackColor = System.Drawing.Color.AliceBlue
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Location = New System.Drawing.Point(41, 47)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(59, 30)
        Me.btnEnd.TabIndex = 18
        Me.btnEnd.Text = "پایا&ن"
        Me.btnEnd.UseVisualStyleBackColor = False
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSelect.BackColor = System.Drawing.Color.AliceBlue
        Me.btnSelect.Location = New System.Drawing.Point(669, 47)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(114, 30)
        Me.btnSelect.TabIndex = 12
        Me.btnSelect.Text = "Ins - انتخاب"
        Me.btnSelect.UseVisualStyleBackColor = False
        '
        'lblTotalItem
        '
        Me.lblTotalItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalItem.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblTotalItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalItem.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotalItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalItem.Location = New System.Drawing.Point(687, 9)
        Me.lblTotalItem.Name = "lblTotalItem"
        Me.lblTotalItem.ReadOnly = True
        Me.lblTotalItem.Size = New System.Drawing.Size(77, 31)
        Me.lblTotalItem.TabIndex = 16
        Me.lblTotalItem.Text = "0"
        Me.lblTotalItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(769, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 27)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "تعداد:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmMain
        '
        Me.cmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miSelect})
        '
        'miSelect
        '
        Me.miSelect.Index = 0
        Me.miSelect.Text = "انتخاب برای عملیات بعدی"
        '
        'Timer1
        '
        Me.Timer1.Interval = 50000
        '
        'ViwAccWarehouseRem
        '
        Me.ViwAccWarehouseRem.SelectCommand = Me.SqlSelectCommand1
        Me.ViwAccWarehouseRem.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ViwAccWarehouseRem", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("OrderTotalID", "OrderTotalID"), New System.Data.Common.DataColumnMapping("OrderControlID", "OrderControlID"), New System.Data.Common.DataColumnMapping("OrderDetailID1", "OrderDetailID1"), New System.Data.Common.DataColumnMapping("OrderDetailID2", "OrderDetailID2"), New System.Data.Common.DataColumnMapping("Request", "Request"), New System.Data.Common.DataColumnMapping("DeliveryValue", "DeliveryValue"), New System.Data.Common.DataColumnMapping("RequestRem", "RequestRem"), New System.Data.Common.DataColumnMapping("RequestIn", "RequestIn"), New System.Data.Common.DataColumnMapping("RequestOut", "RequestOut"), New System.Data.Common.DataColumnMapping("WareRem", "WareRem"), New System.Data.Common.DataColumnMapping("TotalDiff", "TotalDiff"), New System.Data.Common.DataColumnMapping("DeliveryRem", "DeliveryRem"), New System.Data.Common.DataColumnMapping("Diff", "Diff")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "select * from [ViwAccWarehouseRem]"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "Data Source=dbhost.example\sql28;Initial Catalog=""AccountsDb"";Integrated Security=True"
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'WarehouseRem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(831, 390)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlUp)
        Me.Controls.Add(Me.pnlDown)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MinimumSize = New System.Drawing.Size(700, 300)
        Me.Name = "WarehouseRem"
        Me.Text = "آمار کلی وضعیت تحویل"
        Me.pnlUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtWarehouse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDown.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
