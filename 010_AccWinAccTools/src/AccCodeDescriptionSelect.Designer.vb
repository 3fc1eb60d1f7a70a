Partial Class AccCodeDescriptionSelect
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents grdMain As AccWin.AccTools.azDataGridViw
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents btnFix As System.Windows.Forms.Button
    Friend WithEvents cbSearchAnyWhere As System.Windows.Forms.CheckBox
    Friend WithEvents txtTitle As AccWin.AccTools.AccCodeText
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgcID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcSumDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdcSumCredit As System.Windows.Forms.DataGridViewTextBoxColumn

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AccCodeDescriptionSelect))
        Me.pnlAccList = New System.Windows.Forms.Panel()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.grdMain = New AccWin.AccTools.azDataGridViw()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnFix = New System.Windows.Forms.Button()
        Me.cbSearchAnyWhere = New System.Windows.Forms.CheckBox()
        Me.txtTitle = New AccWin.AccTools.AccCodeText()
        Me.CodeDescriptionDataTableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TitleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlAccList.SuspendLayout()
        Me.pnlDown.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUp.SuspendLayout()
        CType(Me.CodeDescriptionDataTableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlAccList.Size = New System.Drawing.Size(603, 476)
        Me.pnlAccList.TabIndex = 3
        '
        'pnlDown
        '
        Me.pnlDown.Controls.Add(Me.grdMain)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDown.Location = New System.Drawing.Point(4, 4)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Size = New System.Drawing.Size(595, 443)
        Me.pnlDown.TabIndex = 2
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AutoGenerateColumns = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMain.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodeDataGridViewTextBoxColumn, Me.TitleDataGridViewTextBoxColumn, Me.ValueDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataSource = Me.CodeDescriptionDataTableBindingSource
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.EnableHeadersVisualStyles = False
        Me.grdMain.Location = New System.Drawing.Point(0, 0)
        Me.grdMain.MultiSelect = False
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = True
        Me.grdMain.RowHeadersVisible = False
        Me.grdMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMain.ShowCellToolTips = False
        Me.grdMain.Size = New System.Drawing.Size(595, 443)
        Me.grdMain.TabIndex = 2
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlUp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlUp.Controls.Add(Me.Label1)
        Me.pnlUp.Controls.Add(Me.btnFix)
        Me.pnlUp.Controls.Add(Me.cbSearchAnyWhere)
        Me.pnlUp.Controls.Add(Me.txtTitle)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlUp.Location = New System.Drawing.Point(4, 447)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Size = New System.Drawing.Size(595, 25)
        Me.pnlUp.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 21)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = " قبلي Home - بعدي End "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFix
        '
        Me.btnFix.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFix.Image = CType(resources.GetObject("btnFix.Image"), System.Drawing.Image)
        Me.btnFix.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFix.Location = New System.Drawing.Point(390, -24)
        Me.btnFix.Name = "btnFix"
        Me.btnFix.Size = New System.Drawing.Size(31, 24)
        Me.btnFix.TabIndex = 4
        Me.btnFix.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.btnFix.Visible = False
        '
        'cbSearchAnyWhere
        '
        Me.cbSearchAnyWhere.Checked = True
        Me.cbSearchAnyWhere.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSearchAnyWhere.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbSearchAnyWhere.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cbSearchAnyWhere.ForeColor = System.Drawing.Color.White
        Me.cbSearchAnyWhere.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbSearchAnyWhere.Location = New System.Drawing.Point(480, 0)
        Me.cbSearchAnyWhere.Name = "cbSearchAnyWhere"
        Me.cbSearchAnyWhere.Size = New System.Drawing.Size(111, 21)
        Me.cbSearchAnyWhere.TabIndex = 3
        Me.cbSearchAnyWhere.Text = "ج&ستجوي آزاد"
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtTitle.Location = New System.Drawing.Point(422, -24)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTitle.Size = New System.Drawing.Size(173, 23)
        Me.txtTitle.TabIndex = 0
        Me.txtTitle.Tag = ""
        Me.txtTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTitle.Visible = False
        '
        'CodeDescriptionDataTableBindingSource
        '
        Me.CodeDescriptionDataTableBindingSource.DataSource = GetType(AccWinData.dsApplication.CodeDescriptionDataTable)
        '
        'CodeDataGridViewTextBoxColumn
        '
        Me.CodeDataGridViewTextBoxColumn.DataPropertyName = "Code"
        Me.CodeDataGridViewTextBoxColumn.HeaderText = "كـد"
        Me.CodeDataGridViewTextBoxColumn.Name = "CodeDataGridViewTextBoxColumn"
        Me.CodeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TitleDataGridViewTextBoxColumn
        '
        Me.TitleDataGridViewTextBoxColumn.DataPropertyName = "Title"
        Me.TitleDataGridViewTextBoxColumn.HeaderText = "نـام"
        Me.TitleDataGridViewTextBoxColumn.Name = "TitleDataGridViewTextBoxColumn"
        Me.TitleDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ValueDataGridViewTextBoxColumn
        '
        Me.ValueDataGridViewTextBoxColumn.DataPropertyName = "Value"
        Me.ValueDataGridViewTextBoxColumn.HeaderText = "مقدار"
        Me.ValueDataGridViewTextBoxColumn.Name = "ValueDataGridViewTextBoxColumn"
        Me.ValueDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "توضيحات"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AccCodeDescriptionSelect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(9, 20)
        Me.ClientSize = New System.Drawing.Size(603, 476)
        Me.Controls.Add(Me.pnlAccList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimizeBox = False
        Me.Name = "AccCodeDescriptionSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "انتخاب كالا"
        Me.TopMost = True
        Me.pnlAccList.ResumeLayout(False)
        Me.pnlDown.ResumeLayout(False)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUp.ResumeLayout(False)
        Me.pnlUp.PerformLayout()
        CType(Me.CodeDescriptionDataTableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CodeDescriptionDataTableBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TitleDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
