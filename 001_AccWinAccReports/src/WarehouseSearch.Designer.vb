<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarehouseSearch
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate
        Dim PersianDate2 As DorraTia.PersianDate = New DorraTia.PersianDate
        Me.txtNumTo = New DorraTia.azNumericUpDown
        Me.txtNumFrom = New DorraTia.azNumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDateTo = New AccWin.AccTools.AccDateFull
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.pnlKeys = New System.Windows.Forms.Panel
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnShow = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.cbSearchFromStart = New System.Windows.Forms.CheckBox
        Me.cbByNumber = New System.Windows.Forms.CheckBox
        Me.cbByDate = New System.Windows.Forms.CheckBox
        Me.txtRequestTo = New DorraTia.AccCurrency
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRequestFrom = New DorraTia.AccCurrency
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbByRequest = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmMain = New System.Windows.Forms.ContextMenu
        Me.miShow = New System.Windows.Forms.MenuItem
        Me.miClear = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        CType(Me.txtNumTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKeys.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtNumTo
        '
        Me.txtNumTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtNumTo.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtNumTo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtNumTo.Location = New System.Drawing.Point(104, 5)
        Me.txtNumTo.Name = "txtNumTo"
        Me.txtNumTo.Size = New System.Drawing.Size(140, 33)
        Me.txtNumTo.TabIndex = 3
        '
        'txtNumFrom
        '
        Me.txtNumFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtNumFrom.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtNumFrom.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtNumFrom.Location = New System.Drawing.Point(288, 5)
        Me.txtNumFrom.Name = "txtNumFrom"
        Me.txtNumFrom.Size = New System.Drawing.Size(140, 33)
        Me.txtNumFrom.TabIndex = 1
        Me.txtNumFrom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(244, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.Label3.Size = New System.Drawing.Size(44, 26)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "تا:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(428, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 30)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "از:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(430, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "از:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateTo
        '
        Me.txtDateTo.BackColor = System.Drawing.SystemColors.Control
        PersianDate1.GeorgianStr = "2006/02/17"
        PersianDate1.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateTo.DateValue = PersianDate1
        Me.txtDateTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateTo.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateTo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtDateTo.GeorgianStr = "2006/02/17"
        Me.txtDateTo.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateTo.IsShamsi = True
        Me.txtDateTo.Location = New System.Drawing.Point(106, 5)
        Me.txtDateTo.Mask = "00/00/00"
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.ReadOnly = False
        Me.txtDateTo.Size = New System.Drawing.Size(140, 30)
        Me.txtDateTo.TabIndex = 3
        '
        'txtDateFrom
        '
        Me.txtDateFrom.BackColor = System.Drawing.SystemColors.Control
        PersianDate2.GeorgianStr = "2006/02/17"
        PersianDate2.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateFrom.DateValue = PersianDate2
        Me.txtDateFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateFrom.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateFrom.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtDateFrom.GeorgianStr = "2006/02/17"
        Me.txtDateFrom.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateFrom.IsShamsi = True
        Me.txtDateFrom.Location = New System.Drawing.Point(290, 5)
        Me.txtDateFrom.Mask = "00/00/00"
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.ReadOnly = False
        Me.txtDateFrom.Size = New System.Drawing.Size(140, 30)
        Me.txtDateFrom.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(246, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.Label2.Size = New System.Drawing.Size(44, 26)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "تا:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescription
        '
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Location = New System.Drawing.Point(129, 5)
        Me.txtDescription.MaxLength = 100
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(326, 33)
        Me.txtDescription.TabIndex = 1
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlKeys.Controls.Add(Me.btnClear)
        Me.pnlKeys.Controls.Add(Me.btnShow)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(3, 181)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(30, 2, 30, 2)
        Me.pnlKeys.Size = New System.Drawing.Size(603, 39)
        Me.pnlKeys.TabIndex = 7
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnClear.Location = New System.Drawing.Point(293, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(140, 35)
        Me.btnClear.TabIndex = 1
        Me.btnClear.Text = "F1 - &خالی"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.SystemColors.Control
        Me.btnShow.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnShow.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnShow.Location = New System.Drawing.Point(433, 2)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(140, 35)
        Me.btnShow.TabIndex = 0
        Me.btnShow.Text = "F2 - اعمال ج&ستجو"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(30, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(140, 35)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "ا&نصراف"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'cbSearchFromStart
        '
        Me.cbSearchFromStart.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbSearchFromStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbSearchFromStart.Location = New System.Drawing.Point(5, 5)
        Me.cbSearchFromStart.Name = "cbSearchFromStart"
        Me.cbSearchFromStart.Size = New System.Drawing.Size(109, 30)
        Me.cbSearchFromStart.TabIndex = 2
        Me.cbSearchFromStart.Text = "جستجو از اول"
        '
        'cbByNumber
        '
        Me.cbByNumber.AutoSize = True
        Me.cbByNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbByNumber.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbByNumber.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbByNumber.Location = New System.Drawing.Point(455, 5)
        Me.cbByNumber.Name = "cbByNumber"
        Me.cbByNumber.Size = New System.Drawing.Size(143, 30)
        Me.cbByNumber.TabIndex = 8
        Me.cbByNumber.Text = "شماره حواله/رسید:"
        '
        'cbByDate
        '
        Me.cbByDate.AutoSize = True
        Me.cbByDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbByDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbByDate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbByDate.Location = New System.Drawing.Point(455, 5)
        Me.cbByDate.Name = "cbByDate"
        Me.cbByDate.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.cbByDate.Size = New System.Drawing.Size(143, 30)
        Me.cbByDate.TabIndex = 10
        Me.cbByDate.Text = "تاریخ حواله/رسید:"
        '
        'txtRequestTo
        '
        Me.txtRequestTo.AllowNegative = False
        Me.txtRequestTo.AllowThousands = True
        Me.txtRequestTo.BackColor = System.Drawing.SystemColors.Window
        Me.txtRequestTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtRequestTo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtRequestTo.Location = New System.Drawing.Point(107, 5)
        Me.txtRequestTo.Name = "txtRequestTo"
        Me.txtRequestTo.Size = New System.Drawing.Size(140, 33)
        Me.txtRequestTo.TabIndex = 1
        Me.txtRequestTo.Text = "0"
        Me.txtRequestTo.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Location = New System.Drawing.Point(247, 5)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.Label7.Size = New System.Drawing.Size(44, 26)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "تا:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRequestFrom
        '
        Me.txtRequestFrom.AllowNegative = False
        Me.txtRequestFrom.AllowThousands = True
        Me.txtRequestFrom.BackColor = System.Drawing.SystemColors.Window
        Me.txtRequestFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtRequestFrom.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtRequestFrom.Location = New System.Drawing.Point(291, 5)
        Me.txtRequestFrom.Name = "txtRequestFrom"
        Me.txtRequestFrom.Size = New System.Drawing.Size(140, 33)
        Me.txtRequestFrom.TabIndex = 3
        Me.txtRequestFrom.Text = "0"
        Me.txtRequestFrom.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Location = New System.Drawing.Point(431, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 26)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "از:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbByRequest
        '
        Me.cbByRequest.AutoSize = True
        Me.cbByRequest.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbByRequest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbByRequest.Location = New System.Drawing.Point(455, 5)
        Me.cbByRequest.Name = "cbByRequest"
        Me.cbByRequest.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.cbByRequest.Size = New System.Drawing.Size(143, 30)
        Me.cbByRequest.TabIndex = 3
        Me.cbByRequest.Text = "مقدار وارده/صادره:"
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Location = New System.Drawing.Point(455, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(143, 30)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "شرح/توضیحات حاوی:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmMain
        '
        Me.cmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miShow, Me.miClear})
        '
        'miShow
        '
        Me.miShow.Index = 0
        Me.miShow.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.miShow.Text = "اعمال جستجو       F2"
        '
        'miClear
        '
        Me.miClear.Index = 1
        Me.miClear.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.miClear.Text = "خالی كردن صفحه  F1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtNumTo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtNumFrom)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cbByNumber)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(603, 40)
        Me.Panel1.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtDateTo)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.txtDateFrom)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.cbByDate)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(603, 40)
        Me.Panel2.TabIndex = 13
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtRequestTo)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtRequestFrom)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.cbByRequest)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 90)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(603, 40)
        Me.Panel3.TabIndex = 14
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtDescription)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.cbSearchFromStart)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 130)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(603, 40)
        Me.Panel4.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(114, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 26)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = " "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 141)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(603, 40)
        Me.Panel5.TabIndex = 16
        '
        'WarehouseSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(609, 223)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.pnlKeys)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "WarehouseSearch"
        Me.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Text = "جستجو در گزارش"
        CType(Me.txtNumTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKeys.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDateTo As AccWin.AccTools.AccDateFull
    Friend WithEvents txtDateFrom As AccWin.AccTools.AccDateFull
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtRequestFrom As DorraTia.AccCurrency
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRequestTo As DorraTia.AccCurrency
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNumTo As DorraTia.azNumericUpDown
    Friend WithEvents txtNumFrom As DorraTia.azNumericUpDown
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents cbSearchFromStart As System.Windows.Forms.CheckBox
    Friend WithEvents cbByNumber As System.Windows.Forms.CheckBox
    Friend WithEvents cbByDate As System.Windows.Forms.CheckBox
    Friend WithEvents cbByRequest As System.Windows.Forms.CheckBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenu
    Friend WithEvents miShow As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents miClear As System.Windows.Forms.MenuItem
End Class
