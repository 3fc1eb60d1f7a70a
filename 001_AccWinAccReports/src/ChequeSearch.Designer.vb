Partial Class ChequeSearch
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
  Friend WithEvents cbNotCashed As System.Windows.Forms.CheckBox
  Friend WithEvents cbCashed As System.Windows.Forms.CheckBox
  Friend WithEvents cbByDate As System.Windows.Forms.CheckBox
  Friend WithEvents cbByNumber As System.Windows.Forms.CheckBox
  Friend WithEvents pnlByNumber As System.Windows.Forms.Panel
  Friend WithEvents txtNumTo As DorraTia.azNumericUpDown
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents txtNumFrom As DorraTia.azNumericUpDown
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents pnlByDate As System.Windows.Forms.Panel
  Friend WithEvents txtDateTo As AccWin.AccTools.AccDateFull
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents txtDateFrom As AccWin.AccTools.AccDateFull
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents cbByValue As System.Windows.Forms.CheckBox
  Friend WithEvents pnlByValue As System.Windows.Forms.Panel
  Friend WithEvents txtValueTo As DorraTia.AccCurrency
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents txtValueFrom As DorraTia.AccCurrency
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents cbSearchFromStart As System.Windows.Forms.CheckBox
  Friend WithEvents txtDescription As System.Windows.Forms.TextBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents pnlKeys As System.Windows.Forms.Panel
  Friend WithEvents btnClear As System.Windows.Forms.Button
  Friend WithEvents btnShow As System.Windows.Forms.Button
  Friend WithEvents btnCancel As System.Windows.Forms.Button
  Friend WithEvents cbReturn As System.Windows.Forms.CheckBox
  Friend WithEvents cmMain As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents miShow As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents miClear As System.Windows.Forms.ToolStripMenuItem
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
    Dim PersianDate2 As DorraTia.PersianDate = New DorraTia.PersianDate()
    Me.cbNotCashed = New System.Windows.Forms.CheckBox()
    Me.cbCashed = New System.Windows.Forms.CheckBox()
    Me.cbByDate = New System.Windows.Forms.CheckBox()
    Me.cbByNumber = New System.Windows.Forms.CheckBox()
    Me.pnlByNumber = New System.Windows.Forms.Panel()
    Me.txtNumTo = New DorraTia.azNumericUpDown()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.txtNumFrom = New DorraTia.azNumericUpDown()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.pnlByDate = New System.Windows.Forms.Panel()
    Me.txtDateTo = New AccWin.AccTools.AccDateFull()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.cbByValue = New System.Windows.Forms.CheckBox()
    Me.pnlByValue = New System.Windows.Forms.Panel()
    Me.txtValueTo = New DorraTia.AccCurrency()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.txtValueFrom = New DorraTia.AccCurrency()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.cbSearchFromStart = New System.Windows.Forms.CheckBox()
    Me.txtDescription = New System.Windows.Forms.TextBox()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.pnlKeys = New System.Windows.Forms.Panel()
    Me.btnClear = New System.Windows.Forms.Button()
    Me.btnShow = New System.Windows.Forms.Button()
    Me.btnCancel = New System.Windows.Forms.Button()
    Me.cbReturn = New System.Windows.Forms.CheckBox()
    Me.cmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.miShow = New System.Windows.Forms.ToolStripMenuItem()
    Me.miClear = New System.Windows.Forms.ToolStripMenuItem()
    Me.pnlByNumber.SuspendLayout()
    CType(Me.txtNumTo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtNumFrom, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlByDate.SuspendLayout()
    Me.pnlByValue.SuspendLayout()
    Me.pnlKeys.SuspendLayout()
    Me.cmMain.SuspendLayout()
    Me.SuspendLayout()
    '
    'cbNotCashed
    '
    Me.cbNotCashed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbNotCashed.AutoSize = True
    Me.cbNotCashed.Checked = True
    Me.cbNotCashed.CheckState = System.Windows.Forms.CheckState.Checked
    Me.cbNotCashed.Location = New System.Drawing.Point(338, 85)
    Me.cbNotCashed.Name = "cbNotCashed"
    Me.cbNotCashed.Size = New System.Drawing.Size(118, 23)
    Me.cbNotCashed.TabIndex = 0
    Me.cbNotCashed.Text = "وصول نش&ده"
    Me.cbNotCashed.UseVisualStyleBackColor = True
    '
    'cbCashed
    '
    Me.cbCashed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbCashed.AutoSize = True
    Me.cbCashed.Checked = True
    Me.cbCashed.CheckState = System.Windows.Forms.CheckState.Checked
    Me.cbCashed.Location = New System.Drawing.Point(202, 85)
    Me.cbCashed.Name = "cbCashed"
    Me.cbCashed.Size = New System.Drawing.Size(113, 23)
    Me.cbCashed.TabIndex = 1
    Me.cbCashed.Text = "و&صول شده"
    Me.cbCashed.UseVisualStyleBackColor = True
    '
    'cbByDate
    '
    Me.cbByDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbByDate.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cbByDate.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.cbByDate.Location = New System.Drawing.Point(353, 45)
    Me.cbByDate.Name = "cbByDate"
    Me.cbByDate.Size = New System.Drawing.Size(103, 24)
    Me.cbByDate.TabIndex = 14
    Me.cbByDate.Text = "ت&اريخ چـك:"
    '
    'cbByNumber
    '
    Me.cbByNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbByNumber.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cbByNumber.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.cbByNumber.Location = New System.Drawing.Point(353, 5)
    Me.cbByNumber.Name = "cbByNumber"
    Me.cbByNumber.Size = New System.Drawing.Size(103, 24)
    Me.cbByNumber.TabIndex = 12
    Me.cbByNumber.Text = "&شماره چـك:"
    '
    'pnlByNumber
    '
    Me.pnlByNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnlByNumber.Controls.Add(Me.txtNumTo)
    Me.pnlByNumber.Controls.Add(Me.Label3)
    Me.pnlByNumber.Controls.Add(Me.txtNumFrom)
    Me.pnlByNumber.Controls.Add(Me.Label4)
    Me.pnlByNumber.Enabled = False
    Me.pnlByNumber.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.pnlByNumber.Location = New System.Drawing.Point(38, 3)
    Me.pnlByNumber.Name = "pnlByNumber"
    Me.pnlByNumber.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.pnlByNumber.Size = New System.Drawing.Size(329, 28)
    Me.pnlByNumber.TabIndex = 13
    '
    'txtNumTo
    '
    Me.txtNumTo.Dock = System.Windows.Forms.DockStyle.Right
    Me.txtNumTo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.txtNumTo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.txtNumTo.Location = New System.Drawing.Point(13, 0)
    Me.txtNumTo.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
    Me.txtNumTo.Name = "txtNumTo"
    Me.txtNumTo.Size = New System.Drawing.Size(122, 27)
    Me.txtNumTo.TabIndex = 3
    '
    'Label3
    '
    Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
    Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Label3.Location = New System.Drawing.Point(135, 0)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(34, 28)
    Me.Label3.TabIndex = 2
    Me.Label3.Text = "تا:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtNumFrom
    '
    Me.txtNumFrom.Dock = System.Windows.Forms.DockStyle.Right
    Me.txtNumFrom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.txtNumFrom.ForeColor = System.Drawing.SystemColors.ControlText
    Me.txtNumFrom.Location = New System.Drawing.Point(169, 0)
    Me.txtNumFrom.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
    Me.txtNumFrom.Name = "txtNumFrom"
    Me.txtNumFrom.Size = New System.Drawing.Size(122, 27)
    Me.txtNumFrom.TabIndex = 1
    Me.txtNumFrom.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'Label4
    '
    Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
    Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Label4.Location = New System.Drawing.Point(291, 0)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(38, 28)
    Me.Label4.TabIndex = 0
    Me.Label4.Text = "از:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'pnlByDate
    '
    Me.pnlByDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnlByDate.Controls.Add(Me.txtDateTo)
    Me.pnlByDate.Controls.Add(Me.Label2)
    Me.pnlByDate.Controls.Add(Me.txtDateFrom)
    Me.pnlByDate.Controls.Add(Me.Label5)
    Me.pnlByDate.Enabled = False
    Me.pnlByDate.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.pnlByDate.Location = New System.Drawing.Point(0, 43)
    Me.pnlByDate.Name = "pnlByDate"
    Me.pnlByDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.pnlByDate.Size = New System.Drawing.Size(367, 28)
    Me.pnlByDate.TabIndex = 15
    '
    'txtDateTo
    '
    Me.txtDateTo.BackColor = System.Drawing.SystemColors.Control
    PersianDate1.GeorgianValue = New Date(2006, 2, 17, 22, 23, 41, 437)
    Me.txtDateTo.DateValue = PersianDate1
    Me.txtDateTo.Dock = System.Windows.Forms.DockStyle.Right
    Me.txtDateTo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.txtDateTo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.txtDateTo.Location = New System.Drawing.Point(12, 0)
    Me.txtDateTo.Name = "txtDateTo"
    Me.txtDateTo.ReadOnly = False
    Me.txtDateTo.Size = New System.Drawing.Size(146, 28)
    Me.txtDateTo.TabIndex = 3
    '
    'Label2
    '
    Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
    Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Label2.Location = New System.Drawing.Point(158, 0)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(34, 28)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "تا:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtDateFrom
    '
    Me.txtDateFrom.BackColor = System.Drawing.SystemColors.Control
    PersianDate2.GeorgianValue = New Date(2006, 2, 17, 22, 23, 41, 453)
    Me.txtDateFrom.DateValue = PersianDate2
    Me.txtDateFrom.Dock = System.Windows.Forms.DockStyle.Right
    Me.txtDateFrom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.txtDateFrom.ForeColor = System.Drawing.SystemColors.ControlText
    Me.txtDateFrom.Location = New System.Drawing.Point(192, 0)
    Me.txtDateFrom.Name = "txtDateFrom"
    Me.txtDateFrom.ReadOnly = False
    Me.txtDateFrom.Size = New System.Drawing.Size(137, 28)
    Me.txtDateFrom.TabIndex = 1
    '
    'Label5
    '
    Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
    Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Label5.Location = New System.Drawing.Point(329, 0)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(38, 28)
    Me.Label5.TabIndex = 0
    Me.Label5.Text = "از:"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'cbByValue
    '
    Me.cbByValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbByValue.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cbByValue.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.cbByValue.Location = New System.Drawing.Point(352, 167)
    Me.cbByValue.Name = "cbByValue"
    Me.cbByValue.Size = New System.Drawing.Size(103, 24)
    Me.cbByValue.TabIndex = 19
    Me.cbByValue.Text = "&مبلغ:"
    '
    'pnlByValue
    '
    Me.pnlByValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnlByValue.Controls.Add(Me.txtValueTo)
    Me.pnlByValue.Controls.Add(Me.Label7)
    Me.pnlByValue.Controls.Add(Me.txtValueFrom)
    Me.pnlByValue.Controls.Add(Me.Label8)
    Me.pnlByValue.Enabled = False
    Me.pnlByValue.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.pnlByValue.Location = New System.Drawing.Point(38, 165)
    Me.pnlByValue.Name = "pnlByValue"
    Me.pnlByValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.pnlByValue.Size = New System.Drawing.Size(329, 28)
    Me.pnlByValue.TabIndex = 20
    '
    'txtValueTo
    '
    Me.txtValueTo.BackColor = System.Drawing.SystemColors.Window
    Me.txtValueTo.Dock = System.Windows.Forms.DockStyle.Right
    Me.txtValueTo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.txtValueTo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.txtValueTo.Location = New System.Drawing.Point(13, 0)
    Me.txtValueTo.Name = "txtValueTo"
    Me.txtValueTo.Size = New System.Drawing.Size(122, 27)
    Me.txtValueTo.TabIndex = 1
    Me.txtValueTo.Text = "0"
    Me.txtValueTo.Value = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'Label7
    '
    Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
    Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Label7.Location = New System.Drawing.Point(135, 0)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(34, 28)
    Me.Label7.TabIndex = 2
    Me.Label7.Text = "تا:"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtValueFrom
    '
    Me.txtValueFrom.BackColor = System.Drawing.SystemColors.Window
    Me.txtValueFrom.Dock = System.Windows.Forms.DockStyle.Right
    Me.txtValueFrom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.txtValueFrom.ForeColor = System.Drawing.SystemColors.ControlText
    Me.txtValueFrom.Location = New System.Drawing.Point(169, 0)
    Me.txtValueFrom.Name = "txtValueFrom"
    Me.txtValueFrom.Size = New System.Drawing.Size(122, 27)
    Me.txtValueFrom.TabIndex = 3
    Me.txtValueFrom.Text = "0"
    Me.txtValueFrom.Value = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'Label8
    '
    Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
    Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Label8.Location = New System.Drawing.Point(291, 0)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(38, 28)
    Me.Label8.TabIndex = 0
    Me.Label8.Text = "از:"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'cbSearchFromStart
    '
    Me.cbSearchFromStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbSearchFromStart.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.cbSearchFromStart.Location = New System.Drawing.Point(43, 125)
    Me.cbSearchFromStart.Name = "cbSearchFromStart"
    Me.cbSearchFromStart.Size = New System.Drawing.Size(124, 24)
    Me.cbSearchFromStart.TabIndex = 18
    Me.cbSearchFromStart.Text = "جستجو از &اول"
    '
    'txtDescription
    '
    Me.txtDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtDescription.Location = New System.Drawing.Point(178, 124)
    Me.txtDescription.MaxLength = 100
    Me.txtDescription.Name = "txtDescription"
    Me.txtDescription.Size = New System.Drawing.Size(191, 27)
    Me.txtDescription.TabIndex = 17
    '
    'Label6
    '
    Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Label6.Location = New System.Drawing.Point(369, 124)
    Me.Label6.Name = "Label6"
    Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.Label6.Size = New System.Drawing.Size(87, 27)
    Me.Label6.TabIndex = 16
    Me.Label6.Text = "شرح &حاوي:"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'pnlKeys
    '
    Me.pnlKeys.BackColor = System.Drawing.SystemColors.ControlDark
    Me.pnlKeys.Controls.Add(Me.btnClear)
    Me.pnlKeys.Controls.Add(Me.btnShow)
    Me.pnlKeys.Controls.Add(Me.btnCancel)
    Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnlKeys.Location = New System.Drawing.Point(0, 201)
    Me.pnlKeys.Name = "pnlKeys"
    Me.pnlKeys.Size = New System.Drawing.Size(458, 36)
    Me.pnlKeys.TabIndex = 21
    '
    'btnClear
    '
    Me.btnClear.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.btnClear.BackColor = System.Drawing.SystemColors.Control
    Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnClear.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.btnClear.ForeColor = System.Drawing.SystemColors.ControlText
    Me.btnClear.Location = New System.Drawing.Point(167, 6)
    Me.btnClear.Name = "btnClear"
    Me.btnClear.Size = New System.Drawing.Size(130, 26)
    Me.btnClear.TabIndex = 1
    Me.btnClear.Text = "F1 - &خالي"
    Me.btnClear.UseVisualStyleBackColor = False
    '
    'btnShow
    '
    Me.btnShow.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.btnShow.BackColor = System.Drawing.SystemColors.Control
    Me.btnShow.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnShow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.btnShow.ForeColor = System.Drawing.SystemColors.ControlText
    Me.btnShow.Location = New System.Drawing.Point(305, 6)
    Me.btnShow.Name = "btnShow"
    Me.btnShow.Size = New System.Drawing.Size(130, 26)
    Me.btnShow.TabIndex = 0
    Me.btnShow.Text = "F2 - اعمال ج&ستجو"
    Me.btnShow.UseVisualStyleBackColor = False
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.btnCancel.Location = New System.Drawing.Point(29, 6)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(130, 26)
    Me.btnCancel.TabIndex = 2
    Me.btnCancel.Text = "ا&نصراف"
    Me.btnCancel.UseVisualStyleBackColor = False
    '
    'cbReturn
    '
    Me.cbReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbReturn.AutoSize = True
    Me.cbReturn.Checked = True
    Me.cbReturn.CheckState = System.Windows.Forms.CheckState.Checked
    Me.cbReturn.Location = New System.Drawing.Point(83, 85)
    Me.cbReturn.Name = "cbReturn"
    Me.cbReturn.Size = New System.Drawing.Size(80, 23)
    Me.cbReturn.TabIndex = 22
    Me.cbReturn.Text = "&عودتي"
    Me.cbReturn.UseVisualStyleBackColor = True
    '
    'cmMain
    '
    Me.cmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miShow, Me.miClear})
    Me.cmMain.Name = "cmMain"
    Me.cmMain.Size = New System.Drawing.Size(163, 48)
    '
    'miShow
    '
    Me.miShow.Name = "miShow"
    Me.miShow.ShortcutKeys = System.Windows.Forms.Keys.F2
    Me.miShow.Size = New System.Drawing.Size(162, 22)
    Me.miShow.Text = "اعمال جستجو"
    '
    'miClear
    '
    Me.miClear.Name = "miClear"
    Me.miClear.ShortcutKeys = System.Windows.Forms.Keys.F1
    Me.miClear.Size = New System.Drawing.Size(162, 22)
    Me.miClear.Text = "خالي كردن فرم"
    '
    'ChequeSearch
    '
    Me.ClientSize = New System.Drawing.Size(458, 237)
    Me.ContextMenuStrip = Me.cmMain
    Me.Controls.Add(Me.cbReturn)
    Me.Controls.Add(Me.pnlKeys)
    Me.Controls.Add(Me.cbByValue)
    Me.Controls.Add(Me.pnlByValue)
    Me.Controls.Add(Me.cbSearchFromStart)
    Me.Controls.Add(Me.txtDescription)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.cbByDate)
    Me.Controls.Add(Me.cbByNumber)
    Me.Controls.Add(Me.pnlByNumber)
    Me.Controls.Add(Me.pnlByDate)
    Me.Controls.Add(Me.cbCashed)
    Me.Controls.Add(Me.cbNotCashed)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "ChequeSearch"
    Me.Text = "جستجو در اسناد دريافتني / پرداختني"
    Me.pnlByNumber.ResumeLayout(False)
    CType(Me.txtNumTo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtNumFrom, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlByDate.ResumeLayout(False)
    Me.pnlByValue.ResumeLayout(False)
    Me.pnlByValue.PerformLayout()
    Me.pnlKeys.ResumeLayout(False)
    Me.cmMain.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
