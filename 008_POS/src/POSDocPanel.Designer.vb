<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSDocPanel
    Inherits AccWin.AccTools.BaseForm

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
        Me.components = New System.ComponentModel.Container()
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate2 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Me.rbByDate = New System.Windows.Forms.RadioButton()
        Me.rbByAll = New System.Windows.Forms.RadioButton()
        Me.grpRegion = New System.Windows.Forms.GroupBox()
        Me.pnlByDate = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDateTo = New AccWin.AccTools.AccDateFull()
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblDocNum = New System.Windows.Forms.Label()
        Me.NumDocNumber = New DorraTia.azNumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.grpRegion.SuspendLayout()
        Me.pnlByDate.SuspendLayout()
        Me.pnlKeys.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.NumDocNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbByDate
        '
        Me.rbByDate.AutoSize = True
        Me.rbByDate.Checked = True
        Me.rbByDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbByDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbByDate.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbByDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByDate.Location = New System.Drawing.Point(3, 66)
        Me.rbByDate.Name = "rbByDate"
        Me.rbByDate.Padding = New System.Windows.Forms.Padding(2)
        Me.rbByDate.Size = New System.Drawing.Size(571, 34)
        Me.rbByDate.TabIndex = 1
        Me.rbByDate.TabStop = True
        Me.rbByDate.Text = "فقط آن‌هايي كه سند ندارند"
        '
        'rbByAll
        '
        Me.rbByAll.AutoSize = True
        Me.rbByAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbByAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbByAll.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbByAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByAll.Location = New System.Drawing.Point(3, 32)
        Me.rbByAll.Name = "rbByAll"
        Me.rbByAll.Padding = New System.Windows.Forms.Padding(2)
        Me.rbByAll.Size = New System.Drawing.Size(571, 34)
        Me.rbByAll.TabIndex = 0
        Me.rbByAll.Text = "ه&مه"
        '
        'grpRegion
        '
        Me.grpRegion.BackColor = System.Drawing.SystemColors.Control
        Me.grpRegion.Controls.Add(Me.pnlByDate)
        Me.grpRegion.Controls.Add(Me.CheckBox1)
        Me.grpRegion.Controls.Add(Me.rbByDate)
        Me.grpRegion.Controls.Add(Me.rbByAll)
        Me.grpRegion.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpRegion.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.grpRegion.ForeColor = System.Drawing.Color.Black
        Me.grpRegion.Location = New System.Drawing.Point(2, 0)
        Me.grpRegion.Name = "grpRegion"
        Me.grpRegion.Size = New System.Drawing.Size(577, 141)
        Me.grpRegion.TabIndex = 9
        Me.grpRegion.TabStop = False
        Me.grpRegion.Text = "محدوده توليد اسناد"
        '
        'pnlByDate
        '
        Me.pnlByDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlByDate.Controls.Add(Me.Label1)
        Me.pnlByDate.Controls.Add(Me.txtDateTo)
        Me.pnlByDate.Controls.Add(Me.txtDateFrom)
        Me.pnlByDate.Controls.Add(Me.Label2)
        Me.pnlByDate.Location = New System.Drawing.Point(9, 100)
        Me.pnlByDate.Name = "pnlByDate"
        Me.pnlByDate.Size = New System.Drawing.Size(420, 36)
        Me.pnlByDate.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(343, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "از تاريخ:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateTo
        '
        Me.txtDateTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDateTo.BackColor = System.Drawing.SystemColors.Control
        PersianDate1.GeorgianValue = New Date(2007, 1, 25, 16, 12, 6, 328)
        Me.txtDateTo.DateValue = PersianDate1
        Me.txtDateTo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateTo.Location = New System.Drawing.Point(4, 4)
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.ReadOnly = False
        Me.txtDateTo.Size = New System.Drawing.Size(140, 27)
        Me.txtDateTo.TabIndex = 3
        '
        'txtDateFrom
        '
        Me.txtDateFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDateFrom.BackColor = System.Drawing.SystemColors.Control
        PersianDate2.GeorgianValue = New Date(2006, 2, 17, 22, 23, 37, 359)
        Me.txtDateFrom.DateValue = PersianDate2
        Me.txtDateFrom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateFrom.Location = New System.Drawing.Point(201, 4)
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.ReadOnly = False
        Me.txtDateFrom.Size = New System.Drawing.Size(140, 27)
        Me.txtDateFrom.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(140, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 27)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تا تاريخ:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBox1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.Location = New System.Drawing.Point(3, 100)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.CheckBox1.Size = New System.Drawing.Size(571, 37)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "در محدوده تاريخ:"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(20, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(139, 32)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "ا&نصراف"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.SystemColors.Control
        Me.btnStart.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnStart.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnStart.Location = New System.Drawing.Point(340, 2)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(213, 32)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "F10 - تاييد (سروع توليد سند)"
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlKeys.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKeys.Controls.Add(Me.btnStart)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(2, 175)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(20, 2, 20, 2)
        Me.pnlKeys.Size = New System.Drawing.Size(577, 40)
        Me.pnlKeys.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.lblDocNum)
        Me.Panel1.Controls.Add(Me.NumDocNumber)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 141)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel1.Size = New System.Drawing.Size(577, 32)
        Me.Panel1.TabIndex = 25
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label26.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label26.Location = New System.Drawing.Point(319, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 29)
        Me.Label26.TabIndex = 28
        Me.Label26.Text = "بند"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblDocNum
        '
        Me.lblDocNum.BackColor = System.Drawing.Color.Transparent
        Me.lblDocNum.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDocNum.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDocNum.Location = New System.Drawing.Point(350, 2)
        Me.lblDocNum.Name = "lblDocNum"
        Me.lblDocNum.Size = New System.Drawing.Size(82, 28)
        Me.lblDocNum.TabIndex = 27
        Me.lblDocNum.Text = "0"
        Me.lblDocNum.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'NumDocNumber
        '
        Me.NumDocNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.NumDocNumber.Location = New System.Drawing.Point(432, 2)
        Me.NumDocNumber.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.NumDocNumber.Name = "NumDocNumber"
        Me.NumDocNumber.Size = New System.Drawing.Size(66, 27)
        Me.NumDocNumber.TabIndex = 26
        Me.NumDocNumber.TabStop = False
        Me.NumDocNumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label27.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label27.Location = New System.Drawing.Point(498, 2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(77, 29)
        Me.Label27.TabIndex = 25
        Me.Label27.Text = "&شماره سند:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POSDocPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(581, 217)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlKeys)
        Me.Controls.Add(Me.grpRegion)
        Me.Name = "POSDocPanel"
        Me.Padding = New System.Windows.Forms.Padding(2, 0, 2, 2)
        Me.Text = "توليد گروهي اسناد"
        Me.grpRegion.ResumeLayout(False)
        Me.grpRegion.PerformLayout()
        Me.pnlByDate.ResumeLayout(False)
        Me.pnlKeys.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumDocNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents rbByDate As System.Windows.Forms.RadioButton
    Public WithEvents rbByAll As System.Windows.Forms.RadioButton
    Friend WithEvents grpRegion As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Public WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents pnlByDate As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtDateTo As AccWin.AccTools.AccDateFull
    Public WithEvents txtDateFrom As AccWin.AccTools.AccDateFull
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblDocNum As System.Windows.Forms.Label
    Friend WithEvents NumDocNumber As DorraTia.azNumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
End Class
