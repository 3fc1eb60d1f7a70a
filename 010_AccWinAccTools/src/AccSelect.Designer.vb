<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccSelect
    Inherits BaseForm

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DsAccounts1 = New AccWinData.dsAccounts()
        Me.dgcDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcSumDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gdcSumCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.btnSelect = New Telerik.WinControls.UI.RadButton()
        Me.cbFilterAsSearching = New Telerik.WinControls.UI.RadCheckBox()
        Me.Label1 = New Telerik.WinControls.UI.RadLabel()
        Me.cbSearchAnyWhere = New Telerik.WinControls.UI.RadCheckBox()
        Me.txtTitle = New AccCodeText()
        Me.grdMainNoAutoSize = New azDataGridViw()
        Me.dgcCode2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRemDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRemCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlTooltip = New System.Windows.Forms.Panel()
        Me.btnCloseTooltip = New Telerik.WinControls.UI.RadButton()
        Me.lblDetail = New Telerik.WinControls.UI.RadLabel()
        Me.lblControl = New Telerik.WinControls.UI.RadLabel()
        Me.lblTotal = New Telerik.WinControls.UI.RadLabel()
        CType(Me.DsAccounts1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUp.SuspendLayout()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbFilterAsSearching, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSearchAnyWhere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMainNoAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTooltip.SuspendLayout()
        CType(Me.btnCloseTooltip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DsAccounts1
        '
        Me.DsAccounts1.DataSetName = "dsAccounts"
        Me.DsAccounts1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsAccounts1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgcDebit
        '
        Me.dgcDebit.DataPropertyName = "Debit"
        DataGridViewCellStyle1.Format = "#,#;(#,#)"
        Me.dgcDebit.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgcDebit.HeaderText = "بدهكار"
        Me.dgcDebit.Name = "dgcDebit"
        Me.dgcDebit.ReadOnly = True
        Me.dgcDebit.Width = 150
        '
        'dgcCredit
        '
        Me.dgcCredit.DataPropertyName = "Credit"
        DataGridViewCellStyle2.Format = "#,#;(#,#)"
        Me.dgcCredit.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgcCredit.HeaderText = "بستانكار"
        Me.dgcCredit.Name = "dgcCredit"
        Me.dgcCredit.ReadOnly = True
        Me.dgcCredit.Width = 150
        '
        'dgcSumDebit
        '
        Me.dgcSumDebit.DataPropertyName = "SumDebit"
        DataGridViewCellStyle3.Format = "#,#;(#,#)"
        Me.dgcSumDebit.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcSumDebit.HeaderText = "بدهكار كل"
        Me.dgcSumDebit.Name = "dgcSumDebit"
        Me.dgcSumDebit.ReadOnly = True
        Me.dgcSumDebit.Width = 150
        '
        'gdcSumCredit
        '
        Me.gdcSumCredit.DataPropertyName = "SumCredit"
        DataGridViewCellStyle4.Format = "#,#;(#,#)"
        Me.gdcSumCredit.DefaultCellStyle = DataGridViewCellStyle4
        Me.gdcSumCredit.HeaderText = "بستانكار كل"
        Me.gdcSumCredit.Name = "gdcSumCredit"
        Me.gdcSumCredit.ReadOnly = True
        Me.gdcSumCredit.Width = 150
        '
        'pnlUp
        '
        Me.pnlUp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlUp.Controls.Add(Me.btnSelect)
        Me.pnlUp.Controls.Add(Me.cbFilterAsSearching)
        Me.pnlUp.Controls.Add(Me.Label1)
        Me.pnlUp.Controls.Add(Me.cbSearchAnyWhere)
        Me.pnlUp.Controls.Add(Me.txtTitle)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlUp.Location = New System.Drawing.Point(2, 328)
        Me.pnlUp.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlUp.Size = New System.Drawing.Size(580, 32)
        Me.pnlUp.TabIndex = 0
        '
        'btnSelect
        '
        Me.btnSelect.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.ForeColor = System.Drawing.Color.Black
        Me.btnSelect.Location = New System.Drawing.Point(33, 2)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(104, 24)
        Me.btnSelect.TabIndex = 0
        Me.btnSelect.Text = "انتخاب"
        '
        'cbFilterAsSearching
        '
        Me.cbFilterAsSearching.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFilterAsSearching.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbFilterAsSearching.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbFilterAsSearching.ForeColor = System.Drawing.Color.Black
        Me.cbFilterAsSearching.Location = New System.Drawing.Point(137, 2)
        Me.cbFilterAsSearching.Margin = New System.Windows.Forms.Padding(0)
        Me.cbFilterAsSearching.Name = "cbFilterAsSearching"
        Me.cbFilterAsSearching.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.cbFilterAsSearching.Size = New System.Drawing.Size(135, 29)
        Me.cbFilterAsSearching.TabIndex = 3
        Me.cbFilterAsSearching.Text = "ج&ستجوي محدود"
        Me.cbFilterAsSearching.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 22, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(168, 50)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = " قبلي Home | بعدي End "
        Me.Label1.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'cbSearchAnyWhere
        '
        Me.cbSearchAnyWhere.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSearchAnyWhere.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbSearchAnyWhere.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbSearchAnyWhere.ForeColor = System.Drawing.Color.Black
        Me.cbSearchAnyWhere.Location = New System.Drawing.Point(272, 2)
        Me.cbSearchAnyWhere.Name = "cbSearchAnyWhere"
        Me.cbSearchAnyWhere.Size = New System.Drawing.Size(102, 29)
        Me.cbSearchAnyWhere.TabIndex = 2
        Me.cbSearchAnyWhere.Text = "ج&ستجوي آزاد"
        Me.cbSearchAnyWhere.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'txtTitle
        '
        Me.txtTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTitle.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtTitle.Font = New System.Drawing.Font("B Nazanin", 12.0!)
        Me.txtTitle.Location = New System.Drawing.Point(374, 2)
        Me.txtTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTitle.Size = New System.Drawing.Size(200, 24)
        Me.txtTitle.TabIndex = 1
        Me.txtTitle.Tag = ""
        Me.txtTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTitle.Visible = False
        '
        'grdMainNoAutoSize
        '
        Me.grdMainNoAutoSize.AllowUserToAddRows = False
        Me.grdMainNoAutoSize.AllowUserToDeleteRows = False
        Me.grdMainNoAutoSize.AutoGenerateColumns = False
        Me.grdMainNoAutoSize.AutoSaveSelected = False
        Me.grdMainNoAutoSize.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMainNoAutoSize.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMainNoAutoSize.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdMainNoAutoSize.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMainNoAutoSize.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcCode2, Me.dgcCode, Me.dgcTitle, Me.dgcRemDebit, Me.dgcRemCredit, Me.dgcDebit, Me.dgcCredit})
        Me.grdMainNoAutoSize.CurrentRowIndex = -1
        Me.grdMainNoAutoSize.DataMember = "AccList"
        Me.grdMainNoAutoSize.DataSource = Me.DsAccounts1
        Me.grdMainNoAutoSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMainNoAutoSize.DoSaveSetting = True
        Me.grdMainNoAutoSize.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdMainNoAutoSize.EnabledExport = True
        Me.grdMainNoAutoSize.HasIDField = False
        Me.grdMainNoAutoSize.IDField = "ID"
        Me.grdMainNoAutoSize.Location = New System.Drawing.Point(2, 1)
        Me.grdMainNoAutoSize.Margin = New System.Windows.Forms.Padding(0)
        Me.grdMainNoAutoSize.MultiSelect = False
        Me.grdMainNoAutoSize.Name = "grdMainNoAutoSize"
        Me.grdMainNoAutoSize.ReadOnly = True
        Me.grdMainNoAutoSize.RowHeadersVisible = False
        Me.grdMainNoAutoSize.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMainNoAutoSize.ShowCellToolTips = False
        Me.grdMainNoAutoSize.Size = New System.Drawing.Size(580, 246)
        Me.grdMainNoAutoSize.TabIndex = 1
        Me.grdMainNoAutoSize.VirtualMode = True
        '
        'dgcCode2
        '
        Me.dgcCode2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgcCode2.DataPropertyName = "Code2"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgcCode2.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgcCode2.HeaderText = "باركد"
        Me.dgcCode2.Name = "dgcCode2"
        Me.dgcCode2.ReadOnly = True
        Me.dgcCode2.Width = 66
        '
        'dgcCode
        '
        Me.dgcCode.DataPropertyName = "Code"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcCode.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgcCode.HeaderText = "كـد حساب"
        Me.dgcCode.MinimumWidth = 150
        Me.dgcCode.Name = "dgcCode"
        Me.dgcCode.ReadOnly = True
        Me.dgcCode.Width = 250
        '
        'dgcTitle
        '
        Me.dgcTitle.DataPropertyName = "Title"
        Me.dgcTitle.HeaderText = "شـــرح حساب"
        Me.dgcTitle.Name = "dgcTitle"
        Me.dgcTitle.ReadOnly = True
        Me.dgcTitle.Width = 1000
        '
        'dgcRemDebit
        '
        Me.dgcRemDebit.DataPropertyName = "RemDebit"
        Me.dgcRemDebit.HeaderText = "مانده بدهکار"
        Me.dgcRemDebit.Name = "dgcRemDebit"
        Me.dgcRemDebit.ReadOnly = True
        '
        'dgcRemCredit
        '
        Me.dgcRemCredit.DataPropertyName = "RemCredit"
        Me.dgcRemCredit.HeaderText = "مانده بستانکار"
        Me.dgcRemCredit.Name = "dgcRemCredit"
        Me.dgcRemCredit.ReadOnly = True
        '
        'pnlTooltip
        '
        Me.pnlTooltip.BackColor = System.Drawing.SystemColors.Info
        Me.pnlTooltip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTooltip.Controls.Add(Me.btnCloseTooltip)
        Me.pnlTooltip.Controls.Add(Me.lblDetail)
        Me.pnlTooltip.Controls.Add(Me.lblControl)
        Me.pnlTooltip.Controls.Add(Me.lblTotal)
        Me.pnlTooltip.Cursor = System.Windows.Forms.Cursors.Help
        Me.pnlTooltip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTooltip.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlTooltip.ForeColor = System.Drawing.SystemColors.InfoText
        Me.pnlTooltip.Location = New System.Drawing.Point(2, 247)
        Me.pnlTooltip.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTooltip.Name = "pnlTooltip"
        Me.pnlTooltip.Size = New System.Drawing.Size(580, 81)
        Me.pnlTooltip.TabIndex = 3
        '
        'btnCloseTooltip
        '
        Me.btnCloseTooltip.AutoSize = True
        Me.btnCloseTooltip.Image = My.Resources.IC_Cancel
        Me.btnCloseTooltip.Location = New System.Drawing.Point(0, 0)
        Me.btnCloseTooltip.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCloseTooltip.Name = "btnCloseTooltip"
        Me.btnCloseTooltip.Size = New System.Drawing.Size(18, 18)
        Me.btnCloseTooltip.TabIndex = 3
        Me.btnCloseTooltip.TabStop = False
        '
        'lblDetail
        '
        Me.lblDetail.AutoSize = False
        Me.lblDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDetail.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDetail.Location = New System.Drawing.Point(0, 54)
        Me.lblDetail.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.lblDetail.Size = New System.Drawing.Size(578, 27)
        Me.lblDetail.TabIndex = 2
        '
        'lblControl
        '
        Me.lblControl.AutoSize = False
        Me.lblControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblControl.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblControl.Location = New System.Drawing.Point(0, 27)
        Me.lblControl.Margin = New System.Windows.Forms.Padding(0)
        Me.lblControl.Name = "lblControl"
        Me.lblControl.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblControl.Size = New System.Drawing.Size(578, 27)
        Me.lblControl.TabIndex = 1
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = False
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTotal.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(0, 0)
        Me.lblTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(578, 27)
        Me.lblTotal.TabIndex = 0
        '
        'AccSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnSelect
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.grdMainNoAutoSize)
        Me.Controls.Add(Me.pnlTooltip)
        Me.Controls.Add(Me.pnlUp)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(16, 7, 16, 7)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(32528, 14874)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "AccSelect"
        Me.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "انتخاب حساب"
        Me.TopMost = True
        Me.UseStandardNavigation = True
        CType(Me.DsAccounts1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUp.ResumeLayout(False)
        Me.pnlUp.PerformLayout()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbFilterAsSearching, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSearchAnyWhere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMainNoAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTooltip.ResumeLayout(False)
        Me.pnlTooltip.PerformLayout()
        CType(Me.btnCloseTooltip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DsAccounts1 As AccWinData.dsAccounts
    Friend WithEvents dgcID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcSumDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdcSumCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents cbFilterAsSearching As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents Label1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cbSearchAnyWhere As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtTitle As AccCodeText
    Friend WithEvents grdMainNoAutoSize As azDataGridViw
    Friend WithEvents pnlTooltip As System.Windows.Forms.Panel
    Friend WithEvents lblDetail As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblControl As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblTotal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnCloseTooltip As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSelect As Telerik.WinControls.UI.RadButton
    Friend WithEvents dgcCode2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcRemDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcRemCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcSumCredit As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
