<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UsanceBill
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCalc = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblResult = New DorraTia.AccRialLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtValue = New DorraTia.AccCurrency
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTime = New DorraTia.azNumericUpDown
        Me.pnlValue = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.pnlTimeType = New System.Windows.Forms.Panel
        Me.rbTimeYear = New System.Windows.Forms.RadioButton
        Me.rbTimeMonth = New System.Windows.Forms.RadioButton
        Me.rbTimeDay = New System.Windows.Forms.RadioButton
        Me.pnlRateType = New System.Windows.Forms.Panel
        Me.rbRateYear = New System.Windows.Forms.RadioButton
        Me.rbRateMonth = New System.Windows.Forms.RadioButton
        Me.rbRateDay = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtRate = New DorraTia.azNumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.pnlLoanType = New System.Windows.Forms.Panel
        Me.rbLoanYearly = New System.Windows.Forms.RadioButton
        Me.rbLoanMonthly = New System.Windows.Forms.RadioButton
        Me.rbLoanDaily = New System.Windows.Forms.RadioButton
        Me.rbLoanSimple = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnlResult = New System.Windows.Forms.Panel
        Me.lblPercent = New DorraTia.AccRialLabel
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblUsance = New DorraTia.AccRialLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlKeys = New System.Windows.Forms.Panel
        Me.cbCalculateAsTyping = New System.Windows.Forms.CheckBox
        Me.cbShowDetail = New System.Windows.Forms.CheckBox
        Me.grdMain = New azDataGridViw
        Me.StateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ValueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Usance = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SumDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UsanceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsTemp = New dsTemp
        Me.pnlPartialType = New System.Windows.Forms.Panel
        Me.rbPartialFull = New System.Windows.Forms.RadioButton
        Me.rbPartialDivide = New System.Windows.Forms.RadioButton
        Me.rbPartialIgnore = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.epMain = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miCalc = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.txtTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlValue.SuspendLayout()
        Me.pnlTimeType.SuspendLayout()
        Me.pnlRateType.SuspendLayout()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLoanType.SuspendLayout()
        Me.pnlResult.SuspendLayout()
        Me.pnlKeys.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsanceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPartialType.SuspendLayout()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(532, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 39)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "مبلغ:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCalc
        '
        Me.btnCalc.BackColor = System.Drawing.SystemColors.Control
        Me.btnCalc.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCalc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCalc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCalc.Location = New System.Drawing.Point(460, 0)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(90, 31)
        Me.btnCalc.TabIndex = 0
        Me.btnCalc.Text = "F2: &محاسبه"
        Me.btnCalc.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(30, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 31)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "پايا&ن"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'lblResult
        '
        Me.lblResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblResult.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblResult.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblResult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblResult.Location = New System.Drawing.Point(353, 3)
        Me.lblResult.MaxLength = 20
        Me.lblResult.Name = "lblResult"
        Me.lblResult.ReadOnly = True
        Me.lblResult.Size = New System.Drawing.Size(180, 32)
        Me.lblResult.TabIndex = 1
        Me.lblResult.Text = "0"
        Me.lblResult.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(533, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 29)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "نتيجه:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValue
        '
        Me.txtValue.AllowNegative = False
        Me.txtValue.AllowThousands = True
        Me.txtValue.BackColor = System.Drawing.Color.White
        Me.txtValue.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtValue.Font = New System.Drawing.Font("B Yekan", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtValue.Location = New System.Drawing.Point(277, 2)
        Me.txtValue.MaxLength = 20
        Me.txtValue.Name = "txtValue"
        Me.txtValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtValue.Size = New System.Drawing.Size(255, 37)
        Me.txtValue.TabIndex = 1
        Me.txtValue.Text = "0"
        Me.txtValue.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(532, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 36)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "مدت:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTime
        '
        Me.txtTime.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtTime.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtTime.Location = New System.Drawing.Point(441, 3)
        Me.txtTime.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(91, 32)
        Me.txtTime.TabIndex = 1
        Me.txtTime.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'pnlValue
        '
        Me.pnlValue.Controls.Add(Me.Label10)
        Me.pnlValue.Controls.Add(Me.txtValue)
        Me.pnlValue.Controls.Add(Me.Label1)
        Me.pnlValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlValue.Location = New System.Drawing.Point(0, 0)
        Me.pnlValue.Name = "pnlValue"
        Me.pnlValue.Padding = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.pnlValue.Size = New System.Drawing.Size(584, 41)
        Me.pnlValue.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.DarkGreen
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(2, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label10.Size = New System.Drawing.Size(275, 39)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "توجه: [سال=360 روز] و [ماه=30 روز]"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlTimeType
        '
        Me.pnlTimeType.Controls.Add(Me.rbTimeYear)
        Me.pnlTimeType.Controls.Add(Me.rbTimeMonth)
        Me.pnlTimeType.Controls.Add(Me.rbTimeDay)
        Me.pnlTimeType.Controls.Add(Me.txtTime)
        Me.pnlTimeType.Controls.Add(Me.Label3)
        Me.pnlTimeType.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTimeType.Location = New System.Drawing.Point(0, 41)
        Me.pnlTimeType.Name = "pnlTimeType"
        Me.pnlTimeType.Padding = New System.Windows.Forms.Padding(2, 3, 2, 0)
        Me.pnlTimeType.Size = New System.Drawing.Size(584, 39)
        Me.pnlTimeType.TabIndex = 1
        '
        'rbTimeYear
        '
        Me.rbTimeYear.AutoSize = True
        Me.rbTimeYear.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbTimeYear.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbTimeYear.Location = New System.Drawing.Point(221, 3)
        Me.rbTimeYear.Name = "rbTimeYear"
        Me.rbTimeYear.Padding = New System.Windows.Forms.Padding(20, 0, 5, 0)
        Me.rbTimeYear.Size = New System.Drawing.Size(79, 36)
        Me.rbTimeYear.TabIndex = 4
        Me.rbTimeYear.Text = "سال"
        Me.rbTimeYear.UseVisualStyleBackColor = True
        '
        'rbTimeMonth
        '
        Me.rbTimeMonth.AutoSize = True
        Me.rbTimeMonth.Checked = True
        Me.rbTimeMonth.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbTimeMonth.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbTimeMonth.Location = New System.Drawing.Point(300, 3)
        Me.rbTimeMonth.Name = "rbTimeMonth"
        Me.rbTimeMonth.Padding = New System.Windows.Forms.Padding(20, 0, 5, 0)
        Me.rbTimeMonth.Size = New System.Drawing.Size(71, 36)
        Me.rbTimeMonth.TabIndex = 3
        Me.rbTimeMonth.TabStop = True
        Me.rbTimeMonth.Text = "ماه"
        Me.rbTimeMonth.UseVisualStyleBackColor = True
        '
        'rbTimeDay
        '
        Me.rbTimeDay.AutoSize = True
        Me.rbTimeDay.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbTimeDay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbTimeDay.Location = New System.Drawing.Point(371, 3)
        Me.rbTimeDay.Name = "rbTimeDay"
        Me.rbTimeDay.Padding = New System.Windows.Forms.Padding(20, 0, 5, 0)
        Me.rbTimeDay.Size = New System.Drawing.Size(70, 36)
        Me.rbTimeDay.TabIndex = 2
        Me.rbTimeDay.Text = "روز"
        Me.rbTimeDay.UseVisualStyleBackColor = True
        '
        'pnlRateType
        '
        Me.pnlRateType.Controls.Add(Me.rbRateYear)
        Me.pnlRateType.Controls.Add(Me.rbRateMonth)
        Me.pnlRateType.Controls.Add(Me.rbRateDay)
        Me.pnlRateType.Controls.Add(Me.Label9)
        Me.pnlRateType.Controls.Add(Me.txtRate)
        Me.pnlRateType.Controls.Add(Me.Label5)
        Me.pnlRateType.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRateType.Location = New System.Drawing.Point(0, 80)
        Me.pnlRateType.Name = "pnlRateType"
        Me.pnlRateType.Padding = New System.Windows.Forms.Padding(2, 3, 2, 0)
        Me.pnlRateType.Size = New System.Drawing.Size(584, 39)
        Me.pnlRateType.TabIndex = 2
        '
        'rbRateYear
        '
        Me.rbRateYear.AutoSize = True
        Me.rbRateYear.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbRateYear.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbRateYear.Location = New System.Drawing.Point(144, 3)
        Me.rbRateYear.Name = "rbRateYear"
        Me.rbRateYear.Padding = New System.Windows.Forms.Padding(20, 0, 5, 0)
        Me.rbRateYear.Size = New System.Drawing.Size(91, 36)
        Me.rbRateYear.TabIndex = 5
        Me.rbRateYear.Text = "سالانه"
        Me.rbRateYear.UseVisualStyleBackColor = True
        '
        'rbRateMonth
        '
        Me.rbRateMonth.AutoSize = True
        Me.rbRateMonth.Checked = True
        Me.rbRateMonth.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbRateMonth.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbRateMonth.Location = New System.Drawing.Point(235, 3)
        Me.rbRateMonth.Name = "rbRateMonth"
        Me.rbRateMonth.Padding = New System.Windows.Forms.Padding(20, 0, 5, 0)
        Me.rbRateMonth.Size = New System.Drawing.Size(95, 36)
        Me.rbRateMonth.TabIndex = 4
        Me.rbRateMonth.TabStop = True
        Me.rbRateMonth.Text = "ماهيانه"
        Me.rbRateMonth.UseVisualStyleBackColor = True
        '
        'rbRateDay
        '
        Me.rbRateDay.AutoSize = True
        Me.rbRateDay.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbRateDay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbRateDay.Location = New System.Drawing.Point(330, 3)
        Me.rbRateDay.Name = "rbRateDay"
        Me.rbRateDay.Padding = New System.Windows.Forms.Padding(20, 0, 5, 0)
        Me.rbRateDay.Size = New System.Drawing.Size(87, 36)
        Me.rbRateDay.TabIndex = 3
        Me.rbRateDay.Text = "روزانه"
        Me.rbRateDay.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.Location = New System.Drawing.Point(417, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 29)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "%"
        '
        'txtRate
        '
        Me.txtRate.DecimalPlaces = 2
        Me.txtRate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtRate.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtRate.Location = New System.Drawing.Point(441, 3)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(91, 32)
        Me.txtRate.TabIndex = 1
        Me.txtRate.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(532, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 36)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "نرخ:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlLoanType
        '
        Me.pnlLoanType.Controls.Add(Me.rbLoanYearly)
        Me.pnlLoanType.Controls.Add(Me.rbLoanMonthly)
        Me.pnlLoanType.Controls.Add(Me.rbLoanDaily)
        Me.pnlLoanType.Controls.Add(Me.rbLoanSimple)
        Me.pnlLoanType.Controls.Add(Me.Label6)
        Me.pnlLoanType.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLoanType.Location = New System.Drawing.Point(0, 119)
        Me.pnlLoanType.Name = "pnlLoanType"
        Me.pnlLoanType.Padding = New System.Windows.Forms.Padding(2, 5, 2, 0)
        Me.pnlLoanType.Size = New System.Drawing.Size(584, 39)
        Me.pnlLoanType.TabIndex = 3
        '
        'rbLoanYearly
        '
        Me.rbLoanYearly.AutoSize = True
        Me.rbLoanYearly.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbLoanYearly.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbLoanYearly.Location = New System.Drawing.Point(46, 5)
        Me.rbLoanYearly.Name = "rbLoanYearly"
        Me.rbLoanYearly.Padding = New System.Windows.Forms.Padding(10, 0, 5, 0)
        Me.rbLoanYearly.Size = New System.Drawing.Size(120, 34)
        Me.rbLoanYearly.TabIndex = 4
        Me.rbLoanYearly.Text = "مركب سالانه"
        Me.rbLoanYearly.UseVisualStyleBackColor = True
        '
        'rbLoanMonthly
        '
        Me.rbLoanMonthly.AutoSize = True
        Me.rbLoanMonthly.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbLoanMonthly.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbLoanMonthly.Location = New System.Drawing.Point(166, 5)
        Me.rbLoanMonthly.Name = "rbLoanMonthly"
        Me.rbLoanMonthly.Padding = New System.Windows.Forms.Padding(10, 0, 5, 0)
        Me.rbLoanMonthly.Size = New System.Drawing.Size(124, 34)
        Me.rbLoanMonthly.TabIndex = 3
        Me.rbLoanMonthly.Text = "مركب ماهيانه"
        Me.rbLoanMonthly.UseVisualStyleBackColor = True
        '
        'rbLoanDaily
        '
        Me.rbLoanDaily.AutoSize = True
        Me.rbLoanDaily.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbLoanDaily.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbLoanDaily.Location = New System.Drawing.Point(290, 5)
        Me.rbLoanDaily.Name = "rbLoanDaily"
        Me.rbLoanDaily.Padding = New System.Windows.Forms.Padding(10, 0, 5, 0)
        Me.rbLoanDaily.Size = New System.Drawing.Size(116, 34)
        Me.rbLoanDaily.TabIndex = 2
        Me.rbLoanDaily.Text = "مركب روزانه"
        Me.rbLoanDaily.UseVisualStyleBackColor = True
        '
        'rbLoanSimple
        '
        Me.rbLoanSimple.AutoSize = True
        Me.rbLoanSimple.Checked = True
        Me.rbLoanSimple.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbLoanSimple.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbLoanSimple.Location = New System.Drawing.Point(406, 5)
        Me.rbLoanSimple.Name = "rbLoanSimple"
        Me.rbLoanSimple.Padding = New System.Windows.Forms.Padding(10, 0, 5, 0)
        Me.rbLoanSimple.Size = New System.Drawing.Size(74, 34)
        Me.rbLoanSimple.TabIndex = 1
        Me.rbLoanSimple.TabStop = True
        Me.rbLoanSimple.Text = "ساده"
        Me.rbLoanSimple.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.Location = New System.Drawing.Point(480, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 29)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "محاسبه بصورت:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlResult
        '
        Me.pnlResult.Controls.Add(Me.lblPercent)
        Me.pnlResult.Controls.Add(Me.Label7)
        Me.pnlResult.Controls.Add(Me.lblUsance)
        Me.pnlResult.Controls.Add(Me.Label4)
        Me.pnlResult.Controls.Add(Me.lblResult)
        Me.pnlResult.Controls.Add(Me.Label2)
        Me.pnlResult.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlResult.Location = New System.Drawing.Point(0, 197)
        Me.pnlResult.Name = "pnlResult"
        Me.pnlResult.Padding = New System.Windows.Forms.Padding(2, 3, 2, 0)
        Me.pnlResult.Size = New System.Drawing.Size(584, 38)
        Me.pnlResult.TabIndex = 5
        '
        'lblPercent
        '
        Me.lblPercent.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPercent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPercent.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblPercent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPercent.Location = New System.Drawing.Point(9, 3)
        Me.lblPercent.MaxLength = 10
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.ReadOnly = True
        Me.lblPercent.Size = New System.Drawing.Size(85, 32)
        Me.lblPercent.TabIndex = 5
        Me.lblPercent.Text = "0"
        Me.lblPercent.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(94, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 29)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "درصد:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUsance
        '
        Me.lblUsance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUsance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUsance.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblUsance.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblUsance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblUsance.Location = New System.Drawing.Point(146, 3)
        Me.lblUsance.MaxLength = 20
        Me.lblUsance.Name = "lblUsance"
        Me.lblUsance.ReadOnly = True
        Me.lblUsance.Size = New System.Drawing.Size(166, 32)
        Me.lblUsance.TabIndex = 3
        Me.lblUsance.Text = "0"
        Me.lblUsance.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(312, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 29)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "سود:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlKeys.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKeys.Controls.Add(Me.cbCalculateAsTyping)
        Me.pnlKeys.Controls.Add(Me.cbShowDetail)
        Me.pnlKeys.Controls.Add(Me.btnCalc)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(0, 433)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(30, 0, 30, 0)
        Me.pnlKeys.Size = New System.Drawing.Size(584, 35)
        Me.pnlKeys.TabIndex = 7
        '
        'cbCalculateAsTyping
        '
        Me.cbCalculateAsTyping.AutoSize = True
        Me.cbCalculateAsTyping.Checked = My.MySettings.Default.UsanceCalculateAsTyping
        Me.cbCalculateAsTyping.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "UsanceCalculateAsTyping", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbCalculateAsTyping.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbCalculateAsTyping.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbCalculateAsTyping.Location = New System.Drawing.Point(169, 0)
        Me.cbCalculateAsTyping.Name = "cbCalculateAsTyping"
        Me.cbCalculateAsTyping.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.cbCalculateAsTyping.Size = New System.Drawing.Size(114, 31)
        Me.cbCalculateAsTyping.TabIndex = 2
        Me.cbCalculateAsTyping.Text = "محاسبه آني"
        Me.cbCalculateAsTyping.UseVisualStyleBackColor = True
        Me.cbCalculateAsTyping.Visible = False
        '
        'cbShowDetail
        '
        Me.cbShowDetail.AutoSize = True
        Me.cbShowDetail.Checked = My.MySettings.Default.UsanceShowDetail
        Me.cbShowDetail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowDetail.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "UsanceShowDetail", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowDetail.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowDetail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowDetail.Location = New System.Drawing.Point(283, 0)
        Me.cbShowDetail.Name = "cbShowDetail"
        Me.cbShowDetail.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.cbShowDetail.Size = New System.Drawing.Size(177, 31)
        Me.cbShowDetail.TabIndex = 1
        Me.cbShowDetail.Text = "نمايش جزئيات محاسبه"
        Me.cbShowDetail.UseVisualStyleBackColor = True
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AutoGenerateColumns = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMain.BackgroundColor = System.Drawing.Color.Honeydew
        Me.grdMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StateDataGridViewTextBoxColumn, Me.ValueDataGridViewTextBoxColumn, Me.Usance, Me.SumDataGridViewTextBoxColumn})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataSource = Me.UsanceBindingSource
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.EnabledExport = True
        Me.grdMain.HasIDField = True
        Me.grdMain.Location = New System.Drawing.Point(0, 235)
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = True
        Me.grdMain.RowHeadersVisible = False
        Me.grdMain.Size = New System.Drawing.Size(584, 198)
        Me.grdMain.TabIndex = 6
        '
        'StateDataGridViewTextBoxColumn
        '
        Me.StateDataGridViewTextBoxColumn.DataPropertyName = "State"
        Me.StateDataGridViewTextBoxColumn.HeaderText = "مرحله"
        Me.StateDataGridViewTextBoxColumn.Name = "StateDataGridViewTextBoxColumn"
        Me.StateDataGridViewTextBoxColumn.ReadOnly = True
        Me.StateDataGridViewTextBoxColumn.Width = 81
        '
        'ValueDataGridViewTextBoxColumn
        '
        Me.ValueDataGridViewTextBoxColumn.DataPropertyName = "Value"
        DataGridViewCellStyle1.Format = "#,#;(#,#)"
        Me.ValueDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.ValueDataGridViewTextBoxColumn.HeaderText = "مبلغ"
        Me.ValueDataGridViewTextBoxColumn.Name = "ValueDataGridViewTextBoxColumn"
        Me.ValueDataGridViewTextBoxColumn.ReadOnly = True
        Me.ValueDataGridViewTextBoxColumn.Width = 67
        '
        'Usance
        '
        Me.Usance.DataPropertyName = "Usance"
        DataGridViewCellStyle2.Format = "#,#;(#,#)"
        Me.Usance.DefaultCellStyle = DataGridViewCellStyle2
        Me.Usance.HeaderText = "سود"
        Me.Usance.Name = "Usance"
        Me.Usance.ReadOnly = True
        Me.Usance.Width = 70
        '
        'SumDataGridViewTextBoxColumn
        '
        Me.SumDataGridViewTextBoxColumn.DataPropertyName = "Sum"
        DataGridViewCellStyle3.Format = "#,#;(#,#)"
        Me.SumDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.SumDataGridViewTextBoxColumn.HeaderText = "جمع"
        Me.SumDataGridViewTextBoxColumn.Name = "SumDataGridViewTextBoxColumn"
        Me.SumDataGridViewTextBoxColumn.ReadOnly = True
        Me.SumDataGridViewTextBoxColumn.Width = 68
        '
        'UsanceBindingSource
        '
        Me.UsanceBindingSource.DataMember = "Usance"
        Me.UsanceBindingSource.DataSource = Me.DsTemp
        '
        'DsTemp
        '
        Me.DsTemp.DataSetName = "dsTemp"
        Me.DsTemp.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlPartialType
        '
        Me.pnlPartialType.Controls.Add(Me.rbPartialFull)
        Me.pnlPartialType.Controls.Add(Me.rbPartialDivide)
        Me.pnlPartialType.Controls.Add(Me.rbPartialIgnore)
        Me.pnlPartialType.Controls.Add(Me.Label8)
        Me.pnlPartialType.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPartialType.Location = New System.Drawing.Point(0, 158)
        Me.pnlPartialType.Name = "pnlPartialType"
        Me.pnlPartialType.Padding = New System.Windows.Forms.Padding(2, 5, 2, 0)
        Me.pnlPartialType.Size = New System.Drawing.Size(584, 39)
        Me.pnlPartialType.TabIndex = 4
        '
        'rbPartialFull
        '
        Me.rbPartialFull.AutoSize = True
        Me.rbPartialFull.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbPartialFull.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbPartialFull.Location = New System.Drawing.Point(145, 5)
        Me.rbPartialFull.Name = "rbPartialFull"
        Me.rbPartialFull.Padding = New System.Windows.Forms.Padding(10, 0, 5, 0)
        Me.rbPartialFull.Size = New System.Drawing.Size(71, 34)
        Me.rbPartialFull.TabIndex = 3
        Me.rbPartialFull.Text = "كامل"
        Me.rbPartialFull.UseVisualStyleBackColor = True
        '
        'rbPartialDivide
        '
        Me.rbPartialDivide.AutoSize = True
        Me.rbPartialDivide.Checked = True
        Me.rbPartialDivide.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbPartialDivide.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbPartialDivide.Location = New System.Drawing.Point(216, 5)
        Me.rbPartialDivide.Name = "rbPartialDivide"
        Me.rbPartialDivide.Padding = New System.Windows.Forms.Padding(10, 0, 5, 0)
        Me.rbPartialDivide.Size = New System.Drawing.Size(95, 34)
        Me.rbPartialDivide.TabIndex = 2
        Me.rbPartialDivide.TabStop = True
        Me.rbPartialDivide.Text = "به نسبت"
        Me.rbPartialDivide.UseVisualStyleBackColor = True
        '
        'rbPartialIgnore
        '
        Me.rbPartialIgnore.AutoSize = True
        Me.rbPartialIgnore.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbPartialIgnore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbPartialIgnore.Location = New System.Drawing.Point(311, 5)
        Me.rbPartialIgnore.Name = "rbPartialIgnore"
        Me.rbPartialIgnore.Padding = New System.Windows.Forms.Padding(10, 0, 5, 0)
        Me.rbPartialIgnore.Size = New System.Drawing.Size(120, 34)
        Me.rbPartialIgnore.TabIndex = 1
        Me.rbPartialIgnore.Text = "چشم پوشي"
        Me.rbPartialIgnore.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(431, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(151, 29)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "محاسبه سود دوره ناقص:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'epMain
        '
        Me.epMain.ContainerControl = Me
        '
        'cmMain
        '
        Me.cmMain.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miCalc})
        Me.cmMain.Name = "cmMain"
        Me.cmMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmMain.Size = New System.Drawing.Size(176, 26)
        Me.cmMain.Text = "محاسبه مجدد"
        '
        'miCalc
        '
        Me.miCalc.Name = "miCalc"
        Me.miCalc.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.miCalc.Size = New System.Drawing.Size(175, 22)
        Me.miCalc.Text = "محاسبه مجدد"
        '
        'UsanceBill
        '
        Me.AcceptButton = Me.btnCalc
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(584, 468)
        Me.ContextMenuStrip = Me.cmMain
        Me.Controls.Add(Me.grdMain)
        Me.Controls.Add(Me.pnlKeys)
        Me.Controls.Add(Me.pnlResult)
        Me.Controls.Add(Me.pnlPartialType)
        Me.Controls.Add(Me.pnlLoanType)
        Me.Controls.Add(Me.pnlRateType)
        Me.Controls.Add(Me.pnlTimeType)
        Me.Controls.Add(Me.pnlValue)
        Me.MaximizeBox = False
        Me.Name = "UsanceBill"
        Me.Text = "محاسبه سود فروش مدت دار"
        CType(Me.txtTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlValue.ResumeLayout(False)
        Me.pnlValue.PerformLayout()
        Me.pnlTimeType.ResumeLayout(False)
        Me.pnlTimeType.PerformLayout()
        Me.pnlRateType.ResumeLayout(False)
        Me.pnlRateType.PerformLayout()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLoanType.ResumeLayout(False)
        Me.pnlLoanType.PerformLayout()
        Me.pnlResult.ResumeLayout(False)
        Me.pnlResult.PerformLayout()
        Me.pnlKeys.ResumeLayout(False)
        Me.pnlKeys.PerformLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsanceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPartialType.ResumeLayout(False)
        Me.pnlPartialType.PerformLayout()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblResult As DorraTia.AccRialLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtValue As DorraTia.AccCurrency
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTime As DorraTia.azNumericUpDown
    Friend WithEvents pnlValue As System.Windows.Forms.Panel
    Friend WithEvents pnlTimeType As System.Windows.Forms.Panel
    Friend WithEvents rbTimeYear As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimeMonth As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimeDay As System.Windows.Forms.RadioButton
    Friend WithEvents pnlRateType As System.Windows.Forms.Panel
    Friend WithEvents rbRateYear As System.Windows.Forms.RadioButton
    Friend WithEvents rbRateMonth As System.Windows.Forms.RadioButton
    Friend WithEvents rbRateDay As System.Windows.Forms.RadioButton
    Friend WithEvents txtRate As DorraTia.azNumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlLoanType As System.Windows.Forms.Panel
    Friend WithEvents rbLoanYearly As System.Windows.Forms.RadioButton
    Friend WithEvents rbLoanMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents rbLoanDaily As System.Windows.Forms.RadioButton
    Friend WithEvents rbLoanSimple As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlResult As System.Windows.Forms.Panel
    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents cbShowDetail As System.Windows.Forms.CheckBox
    Friend WithEvents grdMain As azDataGridViw
    Friend WithEvents lblPercent As DorraTia.AccRialLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblUsance As DorraTia.AccRialLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UsanceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsTemp As dsTemp
    Friend WithEvents pnlPartialType As System.Windows.Forms.Panel
    Friend WithEvents rbPartialFull As System.Windows.Forms.RadioButton
    Friend WithEvents rbPartialDivide As System.Windows.Forms.RadioButton
    Friend WithEvents rbPartialIgnore As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents epMain As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents StateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Usance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SumDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbCalculateAsTyping As System.Windows.Forms.CheckBox
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miCalc As System.Windows.Forms.ToolStripMenuItem
End Class
