<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class POSCashShow
    Inherits AccWin.AccTools.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtSearch = New DorraTia.SearchBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnShowDoc = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCounter = New System.Windows.Forms.Label()
        Me.lblPayPOS = New DorraTia.AccRialLabel()
        Me.lblRemainder = New DorraTia.AccRialLabel()
        Me.lblTotal = New DorraTia.AccRialLabel()
        Me.DsPOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsoPOS = New dsPOS()
        Me.grdMain = New AccWin.AccTools.azDataGridViw()
        Me.Selected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.UpdaterName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PerUpdateDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActionName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlDown.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.DsPOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsoPOS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlUp.Size = New System.Drawing.Size(696, 45)
        Me.pnlUp.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.PaleGreen
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblFrom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(690, 39)
        Me.Panel1.TabIndex = 1
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(7, 4)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(247, 27)
        Me.txtSearch.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(251, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(59, 27)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "جستجو:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFrom
        '
        Me.lblFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFrom.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFrom.ForeColor = System.Drawing.Color.Black
        Me.lblFrom.Location = New System.Drawing.Point(335, 4)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFrom.Size = New System.Drawing.Size(350, 27)
        Me.lblFrom.TabIndex = 19
        Me.lblFrom.Text = "محدوده"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDown
        '
        Me.pnlDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlDown.Controls.Add(Me.Panel2)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 244)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlDown.Size = New System.Drawing.Size(696, 81)
        Me.pnlDown.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.PaleGreen
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.btnEnd)
        Me.Panel2.Controls.Add(Me.btnPrint)
        Me.Panel2.Controls.Add(Me.btnSelect)
        Me.Panel2.Controls.Add(Me.btnShowDoc)
        Me.Panel2.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(690, 75)
        Me.Panel2.TabIndex = 19
        '
        'btnEnd
        '
        Me.btnEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEnd.Font = New System.Drawing.Font("B Titr", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(481, 31)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(59, 28)
        Me.btnEnd.TabIndex = 18
        Me.btnEnd.Text = "پايا&ن"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Font = New System.Drawing.Font("B Titr", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(481, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(59, 28)
        Me.btnPrint.TabIndex = 17
        Me.btnPrint.Text = "چ&اپ"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelect.Font = New System.Drawing.Font("B Titr", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSelect.Location = New System.Drawing.Point(546, 31)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(137, 28)
        Me.btnSelect.TabIndex = 12
        Me.btnSelect.Text = "Ins - انتخاب"
        '
        'btnShowDoc
        '
        Me.btnShowDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowDoc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShowDoc.Font = New System.Drawing.Font("B Titr", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShowDoc.Location = New System.Drawing.Point(546, 3)
        Me.btnShowDoc.Name = "btnShowDoc"
        Me.btnShowDoc.Size = New System.Drawing.Size(137, 28)
        Me.btnShowDoc.TabIndex = 13
        Me.btnShowDoc.Text = "Enter - سند"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCounter)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblPayPOS)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblRemainder)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblTotal)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1, 2)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(478, 68)
        Me.FlowLayoutPanel1.TabIndex = 19
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(346, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 27)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "رديف"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(242, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 27)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "فروش با كارت"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(123, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 27)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "مانده صندوق"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 27)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "جمع كل"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCounter
        '
        Me.lblCounter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCounter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCounter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCounter.ForeColor = System.Drawing.Color.Black
        Me.lblCounter.Location = New System.Drawing.Point(346, 29)
        Me.lblCounter.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.lblCounter.Name = "lblCounter"
        Me.lblCounter.Size = New System.Drawing.Size(130, 38)
        Me.lblCounter.TabIndex = 20
        Me.lblCounter.Text = "1234 از 345678"
        Me.lblCounter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPayPOS
        '
        Me.lblPayPOS.BackColor = System.Drawing.Color.PaleGreen
        Me.lblPayPOS.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblPayPOS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPayPOS.Location = New System.Drawing.Point(242, 29)
        Me.lblPayPOS.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.lblPayPOS.Name = "lblPayPOS"
        Me.lblPayPOS.ReadOnly = True
        Me.lblPayPOS.Size = New System.Drawing.Size(100, 38)
        Me.lblPayPOS.TabIndex = 16
        Me.lblPayPOS.Text = "0"
        Me.lblPayPOS.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblRemainder
        '
        Me.lblRemainder.BackColor = System.Drawing.Color.PaleGreen
        Me.lblRemainder.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblRemainder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRemainder.Location = New System.Drawing.Point(123, 29)
        Me.lblRemainder.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.lblRemainder.Name = "lblRemainder"
        Me.lblRemainder.ReadOnly = True
        Me.lblRemainder.Size = New System.Drawing.Size(115, 38)
        Me.lblRemainder.TabIndex = 17
        Me.lblRemainder.Text = "0"
        Me.lblRemainder.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.PaleGreen
        Me.lblTotal.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotal.Location = New System.Drawing.Point(4, 29)
        Me.lblTotal.Margin = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.ReadOnly = True
        Me.lblTotal.Size = New System.Drawing.Size(115, 38)
        Me.lblTotal.TabIndex = 18
        Me.lblTotal.Text = "0"
        Me.lblTotal.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DsPOSBindingSource
        '
        Me.DsPOSBindingSource.DataSource = Me.dsoPOS
        Me.DsPOSBindingSource.Position = 0
        '
        'dsoPOS
        '
        Me.dsoPOS.DataSetName = "dsPOS"
        Me.dsoPOS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AllowUserToOrderColumns = True
        Me.grdMain.AutoGenerateColumns = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMain.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grdMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdMain.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Selected, Me.UpdaterName, Me.PerUpdateDate, Me.ActionName, Me.ValueDataGridViewTextBoxColumn})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataMember = "POSCash"
        Me.grdMain.DataSource = Me.DsPOSBindingSource
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.HasIDField = True
        Me.grdMain.Location = New System.Drawing.Point(0, 45)
        Me.grdMain.MultiSelect = False
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = True
        Me.grdMain.RowHeadersVisible = False
        Me.grdMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMain.Size = New System.Drawing.Size(696, 199)
        Me.grdMain.TabIndex = 3
        '
        'Selected
        '
        Me.Selected.DataPropertyName = "Selected"
        Me.Selected.Frozen = True
        Me.Selected.HeaderText = ""
        Me.Selected.MinimumWidth = 35
        Me.Selected.Name = "Selected"
        Me.Selected.ReadOnly = True
        Me.Selected.Width = 35
        '
        'UpdaterName
        '
        Me.UpdaterName.DataPropertyName = "UpdaterName"
        Me.UpdaterName.HeaderText = "مسئول"
        Me.UpdaterName.Name = "UpdaterName"
        Me.UpdaterName.ReadOnly = True
        '
        'PerUpdateDate
        '
        Me.PerUpdateDate.DataPropertyName = "PerUpdateDate"
        Me.PerUpdateDate.HeaderText = "تاريخ"
        Me.PerUpdateDate.Name = "PerUpdateDate"
        Me.PerUpdateDate.ReadOnly = True
        '
        'ActionName
        '
        Me.ActionName.DataPropertyName = "ActionName"
        Me.ActionName.HeaderText = "عمليات"
        Me.ActionName.Name = "ActionName"
        Me.ActionName.ReadOnly = True
        '
        'ValueDataGridViewTextBoxColumn
        '
        Me.ValueDataGridViewTextBoxColumn.DataPropertyName = "Value"
        DataGridViewCellStyle1.Format = "#,#0.##;(#,#0.##)"
        Me.ValueDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.ValueDataGridViewTextBoxColumn.HeaderText = "مقدار"
        Me.ValueDataGridViewTextBoxColumn.Name = "ValueDataGridViewTextBoxColumn"
        Me.ValueDataGridViewTextBoxColumn.ReadOnly = True
        '
        'POSCashShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(696, 325)
        Me.Controls.Add(Me.grdMain)
        Me.Controls.Add(Me.pnlDown)
        Me.Controls.Add(Me.pnlUp)
        Me.Name = "POSCashShow"
        Me.Text = "گزارش تفصيلي صندوق"
        Me.pnlUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlDown.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.DsPOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsoPOS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlUp As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txtSearch As DorraTia.SearchBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lblFrom As Label
    Friend WithEvents pnlDown As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnEnd As Button
    Friend WithEvents btnPrint As Button
    Friend WithEvents btnSelect As Button
    Friend WithEvents btnShowDoc As Button
    Friend WithEvents grdMain As AccWin.AccTools.azDataGridViw
    Friend WithEvents DsPOSBindingSource As BindingSource
    Friend WithEvents dsoPOS As dsPOS
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblPayPOS As DorraTia.AccRialLabel
    Friend WithEvents lblRemainder As DorraTia.AccRialLabel
    Friend WithEvents lblTotal As DorraTia.AccRialLabel
    Friend WithEvents Label12 As Label
    Friend WithEvents lblCounter As Label
    Friend WithEvents Selected As DataGridViewCheckBoxColumn
    Friend WithEvents UpdaterName As DataGridViewTextBoxColumn
    Friend WithEvents PerUpdateDate As DataGridViewTextBoxColumn
    Friend WithEvents ActionName As DataGridViewTextBoxColumn
    Friend WithEvents ValueDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
End Class
