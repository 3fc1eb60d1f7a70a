Imports ComponentFactory.Krypton.Toolkit
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuickListTextBoxWindow
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents pnlAccList As System.Windows.Forms.Panel

    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents grdMainNoAutoSize As azDataGridViw
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents cbSearchAnyWhere As System.Windows.Forms.CheckBox
    Friend WithEvents txtTitle As AccCodeText
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgcTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlAccList = New System.Windows.Forms.Panel()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.DsoQuickList = New AccWinData.dsQuickList()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbSearchAnyWhere = New System.Windows.Forms.CheckBox()
        Me.grdMainNoAutoSize = New AccWin.AccTools.azDataGridViw()
        Me.dgcTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtTitle = New AccWin.AccTools.AccCodeText()
        Me.pnlAccList.SuspendLayout()
        Me.pnlDown.SuspendLayout()
        CType(Me.DsoQuickList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUp.SuspendLayout()
        CType(Me.grdMainNoAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlAccList
        '
        Me.pnlAccList.BackColor = System.Drawing.Color.Lavender
        Me.pnlAccList.Controls.Add(Me.pnlDown)
        Me.pnlAccList.Controls.Add(Me.pnlUp)
        Me.pnlAccList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAccList.Location = New System.Drawing.Point(0, 0)
        Me.pnlAccList.Name = "pnlAccList"
        Me.pnlAccList.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlAccList.Size = New System.Drawing.Size(552, 289)
        Me.pnlAccList.TabIndex = 0
        '
        'pnlDown
        '
        Me.pnlDown.Controls.Add(Me.grdMainNoAutoSize)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDown.Location = New System.Drawing.Point(4, 4)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Size = New System.Drawing.Size(544, 254)
        Me.pnlDown.TabIndex = 0
        '
        'DsoQuickList
        '
        Me.DsoQuickList.DataSetName = "dsQuickList"
        Me.DsoQuickList.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlUp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlUp.Controls.Add(Me.btnCancel)
        Me.pnlUp.Controls.Add(Me.btnOk)
        Me.pnlUp.Controls.Add(Me.Label1)
        Me.pnlUp.Controls.Add(Me.cbSearchAnyWhere)
        Me.pnlUp.Controls.Add(Me.txtTitle)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlUp.Location = New System.Drawing.Point(4, 258)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Size = New System.Drawing.Size(544, 27)
        Me.pnlUp.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel.Location = New System.Drawing.Point(265, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(58, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "ا&نصراف"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOk
        '
        Me.btnOk.AutoSize = True
        Me.btnOk.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOk.Location = New System.Drawing.Point(323, 0)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(46, 23)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "&تاييد"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "قبلي Home | بعدي End"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cbSearchAnyWhere
        '
        Me.cbSearchAnyWhere.AutoSize = True
        Me.cbSearchAnyWhere.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbSearchAnyWhere.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cbSearchAnyWhere.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbSearchAnyWhere.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbSearchAnyWhere.Location = New System.Drawing.Point(369, 0)
        Me.cbSearchAnyWhere.Name = "cbSearchAnyWhere"
        Me.cbSearchAnyWhere.Size = New System.Drawing.Size(102, 23)
        Me.cbSearchAnyWhere.TabIndex = 1
        Me.cbSearchAnyWhere.Text = "ج&ستجوي آزاد"
        Me.cbSearchAnyWhere.UseVisualStyleBackColor = False
        '
        'grdMainNoAutoSize
        '
        Me.grdMainNoAutoSize.AllowUserToAddRows = False
        Me.grdMainNoAutoSize.AllowUserToDeleteRows = False
        Me.grdMainNoAutoSize.AutoGenerateColumns = False
        Me.grdMainNoAutoSize.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMainNoAutoSize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdMainNoAutoSize.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMainNoAutoSize.ColumnHeadersVisible = False
        Me.grdMainNoAutoSize.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcTitle})
        Me.grdMainNoAutoSize.CurrentRowIndex = -1
        Me.grdMainNoAutoSize.DataMember = "dtQuickList"
        Me.grdMainNoAutoSize.DataSource = Me.DsoQuickList
        Me.grdMainNoAutoSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMainNoAutoSize.EnableHeadersVisualStyles = False
        Me.grdMainNoAutoSize.HasIDField = False
        Me.grdMainNoAutoSize.Location = New System.Drawing.Point(0, 0)
        Me.grdMainNoAutoSize.MultiSelect = False
        Me.grdMainNoAutoSize.Name = "grdMainNoAutoSize"
        Me.grdMainNoAutoSize.ReadOnly = True
        Me.grdMainNoAutoSize.RowHeadersVisible = False
        Me.grdMainNoAutoSize.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMainNoAutoSize.ShowCellToolTips = False
        Me.grdMainNoAutoSize.Size = New System.Drawing.Size(544, 254)
        Me.grdMainNoAutoSize.TabIndex = 0
        '
        'dgcTitle
        '
        Me.dgcTitle.DataPropertyName = "Title"
        Me.dgcTitle.HeaderText = "آدرس"
        Me.dgcTitle.Name = "dgcTitle"
        Me.dgcTitle.ReadOnly = True
        Me.dgcTitle.Width = 10000
        '
        'txtTitle
        '
        Me.txtTitle.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtTitle.Location = New System.Drawing.Point(471, 0)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTitle.Size = New System.Drawing.Size(69, 23)
        Me.txtTitle.TabIndex = 0
        Me.txtTitle.Tag = ""
        Me.txtTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTitle.Visible = False
        '
        'QuickListTextBoxWindow
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 20)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(552, 289)
        Me.Controls.Add(Me.pnlAccList)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(550, 150)
        Me.Name = "QuickListTextBoxWindow"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "  انتخاب آدرس"
        Me.TopMost = True
        Me.pnlAccList.ResumeLayout(False)
        Me.pnlDown.ResumeLayout(False)
        CType(Me.DsoQuickList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUp.ResumeLayout(False)
        Me.pnlUp.PerformLayout()
        CType(Me.grdMainNoAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsoQuickList As AccWinData.dsQuickList
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class
