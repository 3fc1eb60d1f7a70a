Imports AccWin.AccTools
Imports DorraTia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarehouseInOutSummaryShow
    Inherits AccTools.BaseForm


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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblSelRialSum = New DorraTia.AccRialLabel()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.pnlMsg = New System.Windows.Forms.Panel()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCoName = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.lblToValue = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.lblFromValue = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.grdMain = New AccTools.azDataGridViw()
        Me.dgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRequestIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRequestOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsMain = New AccWinData.dsReports2()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblRialSum = New DorraTia.AccRialLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnShowDoc = New System.Windows.Forms.Button()
        Me.lblTotalItem = New DorraTia.AccRialLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblSum = New DorraTia.AccRialLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlSelectionSum = New System.Windows.Forms.Panel()
        Me.btnCloseSum = New System.Windows.Forms.Button()
        Me.btnShowSelected = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblSelSum = New DorraTia.AccRialLabel()
        Me.lblSelCount = New DorraTia.AccRialLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmMain = New System.Windows.Forms.ContextMenu()
        Me.miShowDoc = New System.Windows.Forms.MenuItem()
        Me.miSelect = New System.Windows.Forms.MenuItem()
        Me.miSearch = New System.Windows.Forms.MenuItem()
        Me.pnlUp.SuspendLayout()
        Me.pnlMsg.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDown.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlSelectionSum.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSelRialSum
        '
        Me.lblSelRialSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelRialSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelRialSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSelRialSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelRialSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelRialSum.Location = New System.Drawing.Point(3, 22)
        Me.lblSelRialSum.Name = "lblSelRialSum"
        Me.lblSelRialSum.ReadOnly = True
        Me.lblSelRialSum.Size = New System.Drawing.Size(154, 31)
        Me.lblSelRialSum.TabIndex = 15
        Me.lblSelRialSum.Text = "0"
        Me.lblSelRialSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.Color.LightSlateGray
        Me.pnlUp.Controls.Add(Me.pnlMsg)
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlUp.Size = New System.Drawing.Size(792, 104)
        Me.pnlUp.TabIndex = 0
        '
        'pnlMsg
        '
        Me.pnlMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMsg.Controls.Add(Me.lblMsg)
        Me.pnlMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMsg.Location = New System.Drawing.Point(3, 63)
        Me.pnlMsg.Name = "pnlMsg"
        Me.pnlMsg.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlMsg.Size = New System.Drawing.Size(786, 38)
        Me.pnlMsg.TabIndex = 28
        Me.pnlMsg.Visible = False
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.Pink
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMsg.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Navy
        Me.lblMsg.Location = New System.Drawing.Point(1, 1)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(782, 34)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.Text = "سیتبا نستیبال تاسیلب اتسیلب اتسیل بتالسیاتب سلیاتبل اتسیب سیب سیبhjjhgj"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblCoName)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.lblFrom)
        Me.Panel1.Controls.Add(Me.lblToValue)
        Me.Panel1.Controls.Add(Me.lblTo)
        Me.Panel1.Controls.Add(Me.lblFromValue)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(786, 98)
        Me.Panel1.TabIndex = 1
        '
        'lblCoName
        '
        Me.lblCoName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCoName.Font = New System.Drawing.Font("B Nazanin", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCoName.ForeColor = System.Drawing.Color.Yellow
        Me.lblCoName.Location = New System.Drawing.Point(0, 40)
        Me.lblCoName.Name = "lblCoName"
        Me.lblCoName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCoName.Size = New System.Drawing.Size(782, 32)
        Me.lblCoName.TabIndex = 13
        Me.lblCoName.Text = "شركت ..."
        Me.lblCoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("B Titr", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(782, 40)
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "لیست وارده/صادره كالاها بصورت تجمعی"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFrom
        '
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFrom.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFrom.ForeColor = System.Drawing.Color.White
        Me.lblFrom.Location = New System.Drawing.Point(243, 66)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFrom.Size = New System.Drawing.Size(68, 27)
        Me.lblFrom.TabIndex = 19
        Me.lblFrom.Text = "از تاریخ: "
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblToValue
        '
        Me.lblToValue.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblToValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblToValue.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblToValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblToValue.Location = New System.Drawing.Point(0, 66)
        Me.lblToValue.Name = "lblToValue"
        Me.lblToValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblToValue.Size = New System.Drawing.Size(86, 27)
        Me.lblToValue.TabIndex = 18
        Me.lblToValue.Text = "84/12/22"
        Me.lblToValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTo
        '
        Me.lblTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTo.ForeColor = System.Drawing.Color.White
        Me.lblTo.Location = New System.Drawing.Point(90, 66)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(68, 27)
        Me.lblTo.TabIndex = 17
        Me.lblTo.Text = "تا تاریخ: "
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFromValue
        '
        Me.lblFromValue.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblFromValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFromValue.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFromValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFromValue.Location = New System.Drawing.Point(153, 66)
        Me.lblFromValue.Name = "lblFromValue"
        Me.lblFromValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFromValue.Size = New System.Drawing.Size(86, 27)
        Me.lblFromValue.TabIndex = 15
        Me.lblFromValue.Text = "84/12/22"
        Me.lblFromValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.grdMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 104)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(792, 173)
        Me.pnlMain.TabIndex = 0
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
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcSelected, Me.dgcDescription, Me.dgcRequestIn, Me.dgcRequestOut, Me.dgcTotalPrice})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataMember = "ViwAccWarehouse"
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
        Me.grdMain.Size = New System.Drawing.Size(792, 173)
        Me.grdMain.TabIndex = 0
        Me.grdMain.VirtualMode = True
        '
        'dgcSelected
        '
        Me.dgcSelected.DataPropertyName = "Selected"
        Me.dgcSelected.HeaderText = " "
        Me.dgcSelected.Name = "dgcSelected"
        Me.dgcSelected.ReadOnly = True
        Me.dgcSelected.ToolTipText = "انتخاب"
        Me.dgcSelected.Width = 30
        '
        'dgcDescription
        '
        Me.dgcDescription.DataPropertyName = "PersonTitle"
        Me.dgcDescription.HeaderText = "نــوع"
        Me.dgcDescription.Name = "dgcDescription"
        Me.dgcDescription.ReadOnly = True
        Me.dgcDescription.Width = 80
        '
        'dgcRequestIn
        '
        Me.dgcRequestIn.DataPropertyName = "RequestIn"
        Me.dgcRequestIn.HeaderText = "وارده"
        Me.dgcRequestIn.Name = "dgcRequestIn"
        Me.dgcRequestIn.ReadOnly = True
        Me.dgcRequestIn.Width = 90
        '
        'dgcRequestOut
        '
        Me.dgcRequestOut.DataPropertyName = "RequestOut"
        Me.dgcRequestOut.HeaderText = "صادره"
        Me.dgcRequestOut.Name = "dgcRequestOut"
        Me.dgcRequestOut.ReadOnly = True
        Me.dgcRequestOut.Width = 90
        '
        'dgcTotalPrice
        '
        Me.dgcTotalPrice.DataPropertyName = "TotalPrice"
        Me.dgcTotalPrice.HeaderText = "مبلغ كل"
        Me.dgcTotalPrice.Name = "dgcTotalPrice"
        Me.dgcTotalPrice.ReadOnly = True
        Me.dgcTotalPrice.Width = 140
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
        Me.pnlDown.Location = New System.Drawing.Point(0, 277)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlDown.Size = New System.Drawing.Size(792, 113)
        Me.pnlDown.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnEnd)
        Me.Panel2.Controls.Add(Me.btnPrint)
        Me.Panel2.Controls.Add(Me.btnSearch)
        Me.Panel2.Controls.Add(Me.btnSelect)
        Me.Panel2.Controls.Add(Me.btnShowDoc)
        Me.Panel2.Controls.Add(Me.lblTotalItem)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(786, 107)
        Me.Panel2.TabIndex = 19
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.LightSlateGray
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(67, -3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 29)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "مبلغ"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblRialSum)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(160, 55)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = False
        '
        'lblRialSum
        '
        Me.lblRialSum.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblRialSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblRialSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRialSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblRialSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRialSum.Location = New System.Drawing.Point(3, 21)
        Me.lblRialSum.Name = "lblRialSum"
        Me.lblRialSum.ReadOnly = True
        Me.lblRialSum.Size = New System.Drawing.Size(154, 31)
        Me.lblRialSum.TabIndex = 15
        Me.lblRialSum.Text = "0"
        Me.lblRialSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.LightSlateGray
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(203, -4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 29)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "مقدار"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnEnd
        '
        Me.btnEnd.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEnd.Location = New System.Drawing.Point(60, 72)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(58, 28)
        Me.btnEnd.TabIndex = 18
        Me.btnEnd.Text = "پایا&ن"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Location = New System.Drawing.Point(118, 72)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(59, 28)
        Me.btnPrint.TabIndex = 17
        Me.btnPrint.Text = "چ&اپ"
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSearch.Location = New System.Drawing.Point(312, 72)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(135, 28)
        Me.btnSearch.TabIndex = 11
        Me.btnSearch.Text = "F2 - جستجو"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelect.Location = New System.Drawing.Point(447, 72)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(135, 28)
        Me.btnSelect.TabIndex = 12
        Me.btnSelect.Text = "Ins - انتخاب"
        '
        'btnShowDoc
        '
        Me.btnShowDoc.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnShowDoc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShowDoc.Location = New System.Drawing.Point(582, 72)
        Me.btnShowDoc.Name = "btnShowDoc"
        Me.btnShowDoc.Size = New System.Drawing.Size(135, 28)
        Me.btnShowDoc.TabIndex = 13
        Me.btnShowDoc.Text = "Enter - سند"
        '
        'lblTotalItem
        '
        Me.lblTotalItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalItem.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblTotalItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalItem.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotalItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalItem.Location = New System.Drawing.Point(636, 8)
        Me.lblTotalItem.Name = "lblTotalItem"
        Me.lblTotalItem.ReadOnly = True
        Me.lblTotalItem.Size = New System.Drawing.Size(66, 31)
        Me.lblTotalItem.TabIndex = 16
        Me.lblTotalItem.Text = "0"
        Me.lblTotalItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(702, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 27)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "جمع بندها:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblSum)
        Me.GroupBox2.Location = New System.Drawing.Point(168, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(120, 56)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'lblSum
        '
        Me.lblSum.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSum.Location = New System.Drawing.Point(3, 22)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.ReadOnly = True
        Me.lblSum.Size = New System.Drawing.Size(114, 31)
        Me.lblSum.TabIndex = 17
        Me.lblSum.Text = "0"
        Me.lblSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(288, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 27)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "جمـع:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlSelectionSum
        '
        Me.pnlSelectionSum.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.pnlSelectionSum.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlSelectionSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelectionSum.Controls.Add(Me.btnCloseSum)
        Me.pnlSelectionSum.Controls.Add(Me.btnShowSelected)
        Me.pnlSelectionSum.Controls.Add(Me.Panel3)
        Me.pnlSelectionSum.Controls.Add(Me.Label5)
        Me.pnlSelectionSum.Location = New System.Drawing.Point(333, 259)
        Me.pnlSelectionSum.Name = "pnlSelectionSum"
        Me.pnlSelectionSum.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlSelectionSum.Size = New System.Drawing.Size(346, 98)
        Me.pnlSelectionSum.TabIndex = 18
        Me.pnlSelectionSum.Visible = False
        '
        'btnCloseSum
        '
        Me.btnCloseSum.ForeColor = System.Drawing.Color.White
        Me.btnCloseSum.Image = My.Resources.Resources.Cancel
        Me.btnCloseSum.Location = New System.Drawing.Point(-1, -2)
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
        Me.btnShowSelected.Location = New System.Drawing.Point(250, 1)
        Me.btnShowSelected.Name = "btnShowSelected"
        Me.btnShowSelected.Size = New System.Drawing.Size(93, 29)
        Me.btnShowSelected.TabIndex = 19
        Me.btnShowSelected.Text = "انتخاب شده‌ها"
        Me.btnShowSelected.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gold
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.GroupBox8)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Controls.Add(Me.lblSelCount)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(2, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(340, 73)
        Me.Panel3.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Olive
        Me.Label18.Location = New System.Drawing.Point(61, -4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 29)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "مبلغ"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblSelRialSum)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 11)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(160, 56)
        Me.GroupBox8.TabIndex = 22
        Me.GroupBox8.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Olive
        Me.Label2.Location = New System.Drawing.Point(201, -4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 29)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "مقدار"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Olive
        Me.Label13.Location = New System.Drawing.Point(285, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 27)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "جمـع:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.lblSelSum)
        Me.GroupBox4.Location = New System.Drawing.Point(165, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(120, 56)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        '
        'lblSelSum
        '
        Me.lblSelSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSelSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelSum.Location = New System.Drawing.Point(3, 22)
        Me.lblSelSum.Name = "lblSelSum"
        Me.lblSelSum.ReadOnly = True
        Me.lblSelSum.Size = New System.Drawing.Size(114, 31)
        Me.lblSelSum.TabIndex = 17
        Me.lblSelSum.Text = "0"
        Me.lblSelSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelCount
        '
        Me.lblSelCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelCount.BackColor = System.Drawing.Color.Gold
        Me.lblSelCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelCount.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelCount.ForeColor = System.Drawing.Color.Black
        Me.lblSelCount.Location = New System.Drawing.Point(280, 0)
        Me.lblSelCount.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSelCount.Name = "lblSelCount"
        Me.lblSelCount.ReadOnly = True
        Me.lblSelCount.Size = New System.Drawing.Size(60, 31)
        Me.lblSelCount.TabIndex = 19
        Me.lblSelCount.Text = "0"
        Me.lblSelCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblSelCount.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(2, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(340, 19)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "جمع انتخاب شده‌ها"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmMain
        '
        Me.cmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miShowDoc, Me.miSelect, Me.miSearch})
        '
        'miShowDoc
        '
        Me.miShowDoc.Index = 0
        Me.miShowDoc.Text = "نمایش سند"
        '
        'miSelect
        '
        Me.miSelect.Index = 1
        Me.miSelect.Text = "انتخاب برای عملیات بعدی"
        '
        'miSearch
        '
        Me.miSearch.Index = 2
        Me.miSearch.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.miSearch.Text = "جستجو"
        '
        'WarehouseInOutSummaryShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(792, 390)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.pnlSelectionSum)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlUp)
        Me.Controls.Add(Me.pnlDown)
        Me.MinimumSize = New System.Drawing.Size(700, 300)
        Me.Name = "WarehouseInOutSummaryShow"
        Me.Text = "نمایش رسیدها و حواله‌ها"
        Me.pnlUp.ResumeLayout(False)
        Me.pnlMsg.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDown.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlSelectionSum.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dsMain As AccWinData.dsReports2
    Friend WithEvents lblSum As DorraTia.AccRialLabel
    Friend WithEvents btnShowDoc As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lblTotalItem As DorraTia.AccRialLabel
    Friend WithEvents grdMain As AccTools.azDataGridViw
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenu
    Friend WithEvents miShowDoc As System.Windows.Forms.MenuItem
    Friend WithEvents miSelect As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch As System.Windows.Forms.MenuItem
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblCoName As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblToValue As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFromValue As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlSelectionSum As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblSelCount As DorraTia.AccRialLabel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRialSum As DorraTia.AccRialLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnShowSelected As System.Windows.Forms.Button
    Friend WithEvents lblSelRialSum As DorraTia.AccRialLabel
    Friend WithEvents lblSelSum As DorraTia.AccRialLabel
    Friend WithEvents pnlMsg As System.Windows.Forms.Panel
    Friend WithEvents btnCloseSum As System.Windows.Forms.Button
    Friend WithEvents dgcSelected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcRequestIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcRequestOut As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblMsg As System.Windows.Forms.Label
End Class
