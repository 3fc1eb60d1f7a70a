<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChequeShow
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
    Friend WithEvents pnlUp As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCashed As DorraTia.AccRialLabel
    Friend WithEvents lblValueSumCashed As DorraTia.AccRialLabel
    Friend WithEvents btnShowDoc As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSelect As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblTotalItem As DorraTia.AccRialLabel
    Friend WithEvents lblNoCashed As DorraTia.AccRialLabel
    Friend WithEvents grdMain As AccWin.AccTools.azDataGridViw
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenu
    Friend WithEvents miShowDoc As System.Windows.Forms.MenuItem
    Friend WithEvents miSelect As System.Windows.Forms.MenuItem
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblToValue As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFromValue As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents pnlSelectionSum As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSelValueSumCashed As DorraTia.AccRialLabel
    Friend WithEvents btnEnd As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dsMain As AccWinData.dsReports
    Friend WithEvents daMain As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents lblValueSumUnCashed As DorraTia.AccRialLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents lblSelValueSum As DorraTia.AccRialLabel
    Friend WithEvents lblSelValueSumUnCashed As DorraTia.AccRialLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents lblSelCountUnCashed As DorraTia.AccRialLabel
    Friend WithEvents lblSelCountCashed As DorraTia.AccRialLabel
    Friend WithEvents lblSelCount As DorraTia.AccRialLabel
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents btnWeightedMean As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnShowSelected As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtSearch As DorraTia.UcSearchBox
    Friend WithEvents btnUnselectAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCloseSum As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPrintReceipt As Telerik.WinControls.UI.RadButton
    Friend WithEvents dgcSelected As Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcDocNumber As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcCashDocNumber As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcReturnDocNumber As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcNumber As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcChequeDate As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDate As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDescription As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcValue As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalCode As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalTitle As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcControlCode As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcControlTitle As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDetail1Code As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDetail1Title As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDetail2Code As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDetail2Title As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcCostCenterTitle As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcProjectTitle As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTypeText As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcUpdateDatePer As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcUpdaterName As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblValueSum As DorraTia.AccRialLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtSearch = New DorraTia.UcSearchBox()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.lblToValue = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.lblFromValue = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.grdMain = New AccWin.AccTools.azDataGridViw()
        Me.dgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcDocNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcCashDocNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcReturnDocNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcChequeDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcControlCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcControlTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDetail1Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDetail1Title = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDetail2Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDetail2Title = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcCostCenterTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcProjectTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTypeText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcUpdateDatePer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcUpdaterName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsMain = New AccWinData.dsReports()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.btnPrintReceipt = New Telerik.WinControls.UI.RadButton()
        Me.lblTotalItem = New DorraTia.AccRialLabel()
        Me.lblCashed = New DorraTia.AccRialLabel()
        Me.lblNoCashed = New DorraTia.AccRialLabel()
        Me.btnWeightedMean = New Telerik.WinControls.UI.RadButton()
        Me.btnEnd = New Telerik.WinControls.UI.RadButton()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnSelect = New Telerik.WinControls.UI.RadButton()
        Me.btnShowDoc = New Telerik.WinControls.UI.RadButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblValueSum = New DorraTia.AccRialLabel()
        Me.lblValueSumUnCashed = New DorraTia.AccRialLabel()
        Me.lblValueSumCashed = New DorraTia.AccRialLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlSelectionSum = New System.Windows.Forms.Panel()
        Me.btnCloseSum = New Telerik.WinControls.UI.RadButton()
        Me.btnUnselectAll = New Telerik.WinControls.UI.RadButton()
        Me.btnShowSelected = New Telerik.WinControls.UI.RadButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblSelValueSum = New DorraTia.AccRialLabel()
        Me.lblSelValueSumUnCashed = New DorraTia.AccRialLabel()
        Me.lblSelValueSumCashed = New DorraTia.AccRialLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox = New System.Windows.Forms.GroupBox()
        Me.lblSelCount = New DorraTia.AccRialLabel()
        Me.lblSelCountUnCashed = New DorraTia.AccRialLabel()
        Me.lblSelCountCashed = New DorraTia.AccRialLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmMain = New System.Windows.Forms.ContextMenu()
        Me.miShowDoc = New System.Windows.Forms.MenuItem()
        Me.miSelect = New System.Windows.Forms.MenuItem()
        Me.daMain = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection()
        Me.pnlUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDown.SuspendLayout()
        Me.Panel.SuspendLayout()
        CType(Me.btnPrintReceipt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnWeightedMean, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnlSelectionSum.SuspendLayout()
        CType(Me.btnCloseSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUnselectAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.Color.FromArgb(200, 222, 240)
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlUp.Size = New System.Drawing.Size(884, 116)
        Me.pnlUp.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.lblCode)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lblAccount)
        Me.Panel1.Controls.Add(Me.lblToValue)
        Me.Panel1.Controls.Add(Me.lblTo)
        Me.Panel1.Controls.Add(Me.lblFrom)
        Me.Panel1.Controls.Add(Me.lblFromValue)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(878, 110)
        Me.Panel1.TabIndex = 0
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.AliceBlue
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.txtSearch.Location = New System.Drawing.Point(1, 1)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.OnSorted = False
        Me.txtSearch.Size = New System.Drawing.Size(200, 28)
        Me.txtSearch.TabIndex = 5
        '
        'lblCode
        '
        Me.lblCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCode.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCode.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblCode.Location = New System.Drawing.Point(197, 35)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCode.Size = New System.Drawing.Size(589, 26)
        Me.lblCode.TabIndex = 5
        Me.lblCode.Text = "کد حساب"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(783, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(90, 28)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "كد حساب:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(783, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(90, 28)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "شرح حساب:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAccount
        '
        Me.lblAccount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAccount.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAccount.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblAccount.Location = New System.Drawing.Point(308, 70)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblAccount.Size = New System.Drawing.Size(478, 26)
        Me.lblAccount.TabIndex = 3
        Me.lblAccount.Text = "حساب"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblToValue
        '
        Me.lblToValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblToValue.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblToValue.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblToValue.Location = New System.Drawing.Point(3, 67)
        Me.lblToValue.Name = "lblToValue"
        Me.lblToValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblToValue.Size = New System.Drawing.Size(111, 28)
        Me.lblToValue.TabIndex = 9
        Me.lblToValue.Text = "84/1/2"
        Me.lblToValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTo
        '
        Me.lblTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTo.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblTo.Location = New System.Drawing.Point(110, 69)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(68, 28)
        Me.lblTo.TabIndex = 8
        Me.lblTo.Text = "تا تاریخ: "
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFrom
        '
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFrom.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFrom.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblFrom.Location = New System.Drawing.Point(110, 34)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFrom.Size = New System.Drawing.Size(68, 28)
        Me.lblFrom.TabIndex = 6
        Me.lblFrom.Text = "از تاریخ: "
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFromValue
        '
        Me.lblFromValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFromValue.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFromValue.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblFromValue.Location = New System.Drawing.Point(3, 34)
        Me.lblFromValue.Name = "lblFromValue"
        Me.lblFromValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFromValue.Size = New System.Drawing.Size(111, 28)
        Me.lblFromValue.TabIndex = 7
        Me.lblFromValue.Text = "84/1/2"
        Me.lblFromValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(874, 35)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "اسنـــاد پرداختنی"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.grdMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 116)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(884, 305)
        Me.pnlMain.TabIndex = 0
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AllowUserToOrderColumns = True
        Me.grdMain.AutoGenerateColumns = False
        Me.grdMain.AutoSaveSelected = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMain.BackgroundColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcSelected, Me.dgcDocNumber, Me.dgcCashDocNumber, Me.dgcReturnDocNumber, Me.dgcNumber, Me.dgcChequeDate, Me.dgcDate, Me.dgcDescription, Me.dgcValue, Me.dgcTotalCode, Me.dgcTotalTitle, Me.dgcControlCode, Me.dgcControlTitle, Me.dgcDetail1Code, Me.dgcDetail1Title, Me.dgcDetail2Code, Me.dgcDetail2Title, Me.dgcCostCenterTitle, Me.dgcProjectTitle, Me.dgcTypeText, Me.dgcUpdateDatePer, Me.dgcUpdaterName})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataMember = "AccChequeReport"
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
        Me.grdMain.Size = New System.Drawing.Size(884, 305)
        Me.grdMain.TabIndex = 0
        Me.grdMain.VirtualMode = True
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
        'dgcDocNumber
        '
        Me.dgcDocNumber.DataPropertyName = "DocNumber"
        Me.dgcDocNumber.HeaderText = "صدور"
        Me.dgcDocNumber.Name = "dgcDocNumber"
        Me.dgcDocNumber.ReadOnly = True
        Me.dgcDocNumber.Width = 70
        '
        'dgcCashDocNumber
        '
        Me.dgcCashDocNumber.DataPropertyName = "CashDocNumber"
        Me.dgcCashDocNumber.HeaderText = "وصول"
        Me.dgcCashDocNumber.Name = "dgcCashDocNumber"
        Me.dgcCashDocNumber.ReadOnly = True
        Me.dgcCashDocNumber.Width = 70
        '
        'dgcReturnDocNumber
        '
        Me.dgcReturnDocNumber.DataPropertyName = "ReturnNumber"
        Me.dgcReturnDocNumber.HeaderText = "عودت"
        Me.dgcReturnDocNumber.Name = "dgcReturnDocNumber"
        Me.dgcReturnDocNumber.ReadOnly = True
        Me.dgcReturnDocNumber.Width = 70
        '
        'dgcNumber
        '
        Me.dgcNumber.DataPropertyName = "ChequeNo"
        Me.dgcNumber.HeaderText = "شماره"
        Me.dgcNumber.Name = "dgcNumber"
        Me.dgcNumber.ReadOnly = True
        Me.dgcNumber.Width = 90
        '
        'dgcChequeDate
        '
        Me.dgcChequeDate.DataPropertyName = "ChequeDate"
        Me.dgcChequeDate.HeaderText = "تاریخ"
        Me.dgcChequeDate.Name = "dgcChequeDate"
        Me.dgcChequeDate.ReadOnly = True
        Me.dgcChequeDate.Visible = False
        Me.dgcChequeDate.Width = 110
        '
        'dgcDate
        '
        Me.dgcDate.DataPropertyName = "ChequeDatePer"
        Me.dgcDate.HeaderText = "تاریخ"
        Me.dgcDate.Name = "dgcDate"
        Me.dgcDate.ReadOnly = True
        Me.dgcDate.Width = 110
        '
        'dgcDescription
        '
        Me.dgcDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.dgcDescription.DataPropertyName = "ItemDescription"
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcDescription.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgcDescription.HeaderText = "شـــــــرح"
        Me.dgcDescription.MinimumWidth = 50
        Me.dgcDescription.Name = "dgcDescription"
        Me.dgcDescription.ReadOnly = True
        Me.dgcDescription.Width = 250
        '
        'dgcValue
        '
        Me.dgcValue.DataPropertyName = "ChequeValue"
        DataGridViewCellStyle3.Format = "#,#;(#,#)"
        Me.dgcValue.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcValue.HeaderText = "مبلغ"
        Me.dgcValue.Name = "dgcValue"
        Me.dgcValue.ReadOnly = True
        Me.dgcValue.Width = 142
        '
        'dgcTotalCode
        '
        Me.dgcTotalCode.DataPropertyName = "TotalCode"
        Me.dgcTotalCode.HeaderText = "کد کل"
        Me.dgcTotalCode.Name = "dgcTotalCode"
        Me.dgcTotalCode.ReadOnly = True
        Me.dgcTotalCode.Width = 70
        '
        'dgcTotalTitle
        '
        Me.dgcTotalTitle.DataPropertyName = "TotalTitle"
        Me.dgcTotalTitle.HeaderText = "حساب کل"
        Me.dgcTotalTitle.Name = "dgcTotalTitle"
        Me.dgcTotalTitle.ReadOnly = True
        Me.dgcTotalTitle.Width = 150
        '
        'dgcControlCode
        '
        Me.dgcControlCode.DataPropertyName = "ControlCode"
        Me.dgcControlCode.HeaderText = "کد معین"
        Me.dgcControlCode.Name = "dgcControlCode"
        Me.dgcControlCode.ReadOnly = True
        Me.dgcControlCode.Width = 70
        '
        'dgcControlTitle
        '
        Me.dgcControlTitle.DataPropertyName = "ControlTitle"
        Me.dgcControlTitle.HeaderText = "حساب معین"
        Me.dgcControlTitle.Name = "dgcControlTitle"
        Me.dgcControlTitle.ReadOnly = True
        Me.dgcControlTitle.Width = 150
        '
        'dgcDetail1Code
        '
        Me.dgcDetail1Code.DataPropertyName = "Detail1Code"
        Me.dgcDetail1Code.HeaderText = "کد تفصیل"
        Me.dgcDetail1Code.Name = "dgcDetail1Code"
        Me.dgcDetail1Code.ReadOnly = True
        Me.dgcDetail1Code.Width = 70
        '
        'dgcDetail1Title
        '
        Me.dgcDetail1Title.DataPropertyName = "Detail1Title"
        Me.dgcDetail1Title.HeaderText = "حساب تفصیل"
        Me.dgcDetail1Title.Name = "dgcDetail1Title"
        Me.dgcDetail1Title.ReadOnly = True
        Me.dgcDetail1Title.Width = 150
        '
        'dgcDetail2Code
        '
        Me.dgcDetail2Code.DataPropertyName = "Detail2Code"
        Me.dgcDetail2Code.HeaderText = "کد جزء"
        Me.dgcDetail2Code.Name = "dgcDetail2Code"
        Me.dgcDetail2Code.ReadOnly = True
        Me.dgcDetail2Code.Width = 70
        '
        'dgcDetail2Title
        '
        Me.dgcDetail2Title.DataPropertyName = "Detail2Title"
        Me.dgcDetail2Title.HeaderText = "حساب جزء"
        Me.dgcDetail2Title.Name = "dgcDetail2Title"
        Me.dgcDetail2Title.ReadOnly = True
        Me.dgcDetail2Title.Width = 150
        '
        'dgcCostCenterTitle
        '
        Me.dgcCostCenterTitle.DataPropertyName = "CostCenterTitle"
        Me.dgcCostCenterTitle.HeaderText = "CostCenterTitle"
        Me.dgcCostCenterTitle.Name = "dgcCostCenterTitle"
        Me.dgcCostCenterTitle.ReadOnly = True
        '
        'dgcProjectTitle
        '
        Me.dgcProjectTitle.DataPropertyName = "ProjectTitle"
        Me.dgcProjectTitle.HeaderText = "ProjectTitle"
        Me.dgcProjectTitle.Name = "dgcProjectTitle"
        Me.dgcProjectTitle.ReadOnly = True
        '
        'dgcTypeText
        '
        Me.dgcTypeText.DataPropertyName = "TypeText"
        Me.dgcTypeText.HeaderText = "وضعیت"
        Me.dgcTypeText.Name = "dgcTypeText"
        Me.dgcTypeText.ReadOnly = True
        '
        'dgcUpdateDatePer
        '
        Me.dgcUpdateDatePer.DataPropertyName = "UpdateDatePer"
        Me.dgcUpdateDatePer.HeaderText = "زمان آخرین ویرایش"
        Me.dgcUpdateDatePer.Name = "dgcUpdateDatePer"
        Me.dgcUpdateDatePer.ReadOnly = True
        '
        'dgcUpdaterName
        '
        Me.dgcUpdaterName.DataPropertyName = "UpdaterName"
        Me.dgcUpdaterName.HeaderText = "آخرین ویرایش کننده"
        Me.dgcUpdaterName.Name = "dgcUpdaterName"
        Me.dgcUpdaterName.ReadOnly = True
        '
        'dsMain
        '
        Me.dsMain.DataSetName = "dsReports"
        Me.dsMain.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlDown
        '
        Me.pnlDown.BackColor = System.Drawing.Color.FromArgb(200, 222, 240)
        Me.pnlDown.Controls.Add(Me.Panel)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 421)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlDown.Size = New System.Drawing.Size(884, 140)
        Me.pnlDown.TabIndex = 1
        '
        'Panel
        '
        Me.Panel.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.btnPrintReceipt)
        Me.Panel.Controls.Add(Me.lblTotalItem)
        Me.Panel.Controls.Add(Me.lblCashed)
        Me.Panel.Controls.Add(Me.lblNoCashed)
        Me.Panel.Controls.Add(Me.btnWeightedMean)
        Me.Panel.Controls.Add(Me.btnEnd)
        Me.Panel.Controls.Add(Me.btnPrint)
        Me.Panel.Controls.Add(Me.btnSelect)
        Me.Panel.Controls.Add(Me.btnShowDoc)
        Me.Panel.Controls.Add(Me.Label10)
        Me.Panel.Controls.Add(Me.Label11)
        Me.Panel.Controls.Add(Me.Label12)
        Me.Panel.Controls.Add(Me.GroupBox1)
        Me.Panel.Controls.Add(Me.Label1)
        Me.Panel.Controls.Add(Me.Label6)
        Me.Panel.Controls.Add(Me.Label)
        Me.Panel.Controls.Add(Me.Label8)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Location = New System.Drawing.Point(3, 3)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(878, 134)
        Me.Panel.TabIndex = 0
        '
        'btnPrintReceipt
        '
        Me.btnPrintReceipt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintReceipt.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrintReceipt.Location = New System.Drawing.Point(373, 102)
        Me.btnPrintReceipt.Name = "btnPrintReceipt"
        Me.btnPrintReceipt.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnPrintReceipt.Size = New System.Drawing.Size(102, 28)
        Me.btnPrintReceipt.TabIndex = 17
        Me.btnPrintReceipt.Text = "چاپ ر&سید"
        '
        'lblTotalItem
        '
        Me.lblTotalItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalItem.BackColor = System.Drawing.Color.AliceBlue
        Me.lblTotalItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalItem.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotalItem.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblTotalItem.Format = "#,#0.##;(#,#0.##)"
        Me.lblTotalItem.Location = New System.Drawing.Point(683, 64)
        Me.lblTotalItem.Name = "lblTotalItem"
        Me.lblTotalItem.ReadOnly = True
        Me.lblTotalItem.Size = New System.Drawing.Size(80, 31)
        Me.lblTotalItem.TabIndex = 8
        Me.lblTotalItem.Text = "0"
        Me.lblTotalItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblCashed
        '
        Me.lblCashed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCashed.BackColor = System.Drawing.Color.AliceBlue
        Me.lblCashed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCashed.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCashed.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblCashed.Format = "#,#0.##;(#,#0.##)"
        Me.lblCashed.Location = New System.Drawing.Point(683, 2)
        Me.lblCashed.Name = "lblCashed"
        Me.lblCashed.ReadOnly = True
        Me.lblCashed.Size = New System.Drawing.Size(80, 31)
        Me.lblCashed.TabIndex = 4
        Me.lblCashed.Text = "0"
        Me.lblCashed.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblNoCashed
        '
        Me.lblNoCashed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNoCashed.BackColor = System.Drawing.Color.AliceBlue
        Me.lblNoCashed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblNoCashed.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblNoCashed.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblNoCashed.Format = "#,#0.##;(#,#0.##)"
        Me.lblNoCashed.Location = New System.Drawing.Point(683, 33)
        Me.lblNoCashed.Name = "lblNoCashed"
        Me.lblNoCashed.ReadOnly = True
        Me.lblNoCashed.Size = New System.Drawing.Size(80, 31)
        Me.lblNoCashed.TabIndex = 6
        Me.lblNoCashed.Text = "0"
        Me.lblNoCashed.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnWeightedMean
        '
        Me.btnWeightedMean.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWeightedMean.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnWeightedMean.Location = New System.Drawing.Point(481, 102)
        Me.btnWeightedMean.Name = "btnWeightedMean"
        Me.btnWeightedMean.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnWeightedMean.Size = New System.Drawing.Size(102, 28)
        Me.btnWeightedMean.TabIndex = 16
        Me.btnWeightedMean.Text = "راس &گیری"
        '
        'btnEnd
        '
        Me.btnEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(17, 102)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnEnd.Size = New System.Drawing.Size(60, 28)
        Me.btnEnd.TabIndex = 1
        Me.btnEnd.Text = "پایا&ن"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(85, 102)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnPrint.Size = New System.Drawing.Size(60, 28)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "چ&اپ"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSelect.Location = New System.Drawing.Point(587, 102)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnSelect.Size = New System.Drawing.Size(120, 28)
        Me.btnSelect.TabIndex = 14
        Me.btnSelect.Text = "Ins - انت&خاب"
        '
        'btnShowDoc
        '
        Me.btnShowDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowDoc.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShowDoc.Location = New System.Drawing.Point(711, 102)
        Me.btnShowDoc.Name = "btnShowDoc"
        Me.btnShowDoc.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnShowDoc.Size = New System.Drawing.Size(120, 28)
        Me.btnShowDoc.TabIndex = 13
        Me.btnShowDoc.Text = "Enter - سن&د"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(771, 65)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 28)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "جمع بندها:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(771, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 25)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "وصول نشده‌ها:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(369, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 25)
        Me.Label12.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblValueSum)
        Me.GroupBox1.Controls.Add(Me.lblValueSumUnCashed)
        Me.GroupBox1.Controls.Add(Me.lblValueSumCashed)
        Me.GroupBox1.Location = New System.Drawing.Point(-2, -21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 120)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'lblValueSum
        '
        Me.lblValueSum.BackColor = System.Drawing.Color.AliceBlue
        Me.lblValueSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblValueSum.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblValueSum.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblValueSum.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblValueSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblValueSum.Location = New System.Drawing.Point(3, 91)
        Me.lblValueSum.Name = "lblValueSum"
        Me.lblValueSum.ReadOnly = True
        Me.lblValueSum.Size = New System.Drawing.Size(174, 31)
        Me.lblValueSum.TabIndex = 1
        Me.lblValueSum.Text = "0"
        Me.lblValueSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblValueSumUnCashed
        '
        Me.lblValueSumUnCashed.BackColor = System.Drawing.Color.AliceBlue
        Me.lblValueSumUnCashed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblValueSumUnCashed.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblValueSumUnCashed.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblValueSumUnCashed.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblValueSumUnCashed.Format = "#,#0.##;(#,#0.##)"
        Me.lblValueSumUnCashed.Location = New System.Drawing.Point(3, 60)
        Me.lblValueSumUnCashed.Name = "lblValueSumUnCashed"
        Me.lblValueSumUnCashed.ReadOnly = True
        Me.lblValueSumUnCashed.Size = New System.Drawing.Size(174, 31)
        Me.lblValueSumUnCashed.TabIndex = 1
        Me.lblValueSumUnCashed.Text = "0"
        Me.lblValueSumUnCashed.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblValueSumCashed
        '
        Me.lblValueSumCashed.BackColor = System.Drawing.Color.AliceBlue
        Me.lblValueSumCashed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblValueSumCashed.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblValueSumCashed.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblValueSumCashed.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblValueSumCashed.Format = "#,#0.##;(#,#0.##)"
        Me.lblValueSumCashed.Location = New System.Drawing.Point(3, 29)
        Me.lblValueSumCashed.Name = "lblValueSumCashed"
        Me.lblValueSumCashed.ReadOnly = True
        Me.lblValueSumCashed.Size = New System.Drawing.Size(174, 31)
        Me.lblValueSumCashed.TabIndex = 0
        Me.lblValueSumCashed.Text = "0"
        Me.lblValueSumCashed.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(771, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 28)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "وصول شده‌ها:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(184, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 25)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "جمــع كل:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label
        '
        Me.Label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label.Location = New System.Drawing.Point(184, 39)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(180, 25)
        Me.Label.TabIndex = 10
        Me.Label.Text = "جمــع وصول نشده:"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(184, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 28)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "جمــع وصول شده:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlSelectionSum
        '
        Me.pnlSelectionSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlSelectionSum.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlSelectionSum.Controls.Add(Me.btnCloseSum)
        Me.pnlSelectionSum.Controls.Add(Me.btnUnselectAll)
        Me.pnlSelectionSum.Controls.Add(Me.btnShowSelected)
        Me.pnlSelectionSum.Controls.Add(Me.Panel3)
        Me.pnlSelectionSum.Controls.Add(Me.Label5)
        Me.pnlSelectionSum.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlSelectionSum.Location = New System.Drawing.Point(231, 397)
        Me.pnlSelectionSum.Name = "pnlSelectionSum"
        Me.pnlSelectionSum.Size = New System.Drawing.Size(370, 150)
        Me.pnlSelectionSum.TabIndex = 0
        Me.pnlSelectionSum.Visible = False
        '
        'btnCloseSum
        '
        Me.btnCloseSum.AutoSize = True
        Me.btnCloseSum.ForeColor = System.Drawing.Color.White
        Me.btnCloseSum.Image = My.Resources.Cancel
        Me.btnCloseSum.Location = New System.Drawing.Point(3, 2)
        Me.btnCloseSum.Name = "btnCloseSum"
        Me.btnCloseSum.Size = New System.Drawing.Size(18, 18)
        Me.btnCloseSum.TabIndex = 3
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.BackColor = System.Drawing.Color.Gold
        Me.btnUnselectAll.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnUnselectAll.ForeColor = System.Drawing.Color.Navy
        Me.btnUnselectAll.Location = New System.Drawing.Point(26, 0)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(76, 25)
        Me.btnUnselectAll.TabIndex = 5
        Me.btnUnselectAll.Text = "عدم انتخاب"
        '
        'btnShowSelected
        '
        Me.btnShowSelected.BackColor = System.Drawing.Color.Gold
        Me.btnShowSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnShowSelected.ForeColor = System.Drawing.Color.Navy
        Me.btnShowSelected.Location = New System.Drawing.Point(277, 0)
        Me.btnShowSelected.Name = "btnShowSelected"
        Me.btnShowSelected.Size = New System.Drawing.Size(93, 25)
        Me.btnShowSelected.TabIndex = 0
        Me.btnShowSelected.Text = "انتخاب شده‌ها"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gold
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.GroupBox)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 25)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(370, 125)
        Me.Panel3.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblSelValueSum)
        Me.GroupBox3.Controls.Add(Me.lblSelValueSumUnCashed)
        Me.GroupBox3.Controls.Add(Me.lblSelValueSumCashed)
        Me.GroupBox3.ForeColor = System.Drawing.Color.DarkGreen
        Me.GroupBox3.Location = New System.Drawing.Point(105, -2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(170, 122)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "مبلغ"
        '
        'lblSelValueSum
        '
        Me.lblSelValueSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelValueSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelValueSum.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelValueSum.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelValueSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelValueSum.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelValueSum.Location = New System.Drawing.Point(3, 91)
        Me.lblSelValueSum.Name = "lblSelValueSum"
        Me.lblSelValueSum.ReadOnly = True
        Me.lblSelValueSum.Size = New System.Drawing.Size(164, 31)
        Me.lblSelValueSum.TabIndex = 0
        Me.lblSelValueSum.Text = "0"
        Me.lblSelValueSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelValueSumUnCashed
        '
        Me.lblSelValueSumUnCashed.BackColor = System.Drawing.Color.Gold
        Me.lblSelValueSumUnCashed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelValueSumUnCashed.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelValueSumUnCashed.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelValueSumUnCashed.ForeColor = System.Drawing.Color.Black
        Me.lblSelValueSumUnCashed.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelValueSumUnCashed.Location = New System.Drawing.Point(3, 60)
        Me.lblSelValueSumUnCashed.Name = "lblSelValueSumUnCashed"
        Me.lblSelValueSumUnCashed.ReadOnly = True
        Me.lblSelValueSumUnCashed.Size = New System.Drawing.Size(164, 31)
        Me.lblSelValueSumUnCashed.TabIndex = 1
        Me.lblSelValueSumUnCashed.Text = "0"
        Me.lblSelValueSumUnCashed.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelValueSumCashed
        '
        Me.lblSelValueSumCashed.BackColor = System.Drawing.Color.Gold
        Me.lblSelValueSumCashed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelValueSumCashed.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelValueSumCashed.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelValueSumCashed.ForeColor = System.Drawing.Color.Black
        Me.lblSelValueSumCashed.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelValueSumCashed.Location = New System.Drawing.Point(3, 29)
        Me.lblSelValueSumCashed.Name = "lblSelValueSumCashed"
        Me.lblSelValueSumCashed.ReadOnly = True
        Me.lblSelValueSumCashed.Size = New System.Drawing.Size(164, 31)
        Me.lblSelValueSumCashed.TabIndex = 0
        Me.lblSelValueSumCashed.Text = "0"
        Me.lblSelValueSumCashed.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label4.Location = New System.Drawing.Point(276, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 30)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "جمــع كل:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label9.Location = New System.Drawing.Point(276, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 30)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "وصول نشده:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label13.Location = New System.Drawing.Point(276, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 30)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "وصول شده:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox
        '
        Me.GroupBox.Controls.Add(Me.lblSelCount)
        Me.GroupBox.Controls.Add(Me.lblSelCountUnCashed)
        Me.GroupBox.Controls.Add(Me.lblSelCountCashed)
        Me.GroupBox.ForeColor = System.Drawing.Color.DarkGreen
        Me.GroupBox.Location = New System.Drawing.Point(5, -2)
        Me.GroupBox.Name = "GroupBox"
        Me.GroupBox.Size = New System.Drawing.Size(100, 122)
        Me.GroupBox.TabIndex = 0
        Me.GroupBox.TabStop = False
        Me.GroupBox.Text = "تعداد"
        '
        'lblSelCount
        '
        Me.lblSelCount.BackColor = System.Drawing.Color.Gold
        Me.lblSelCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelCount.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelCount.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelCount.ForeColor = System.Drawing.Color.Black
        Me.lblSelCount.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelCount.Location = New System.Drawing.Point(3, 91)
        Me.lblSelCount.Name = "lblSelCount"
        Me.lblSelCount.ReadOnly = True
        Me.lblSelCount.Size = New System.Drawing.Size(94, 31)
        Me.lblSelCount.TabIndex = 0
        Me.lblSelCount.Text = "0"
        Me.lblSelCount.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelCountUnCashed
        '
        Me.lblSelCountUnCashed.BackColor = System.Drawing.Color.Gold
        Me.lblSelCountUnCashed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelCountUnCashed.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelCountUnCashed.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelCountUnCashed.ForeColor = System.Drawing.Color.Black
        Me.lblSelCountUnCashed.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelCountUnCashed.Location = New System.Drawing.Point(3, 60)
        Me.lblSelCountUnCashed.Name = "lblSelCountUnCashed"
        Me.lblSelCountUnCashed.ReadOnly = True
        Me.lblSelCountUnCashed.Size = New System.Drawing.Size(94, 31)
        Me.lblSelCountUnCashed.TabIndex = 1
        Me.lblSelCountUnCashed.Text = "0"
        Me.lblSelCountUnCashed.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelCountCashed
        '
        Me.lblSelCountCashed.BackColor = System.Drawing.Color.Gold
        Me.lblSelCountCashed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelCountCashed.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelCountCashed.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelCountCashed.ForeColor = System.Drawing.Color.Black
        Me.lblSelCountCashed.Format = "#,#0.##;(#,#0.##)"
        Me.lblSelCountCashed.Location = New System.Drawing.Point(3, 29)
        Me.lblSelCountCashed.Name = "lblSelCountCashed"
        Me.lblSelCountCashed.ReadOnly = True
        Me.lblSelCountCashed.Size = New System.Drawing.Size(94, 31)
        Me.lblSelCountCashed.TabIndex = 0
        Me.lblSelCountCashed.Text = "0"
        Me.lblSelCountCashed.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(370, 25)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "جمع انتخاب شده‌ها"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmMain
        '
        Me.cmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miShowDoc, Me.miSelect})
        '
        'miShowDoc
        '
        Me.miShowDoc.Index = 0
        Me.miShowDoc.Text = "نمایش سند                         Enter"
        '
        'miSelect
        '
        Me.miSelect.Index = 1
        Me.miSelect.Text = "انتخاب برای عملیات بعدی   Ins"
        '
        'daMain
        '
        Me.daMain.SelectCommand = Me.SqlSelectCommand1
        Me.daMain.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ViewChequeInReport", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("DebitTotalID", "DebitTotalID"), New System.Data.Common.DataColumnMapping("DebitControlID", "DebitControlID"), New System.Data.Common.DataColumnMapping("DebitDetailID1", "DebitDetailID1"), New System.Data.Common.DataColumnMapping("DebitDetailID2", "DebitDetailID2"), New System.Data.Common.DataColumnMapping("CreditTotalID", "CreditTotalID"), New System.Data.Common.DataColumnMapping("CreditControlID", "CreditControlID"), New System.Data.Common.DataColumnMapping("CreditDetailID1", "CreditDetailID1"), New System.Data.Common.DataColumnMapping("CreditDetailID2", "CreditDetailID2"), New System.Data.Common.DataColumnMapping("DocNumber", "DocNumber"), New System.Data.Common.DataColumnMapping("DocItemRelationID", "DocItemRelationID"), New System.Data.Common.DataColumnMapping("BankName", "BankName"), New System.Data.Common.DataColumnMapping("BankBranch", "BankBranch"), New System.Data.Common.DataColumnMapping("ChequeNo", "ChequeNo"), New System.Data.Common.DataColumnMapping("ChequeDate", "ChequeDate"), New System.Data.Common.DataColumnMapping("ChequeValue", "ChequeValue"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Status", "Status"), New System.Data.Common.DataColumnMapping("CashDate", "CashDate"), New System.Data.Common.DataColumnMapping("CashDocNumber", "CashDocNumber"), New System.Data.Common.DataColumnMapping("CashFlag", "CashFlag"), New System.Data.Common.DataColumnMapping("CashIsPermanent", "CashIsPermanent"), New System.Data.Common.DataColumnMapping("CashItemRelationID", "CashItemRelationID"), New System.Data.Common.DataColumnMapping("UpdateDate", "UpdateDate"), New System.Data.Common.DataColumnMapping("Updater", "Updater"), New System.Data.Common.DataColumnMapping("ChequeDatePer", "ChequeDatePer"), New System.Data.Common.DataColumnMapping("Selected", "Selected"), New System.Data.Common.DataColumnMapping("Flags", "Flags"), New System.Data.Common.DataColumnMapping("IsPermanent", "IsPermanent"), New System.Data.Common.DataColumnMapping("CashDocItemID", "CashDocItemID"), New System.Data.Common.DataColumnMapping("DocItemID", "DocItemID"), New System.Data.Common.DataColumnMapping("ItemDescription", "ItemDescription"), New System.Data.Common.DataColumnMapping("CashItemDescription", "CashItemDescription")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT * FROM ViewChequeInReport WITH(NOLOCK) "
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "Data Source=.;Initial Catalog=CyvoviaAccounting;Integrated Security=True"
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'ChequeShow
        '
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.pnlSelectionSum)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlUp)
        Me.Controls.Add(Me.pnlDown)
        Me.MinimumSize = New System.Drawing.Size(700, 600)
        Me.Name = "ChequeShow"
        Me.Text = "نمایش گزارش اسناد دریافتنی / پرداختنی"
        Me.pnlUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDown.ResumeLayout(False)
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        CType(Me.btnPrintReceipt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnWeightedMean, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlSelectionSum.ResumeLayout(False)
        Me.pnlSelectionSum.PerformLayout()
        CType(Me.btnCloseSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUnselectAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox.ResumeLayout(False)
        Me.GroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
