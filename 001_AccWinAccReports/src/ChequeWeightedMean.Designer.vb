<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ChequeWeightedMean
    Inherits AccWin.AccTools.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnDeleteNames = New System.Windows.Forms.Button()
        Me.btnDeleteDescriptions = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtBuyer = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBaseDate = New AccWin.AccTools.AccDate(Me.components)
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.pnlSelectionSum = New System.Windows.Forms.Panel()
        Me.btnCloseSum = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblSelValueSum = New DorraTia.AccRialLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox = New System.Windows.Forms.GroupBox()
        Me.lblSelCount = New DorraTia.AccRialLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.grdMain = New AccWin.AccTools.azDataGridViw()
        Me.ChequeNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChequeDatePerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChequeValueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayToBaseDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeightedValueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsMain = New AccWinData.dsReports()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.btnNewForm = New System.Windows.Forms.Button()
        Me.lblError = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblValueSum = New DorraTia.AccRialLabel()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblTotalSum = New DorraTia.AccRialLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.Label = New System.Windows.Forms.Label()
        Me.lblTotalItem = New DorraTia.AccRialLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.pnlSelectionSum.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDown.SuspendLayout()
        Me.Panel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.Color.LightSlateGray
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlUp.Size = New System.Drawing.Size(1076, 122)
        Me.pnlUp.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnDeleteNames)
        Me.Panel1.Controls.Add(Me.btnDeleteDescriptions)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.txtBuyer)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1068, 114)
        Me.Panel1.TabIndex = 1
        '
        'btnDeleteNames
        '
        Me.btnDeleteNames.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteNames.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDeleteNames.Location = New System.Drawing.Point(3, 74)
        Me.btnDeleteNames.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.btnDeleteNames.Name = "btnDeleteNames"
        Me.btnDeleteNames.Size = New System.Drawing.Size(246, 31)
        Me.btnDeleteNames.TabIndex = 31
        Me.btnDeleteNames.Text = "حذف ا&سامی از شرح‌ها"
        '
        'btnDeleteDescriptions
        '
        Me.btnDeleteDescriptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteDescriptions.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDeleteDescriptions.Location = New System.Drawing.Point(251, 74)
        Me.btnDeleteDescriptions.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.btnDeleteDescriptions.Name = "btnDeleteDescriptions"
        Me.btnDeleteDescriptions.Size = New System.Drawing.Size(201, 31)
        Me.btnDeleteDescriptions.TabIndex = 30
        Me.btnDeleteDescriptions.Text = "حذف كامل &شرح‌ها"
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1064, 63)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "راس گیری"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBuyer
        '
        Me.txtBuyer.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtBuyer.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBuyer.Location = New System.Drawing.Point(458, 74)
        Me.txtBuyer.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.txtBuyer.Name = "txtBuyer"
        Me.txtBuyer.Size = New System.Drawing.Size(463, 31)
        Me.txtBuyer.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(924, 74)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(138, 31)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "نام مشتری:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBaseDate
        '
        Me.txtBaseDate.BackColor = System.Drawing.Color.LightSlateGray
        Me.txtBaseDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        PersianDate1.GeorgianStr = "2006/02/17"
        PersianDate1.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate1.Ticks = 632757312000000000L
        Me.txtBaseDate.DateValue = PersianDate1
        Me.txtBaseDate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtBaseDate.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBaseDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBaseDate.GeorgianStr = "2006/02/17"
        Me.txtBaseDate.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtBaseDate.Location = New System.Drawing.Point(4, 62)
        Me.txtBaseDate.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.txtBaseDate.Mask = "00/00/0000"
        Me.txtBaseDate.Name = "txtBaseDate"
        Me.txtBaseDate.ReadOnly = True
        Me.txtBaseDate.Shamsi = False
        Me.txtBaseDate.Size = New System.Drawing.Size(266, 31)
        Me.txtBaseDate.TabIndex = 3
        Me.txtBaseDate.Text = "84118"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFrom.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFrom.Location = New System.Drawing.Point(279, 53)
        Me.lblFrom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFrom.Size = New System.Drawing.Size(71, 19)
        Me.lblFrom.TabIndex = 19
        Me.lblFrom.Text = "تاریخ راس:"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.pnlSelectionSum)
        Me.pnlMain.Controls.Add(Me.grdMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 122)
        Me.pnlMain.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1076, 496)
        Me.pnlMain.TabIndex = 0
        '
        'pnlSelectionSum
        '
        Me.pnlSelectionSum.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.pnlSelectionSum.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlSelectionSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelectionSum.Controls.Add(Me.btnCloseSum)
        Me.pnlSelectionSum.Controls.Add(Me.Panel3)
        Me.pnlSelectionSum.Controls.Add(Me.Label5)
        Me.pnlSelectionSum.Location = New System.Drawing.Point(380, 239)
        Me.pnlSelectionSum.Margin = New System.Windows.Forms.Padding(4, 7, 4, 4)
        Me.pnlSelectionSum.Name = "pnlSelectionSum"
        Me.pnlSelectionSum.Padding = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.pnlSelectionSum.Size = New System.Drawing.Size(540, 150)
        Me.pnlSelectionSum.TabIndex = 18
        Me.pnlSelectionSum.Visible = False
        '
        'btnCloseSum
        '
        Me.btnCloseSum.ForeColor = System.Drawing.Color.White
        Me.btnCloseSum.Image = My.Resources.Resources.Cancel
        Me.btnCloseSum.Location = New System.Drawing.Point(3, 0)
        Me.btnCloseSum.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.btnCloseSum.Name = "btnCloseSum"
        Me.btnCloseSum.Size = New System.Drawing.Size(25, 25)
        Me.btnCloseSum.TabIndex = 3
        Me.btnCloseSum.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gold
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.GroupBox)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 25)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(532, 120)
        Me.Panel3.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Olive
        Me.Label15.Location = New System.Drawing.Point(37, 6)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 38)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "تعداد"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Olive
        Me.Label14.Location = New System.Drawing.Point(305, 6)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 38)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "مبلغ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblSelValueSum)
        Me.GroupBox3.Location = New System.Drawing.Point(213, 32)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.GroupBox3.Size = New System.Drawing.Size(200, 77)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        '
        'lblSelValueSum
        '
        Me.lblSelValueSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelValueSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelValueSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSelValueSum.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelValueSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelValueSum.Location = New System.Drawing.Point(4, 39)
        Me.lblSelValueSum.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.lblSelValueSum.Name = "lblSelValueSum"
        Me.lblSelValueSum.ReadOnly = True
        Me.lblSelValueSum.Size = New System.Drawing.Size(192, 31)
        Me.lblSelValueSum.TabIndex = 17
        Me.lblSelValueSum.Text = "0"
        Me.lblSelValueSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Olive
        Me.Label4.Location = New System.Drawing.Point(432, 60)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 56)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "جمــع كل:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox
        '
        Me.GroupBox.Controls.Add(Me.lblSelCount)
        Me.GroupBox.Location = New System.Drawing.Point(4, 31)
        Me.GroupBox.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.GroupBox.Name = "GroupBox"
        Me.GroupBox.Padding = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.GroupBox.Size = New System.Drawing.Size(200, 77)
        Me.GroupBox.TabIndex = 31
        Me.GroupBox.TabStop = False
        '
        'lblSelCount
        '
        Me.lblSelCount.BackColor = System.Drawing.Color.Gold
        Me.lblSelCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSelCount.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSelCount.ForeColor = System.Drawing.Color.Black
        Me.lblSelCount.Location = New System.Drawing.Point(4, 39)
        Me.lblSelCount.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.lblSelCount.Name = "lblSelCount"
        Me.lblSelCount.ReadOnly = True
        Me.lblSelCount.Size = New System.Drawing.Size(192, 31)
        Me.lblSelCount.TabIndex = 17
        Me.lblSelCount.Text = "0"
        Me.lblSelCount.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(3, 4)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(532, 21)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "جمع انتخاب شده‌ها"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grdMain
        '
        Me.grdMain.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdMain.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.AutoGenerateColumns = False
        Me.grdMain.AutoSaveSelected = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ChequeNoDataGridViewTextBoxColumn, Me.ChequeDatePerDataGridViewTextBoxColumn, Me.ChequeValueDataGridViewTextBoxColumn, Me.DayToBaseDataGridViewTextBoxColumn, Me.WeightedValueDataGridViewTextBoxColumn, Me.ItemDescriptionDataGridViewTextBoxColumn})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataMember = "AccChequeWeightedMean"
        Me.grdMain.DataSource = Me.dsMain
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.DoSaveSetting = True
        Me.grdMain.EnabledExport = True
        Me.grdMain.GenRowSelectedEvent = True
        Me.grdMain.HasIDField = False
        Me.grdMain.IDField = "ID"
        Me.grdMain.Location = New System.Drawing.Point(0, 0)
        Me.grdMain.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.grdMain.Name = "grdMain"
        Me.grdMain.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle2.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.grdMain.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdMain.SelectionColor = System.Drawing.Color.Black
        Me.grdMain.SelectionColorField = ""
        Me.grdMain.ShowCellToolTips = False
        Me.grdMain.Size = New System.Drawing.Size(1076, 496)
        Me.grdMain.StandardTab = True
        Me.grdMain.TabIndex = 1
        Me.grdMain.VirtualMode = True
        '
        'ChequeNoDataGridViewTextBoxColumn
        '
        Me.ChequeNoDataGridViewTextBoxColumn.DataPropertyName = "ChequeNo"
        Me.ChequeNoDataGridViewTextBoxColumn.HeaderText = "شماره"
        Me.ChequeNoDataGridViewTextBoxColumn.MaxInputLength = 15
        Me.ChequeNoDataGridViewTextBoxColumn.Name = "ChequeNoDataGridViewTextBoxColumn"
        Me.ChequeNoDataGridViewTextBoxColumn.Width = 71
        '
        'ChequeDatePerDataGridViewTextBoxColumn
        '
        Me.ChequeDatePerDataGridViewTextBoxColumn.DataPropertyName = "ChequeDatePer"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ChequeDatePerDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.ChequeDatePerDataGridViewTextBoxColumn.HeaderText = "تاریخ"
        Me.ChequeDatePerDataGridViewTextBoxColumn.MaxInputLength = 15
        Me.ChequeDatePerDataGridViewTextBoxColumn.Name = "ChequeDatePerDataGridViewTextBoxColumn"
        Me.ChequeDatePerDataGridViewTextBoxColumn.Width = 67
        '
        'ChequeValueDataGridViewTextBoxColumn
        '
        Me.ChequeValueDataGridViewTextBoxColumn.DataPropertyName = "ChequeValue"
        DataGridViewCellStyle4.Format = "#,#;(#,#)"
        DataGridViewCellStyle4.NullValue = "0"
        Me.ChequeValueDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.ChequeValueDataGridViewTextBoxColumn.HeaderText = "مقدار"
        Me.ChequeValueDataGridViewTextBoxColumn.MaxInputLength = 0
        Me.ChequeValueDataGridViewTextBoxColumn.Name = "ChequeValueDataGridViewTextBoxColumn"
        Me.ChequeValueDataGridViewTextBoxColumn.Width = 67
        '
        'DayToBaseDataGridViewTextBoxColumn
        '
        Me.DayToBaseDataGridViewTextBoxColumn.DataPropertyName = "DayToBase"
        DataGridViewCellStyle5.Format = "#,#;(#,#)"
        Me.DayToBaseDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.DayToBaseDataGridViewTextBoxColumn.HeaderText = "فاصله تا راس"
        Me.DayToBaseDataGridViewTextBoxColumn.Name = "DayToBaseDataGridViewTextBoxColumn"
        Me.DayToBaseDataGridViewTextBoxColumn.ReadOnly = True
        Me.DayToBaseDataGridViewTextBoxColumn.Width = 109
        '
        'WeightedValueDataGridViewTextBoxColumn
        '
        Me.WeightedValueDataGridViewTextBoxColumn.DataPropertyName = "WeightedValue"
        DataGridViewCellStyle6.Format = "#,#;(#,#)"
        Me.WeightedValueDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.WeightedValueDataGridViewTextBoxColumn.HeaderText = "مبلغ وزنی"
        Me.WeightedValueDataGridViewTextBoxColumn.Name = "WeightedValueDataGridViewTextBoxColumn"
        Me.WeightedValueDataGridViewTextBoxColumn.ReadOnly = True
        Me.WeightedValueDataGridViewTextBoxColumn.Width = 93
        '
        'ItemDescriptionDataGridViewTextBoxColumn
        '
        Me.ItemDescriptionDataGridViewTextBoxColumn.DataPropertyName = "ItemDescription"
        Me.ItemDescriptionDataGridViewTextBoxColumn.HeaderText = "شــــرح"
        Me.ItemDescriptionDataGridViewTextBoxColumn.Name = "ItemDescriptionDataGridViewTextBoxColumn"
        Me.ItemDescriptionDataGridViewTextBoxColumn.Width = 92
        '
        'dsMain
        '
        Me.dsMain.DataSetName = "dsReports"
        Me.dsMain.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlDown
        '
        Me.pnlDown.BackColor = System.Drawing.Color.LightSlateGray
        Me.pnlDown.Controls.Add(Me.Panel)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 618)
        Me.pnlDown.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlDown.Size = New System.Drawing.Size(1076, 147)
        Me.pnlDown.TabIndex = 0
        '
        'Panel
        '
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.btnNewForm)
        Me.Panel.Controls.Add(Me.lblError)
        Me.Panel.Controls.Add(Me.Label3)
        Me.Panel.Controls.Add(Me.lblValueSum)
        Me.Panel.Controls.Add(Me.btnEnd)
        Me.Panel.Controls.Add(Me.btnPrint)
        Me.Panel.Controls.Add(Me.btnRefresh)
        Me.Panel.Controls.Add(Me.Label10)
        Me.Panel.Controls.Add(Me.GroupBox1)
        Me.Panel.Controls.Add(Me.Label1)
        Me.Panel.Controls.Add(Me.Label6)
        Me.Panel.Controls.Add(Me.lblResult)
        Me.Panel.Controls.Add(Me.Label)
        Me.Panel.Controls.Add(Me.lblFrom)
        Me.Panel.Controls.Add(Me.lblTotalItem)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Location = New System.Drawing.Point(4, 4)
        Me.Panel.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(1068, 139)
        Me.Panel.TabIndex = 19
        '
        'btnNewForm
        '
        Me.btnNewForm.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.btnNewForm.AutoSize = True
        Me.btnNewForm.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnNewForm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewForm.Location = New System.Drawing.Point(69, 95)
        Me.btnNewForm.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.btnNewForm.Name = "btnNewForm"
        Me.btnNewForm.Size = New System.Drawing.Size(80, 35)
        Me.btnNewForm.TabIndex = 9
        Me.btnNewForm.Text = "فرم ج&دید"
        '
        'lblError
        '
        Me.lblError.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lblError.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblError.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Maroon
        Me.lblError.Location = New System.Drawing.Point(354, 51)
        Me.lblError.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(717, 88)
        Me.lblError.TabIndex = 8
        Me.lblError.Text = "خطا"
        Me.lblError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblError.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(754, 21)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "جمع تا ردیف انتخاب شده:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblValueSum
        '
        Me.lblValueSum.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblValueSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblValueSum.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblValueSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValueSum.Location = New System.Drawing.Point(554, 20)
        Me.lblValueSum.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.lblValueSum.Name = "lblValueSum"
        Me.lblValueSum.ReadOnly = True
        Me.lblValueSum.Size = New System.Drawing.Size(192, 31)
        Me.lblValueSum.TabIndex = 17
        Me.lblValueSum.Text = "0"
        Me.lblValueSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnEnd
        '
        Me.btnEnd.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.btnEnd.AutoSize = True
        Me.btnEnd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEnd.Location = New System.Drawing.Point(7, 95)
        Me.btnEnd.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(54, 35)
        Me.btnEnd.TabIndex = 18
        Me.btnEnd.Text = "پایا&ن"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.btnPrint.AutoSize = True
        Me.btnPrint.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Location = New System.Drawing.Point(157, 95)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(52, 35)
        Me.btnPrint.TabIndex = 17
        Me.btnPrint.Text = "چ&اپ"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.btnRefresh.AutoSize = True
        Me.btnRefresh.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRefresh.Location = New System.Drawing.Point(217, 95)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(106, 35)
        Me.btnRefresh.TabIndex = 13
        Me.btnRefresh.Text = "&محاسبه مجدد"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(1008, 21)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 19)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "تعداد:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTotalSum)
        Me.GroupBox1.Controls.Add(Me.txtBaseDate)
        Me.GroupBox1.Location = New System.Drawing.Point(2, -11)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.GroupBox1.Size = New System.Drawing.Size(274, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblTotalSum
        '
        Me.lblTotalSum.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblTotalSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotalSum.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotalSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalSum.Location = New System.Drawing.Point(4, 31)
        Me.lblTotalSum.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.lblTotalSum.Name = "lblTotalSum"
        Me.lblTotalSum.ReadOnly = True
        Me.lblTotalSum.Size = New System.Drawing.Size(266, 31)
        Me.lblTotalSum.TabIndex = 4
        Me.lblTotalSum.Text = "0"
        Me.lblTotalSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(1129, 111)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 48)
        Me.Label1.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(280, 21)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 19)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "جمـع كل:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResult
        '
        Me.lblResult.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblResult.Font = New System.Drawing.Font("B Nazanin", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblResult.ForeColor = System.Drawing.Color.Orange
        Me.lblResult.Location = New System.Drawing.Point(354, 18)
        Me.lblResult.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(125, 35)
        Me.lblResult.TabIndex = 6
        Me.lblResult.Text = "1.3"
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label
        '
        Me.Label.AutoSize = True
        Me.Label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.Location = New System.Drawing.Point(480, 21)
        Me.Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(59, 19)
        Me.Label.TabIndex = 5
        Me.Label.Text = "كسر روز:"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalItem
        '
        Me.lblTotalItem.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblTotalItem.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblTotalItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalItem.Font = New System.Drawing.Font("B Nazanin", 14.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotalItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalItem.Location = New System.Drawing.Point(942, 20)
        Me.lblTotalItem.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.lblTotalItem.Name = "lblTotalItem"
        Me.lblTotalItem.ReadOnly = True
        Me.lblTotalItem.Size = New System.Drawing.Size(63, 31)
        Me.lblTotalItem.TabIndex = 16
        Me.lblTotalItem.Text = "0"
        Me.lblTotalItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'ChequeWeightedMean
        '
        Me.AcceptButton = Me.btnRefresh
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 26.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(1076, 765)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlUp)
        Me.Controls.Add(Me.pnlDown)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.Name = "ChequeWeightedMean"
        Me.Text = "راس گیری چك"
        Me.UseStandardNavigation = True
        Me.pnlUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlSelectionSum.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox.ResumeLayout(False)
        Me.GroupBox.PerformLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDown.ResumeLayout(False)
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblTotalItem As DorraTia.AccRialLabel
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents pnlSelectionSum As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dsMain As AccWinData.dsReports
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblSelValueSum As DorraTia.AccRialLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents lblSelCount As DorraTia.AccRialLabel
    Friend WithEvents lblValueSum As DorraTia.AccRialLabel
    Friend WithEvents txtBuyer As System.Windows.Forms.TextBox
    Friend WithEvents txtBaseDate As AccWin.AccTools.AccDate
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents grdMain As AccWin.AccTools.azDataGridViw
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTotalSum As DorraTia.AccRialLabel
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnNewForm As System.Windows.Forms.Button
    Friend WithEvents btnDeleteNames As System.Windows.Forms.Button
    Friend WithEvents btnDeleteDescriptions As System.Windows.Forms.Button
    Friend WithEvents btnCloseSum As System.Windows.Forms.Button
    Friend WithEvents ChequeNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChequeDatePerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChequeValueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DayToBaseDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WeightedValueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
