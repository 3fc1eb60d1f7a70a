<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSReportPanel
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
        Me.grpRegion = New System.Windows.Forms.GroupBox()
        Me.rbByAll = New System.Windows.Forms.RadioButton()
        Me.rbByDocNo = New System.Windows.Forms.RadioButton()
        Me.rbByDate = New System.Windows.Forms.RadioButton()
        Me.pnlByDocNo = New System.Windows.Forms.Panel()
        Me.txtDocTo = New DorraTia.azNumericUpDown()
        Me.txtDocFrom = New DorraTia.azNumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlByDate = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDateTo = New AccWin.AccTools.AccDateFull()
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.acOrder = New AccWin.AccTools.AccAccountFull()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cbCashNames = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cbNewOnly = New System.Windows.Forms.CheckBox()
        Me.grpRegion.SuspendLayout()
        Me.pnlByDocNo.SuspendLayout()
        CType(Me.txtDocTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlByDate.SuspendLayout()
        Me.pnlKeys.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpRegion
        '
        Me.grpRegion.BackColor = System.Drawing.SystemColors.Control
        Me.grpRegion.Controls.Add(Me.rbByAll)
        Me.grpRegion.Controls.Add(Me.rbByDocNo)
        Me.grpRegion.Controls.Add(Me.rbByDate)
        Me.grpRegion.Controls.Add(Me.pnlByDocNo)
        Me.grpRegion.Controls.Add(Me.pnlByDate)
        Me.grpRegion.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpRegion.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.grpRegion.ForeColor = System.Drawing.Color.Black
        Me.grpRegion.Location = New System.Drawing.Point(2, 0)
        Me.grpRegion.Name = "grpRegion"
        Me.grpRegion.Size = New System.Drawing.Size(540, 134)
        Me.grpRegion.TabIndex = 9
        Me.grpRegion.TabStop = False
        Me.grpRegion.Text = "محدوده گزارش‌گيري"
        '
        'rbByAll
        '
        Me.rbByAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbByAll.Checked = True
        Me.rbByAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbByAll.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbByAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByAll.Location = New System.Drawing.Point(3, 26)
        Me.rbByAll.Name = "rbByAll"
        Me.rbByAll.Size = New System.Drawing.Size(528, 27)
        Me.rbByAll.TabIndex = 0
        Me.rbByAll.TabStop = True
        Me.rbByAll.Text = "ه&مه"
        '
        'rbByDocNo
        '
        Me.rbByDocNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbByDocNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbByDocNo.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbByDocNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByDocNo.Location = New System.Drawing.Point(413, 98)
        Me.rbByDocNo.Name = "rbByDocNo"
        Me.rbByDocNo.Size = New System.Drawing.Size(119, 27)
        Me.rbByDocNo.TabIndex = 2
        Me.rbByDocNo.Text = "بر اساس شماره:"
        '
        'rbByDate
        '
        Me.rbByDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbByDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbByDate.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbByDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByDate.Location = New System.Drawing.Point(413, 62)
        Me.rbByDate.Name = "rbByDate"
        Me.rbByDate.Size = New System.Drawing.Size(119, 27)
        Me.rbByDate.TabIndex = 1
        Me.rbByDate.Text = "بر اساس تاريخ:"
        '
        'pnlByDocNo
        '
        Me.pnlByDocNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlByDocNo.Controls.Add(Me.txtDocTo)
        Me.pnlByDocNo.Controls.Add(Me.txtDocFrom)
        Me.pnlByDocNo.Controls.Add(Me.Label3)
        Me.pnlByDocNo.Controls.Add(Me.Label4)
        Me.pnlByDocNo.Location = New System.Drawing.Point(6, 93)
        Me.pnlByDocNo.Name = "pnlByDocNo"
        Me.pnlByDocNo.Size = New System.Drawing.Size(420, 36)
        Me.pnlByDocNo.TabIndex = 4
        '
        'txtDocTo
        '
        Me.txtDocTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDocTo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDocTo.Location = New System.Drawing.Point(8, 6)
        Me.txtDocTo.Name = "txtDocTo"
        Me.txtDocTo.Size = New System.Drawing.Size(116, 27)
        Me.txtDocTo.TabIndex = 3
        '
        'txtDocFrom
        '
        Me.txtDocFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDocFrom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDocFrom.Location = New System.Drawing.Point(230, 6)
        Me.txtDocFrom.Name = "txtDocFrom"
        Me.txtDocFrom.Size = New System.Drawing.Size(115, 27)
        Me.txtDocFrom.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(123, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 27)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "تا سـند:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(343, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 27)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "از سـند:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlByDate
        '
        Me.pnlByDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlByDate.Controls.Add(Me.Label1)
        Me.pnlByDate.Controls.Add(Me.txtDateTo)
        Me.pnlByDate.Controls.Add(Me.txtDateFrom)
        Me.pnlByDate.Controls.Add(Me.Label2)
        Me.pnlByDate.Location = New System.Drawing.Point(6, 57)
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
        'acOrder
        '
        Me.acOrder.AccType = 4
        Me.acOrder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.acOrder.BackColor = System.Drawing.SystemColors.Control
        Me.acOrder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acOrder.CodeType = CType(0, AccWin.AccTools.AccTypes.CodeTypes)
        Me.acOrder.CommType = CType(0, AccWin.AccTools.AccTypes.CommitteeType1)
        Me.acOrder.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acOrder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.acOrder.Location = New System.Drawing.Point(13, 177)
        Me.acOrder.Name = "acOrder"
        Me.acOrder.ReadOnly = False
        Me.acOrder.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acOrder.RemaiderLabel = "مانده:"
        Me.acOrder.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acOrder.SelectedRow = Nothing
        Me.acOrder.SelectionLevel = 0
        Me.acOrder.SelectLeaf = False
        Me.acOrder.ShowList = True
        Me.acOrder.ShowRemainder = False
        Me.acOrder.Size = New System.Drawing.Size(445, 27)
        Me.acOrder.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(455, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 27)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "كالا:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlKeys.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnShow)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(2, 211)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Size = New System.Drawing.Size(540, 40)
        Me.pnlKeys.TabIndex = 12
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrint.Location = New System.Drawing.Point(313, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 32)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "F11 - چ&اپ"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnShow
        '
        Me.btnShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShow.BackColor = System.Drawing.SystemColors.Control
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnShow.Location = New System.Drawing.Point(421, 2)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(103, 32)
        Me.btnShow.TabIndex = 0
        Me.btnShow.Text = "F10 - ن&مايش"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(9, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 32)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "ا&نصراف"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'cbCashNames
        '
        Me.cbCashNames.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbCashNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCashNames.Enabled = False
        Me.cbCashNames.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbCashNames.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbCashNames.FormattingEnabled = True
        Me.cbCashNames.Items.AddRange(New Object() {"يك", "دو"})
        Me.cbCashNames.Location = New System.Drawing.Point(293, 140)
        Me.cbCashNames.Name = "cbCashNames"
        Me.cbCashNames.Size = New System.Drawing.Size(165, 31)
        Me.cbCashNames.TabIndex = 14
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(455, 140)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(84, 34)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "نام صندوق:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbNewOnly
        '
        Me.cbNewOnly.AutoSize = True
        Me.cbNewOnly.Checked = True
        Me.cbNewOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNewOnly.Location = New System.Drawing.Point(106, 145)
        Me.cbNewOnly.Name = "cbNewOnly"
        Me.cbNewOnly.Size = New System.Drawing.Size(185, 23)
        Me.cbNewOnly.TabIndex = 15
        Me.cbNewOnly.Text = "فقط فروش‌هاي جديد"
        Me.cbNewOnly.UseVisualStyleBackColor = True
        '
        'POSReportPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(544, 253)
        Me.Controls.Add(Me.cbNewOnly)
        Me.Controls.Add(Me.cbCashNames)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.pnlKeys)
        Me.Controls.Add(Me.acOrder)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.grpRegion)
        Me.MaximumSize = New System.Drawing.Size(552, 287)
        Me.MinimumSize = New System.Drawing.Size(552, 287)
        Me.Name = "POSReportPanel"
        Me.Padding = New System.Windows.Forms.Padding(2, 0, 2, 2)
        Me.Text = "گزارش تفصيلي فروش"
        Me.grpRegion.ResumeLayout(False)
        Me.pnlByDocNo.ResumeLayout(False)
        CType(Me.txtDocTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlByDate.ResumeLayout(False)
        Me.pnlKeys.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grpRegion As GroupBox
    Public WithEvents rbByAll As RadioButton
    Public WithEvents rbByDocNo As RadioButton
    Public WithEvents rbByDate As RadioButton
    Friend WithEvents pnlByDocNo As Panel
    Public WithEvents txtDocTo As DorraTia.azNumericUpDown
    Public WithEvents txtDocFrom As DorraTia.azNumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents pnlByDate As Panel
    Friend WithEvents Label1 As Label
    Public WithEvents txtDateTo As AccWin.AccTools.AccDateFull
    Public WithEvents txtDateFrom As AccWin.AccTools.AccDateFull
    Friend WithEvents Label2 As Label
    Friend WithEvents acOrder As AccWin.AccTools.AccAccountFull
    Friend WithEvents Label7 As Label
    Friend WithEvents pnlKeys As Panel
    Friend WithEvents btnPrint As Button
    Public WithEvents btnShow As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents cbCashNames As ComboBox
    Friend WithEvents Label29 As Label
    Friend WithEvents cbNewOnly As CheckBox
End Class
