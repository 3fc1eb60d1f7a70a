Partial Class POSForm
    Inherits AccWin.AccTools.BaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POSForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnReturn = New System.Windows.Forms.Button()
        Me.btnNewCustomer = New System.Windows.Forms.Button()
        Me.btnDeletePOS = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnUser = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnGoList = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.lblPayText = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblCount = New DorraTia.AccRialLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNextNum = New System.Windows.Forms.Button()
        Me.btnPrevNum = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.epMain = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblToman = New System.Windows.Forms.Label()
        Me.lblPayable = New DorraTia.AccRialLabel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblDateTime = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDayNumber = New DorraTia.AccNumber()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtNumber = New DorraTia.AccNumber()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCashName = New System.Windows.Forms.TextBox()
        Me.txtOrderCode = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.acPerson = New AccWin.AccTools.AccAccountFull()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.grdMainAutoResize = New AccWin.AccTools.azDataGridViw()
        Me.SelectedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OrderCodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderTitleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetPriceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPriceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsPOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsoPOS = New dsPOS()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cbShowReturned = New System.Windows.Forms.CheckBox()
        Me.txtNetPrice = New DorraTia.AccNumber()
        Me.cbUnit = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.acOrder = New AccWin.AccTools.AccAccountFull()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnShowPrev = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblPrevRial = New DorraTia.AccRialLabel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblPrevCount = New DorraTia.AccRialLabel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblPrevNum = New DorraTia.AccRialLabel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblReturn = New DorraTia.AccRialLabel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtPayed = New DorraTia.AccNumber()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtPOS = New DorraTia.AccNumber()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCash = New DorraTia.AccNumber()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDiscont = New DorraTia.AccNumber()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTotalSum = New DorraTia.AccRialLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGoList = New System.Windows.Forms.ToolStripMenuItem()
        Me.miNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDeletePOS = New System.Windows.Forms.ToolStripMenuItem()
        Me.miNewCustomer = New System.Windows.Forms.ToolStripMenuItem()
        Me.miReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miActivatePayed = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowPrev = New System.Windows.Forms.ToolStripMenuItem()
        Me.miEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderTotalIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderControlIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderDetailID1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderDetailID2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ForeColorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BackColorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlKeys.SuspendLayout()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.grdMainAutoResize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsoPOS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.cmMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlKeys.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKeys.Controls.Add(Me.btnReturn)
        Me.pnlKeys.Controls.Add(Me.btnNewCustomer)
        Me.pnlKeys.Controls.Add(Me.btnDeletePOS)
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnEnd)
        Me.pnlKeys.Controls.Add(Me.btnUser)
        Me.pnlKeys.Controls.Add(Me.btnSave)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(0, 530)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(2, 2, 10, 2)
        Me.pnlKeys.Size = New System.Drawing.Size(742, 36)
        Me.pnlKeys.TabIndex = 5
        '
        'btnReturn
        '
        Me.btnReturn.AutoSize = True
        Me.btnReturn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnReturn.BackColor = System.Drawing.Color.Transparent
        Me.btnReturn.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReturn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnReturn.Location = New System.Drawing.Point(164, 2)
        Me.btnReturn.Name = "btnReturn"
        Me.btnReturn.Size = New System.Drawing.Size(57, 28)
        Me.btnReturn.TabIndex = 4
        Me.btnReturn.Text = "&عودت"
        Me.btnReturn.UseVisualStyleBackColor = False
        '
        'btnNewCustomer
        '
        Me.btnNewCustomer.AutoSize = True
        Me.btnNewCustomer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnNewCustomer.BackColor = System.Drawing.Color.Transparent
        Me.btnNewCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNewCustomer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewCustomer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNewCustomer.Location = New System.Drawing.Point(221, 2)
        Me.btnNewCustomer.Name = "btnNewCustomer"
        Me.btnNewCustomer.Size = New System.Drawing.Size(125, 28)
        Me.btnNewCustomer.TabIndex = 3
        Me.btnNewCustomer.Text = "F8: مشتري جديد"
        Me.btnNewCustomer.UseVisualStyleBackColor = False
        '
        'btnDeletePOS
        '
        Me.btnDeletePOS.AutoSize = True
        Me.btnDeletePOS.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDeletePOS.BackColor = System.Drawing.Color.Transparent
        Me.btnDeletePOS.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDeletePOS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeletePOS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDeletePOS.Location = New System.Drawing.Point(346, 2)
        Me.btnDeletePOS.Name = "btnDeletePOS"
        Me.btnDeletePOS.Size = New System.Drawing.Size(118, 28)
        Me.btnDeletePOS.TabIndex = 2
        Me.btnDeletePOS.Text = "F6: &حذف فروش"
        Me.btnDeletePOS.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = True
        Me.btnPrint.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(464, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(110, 28)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "F4: چاپ موقت"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnEnd
        '
        Me.btnEnd.AutoSize = True
        Me.btnEnd.BackColor = System.Drawing.Color.Transparent
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEnd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(26, 2)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(78, 28)
        Me.btnEnd.TabIndex = 5
        Me.btnEnd.Text = "Esc: پايا&ن"
        Me.btnEnd.UseVisualStyleBackColor = False
        '
        'btnUser
        '
        Me.btnUser.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnUser.BackColor = System.Drawing.Color.Magenta
        Me.btnUser.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUser.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnUser.Location = New System.Drawing.Point(2, 2)
        Me.btnUser.Name = "btnUser"
        Me.btnUser.Size = New System.Drawing.Size(24, 28)
        Me.btnUser.TabIndex = 6
        Me.btnUser.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSave.Location = New System.Drawing.Point(574, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(154, 28)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "F2: اتمام فروش(&تاييد)"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtDescription.BackColor = System.Drawing.Color.White
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDescription.Location = New System.Drawing.Point(4, 142)
        Me.txtDescription.MaxLength = 2000
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(358, 62)
        Me.txtDescription.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(359, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 23)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "توضيحات:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNew.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNew.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNew.Location = New System.Drawing.Point(124, 244)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(118, 30)
        Me.btnNew.TabIndex = 17
        Me.btnNew.Text = "F3: ج&ديد"
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'btnGoList
        '
        Me.btnGoList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGoList.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnGoList.BackColor = System.Drawing.SystemColors.Control
        Me.btnGoList.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnGoList.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnGoList.Location = New System.Drawing.Point(4, 213)
        Me.btnGoList.Name = "btnGoList"
        Me.btnGoList.Size = New System.Drawing.Size(238, 30)
        Me.btnGoList.TabIndex = 16
        Me.btnGoList.Text = "F5: &ليست فعال شود"
        Me.btnGoList.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(4, 244)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(118, 30)
        Me.btnDelete.TabIndex = 18
        Me.btnDelete.Text = "F7: &حذف"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'lblPayText
        '
        Me.lblPayText.BackColor = System.Drawing.Color.MistyRose
        Me.lblPayText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPayText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPayText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPayText.Font = New System.Drawing.Font("B Titr", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblPayText.ForeColor = System.Drawing.Color.Black
        Me.lblPayText.Location = New System.Drawing.Point(3, 23)
        Me.lblPayText.Name = "lblPayText"
        Me.lblPayText.Size = New System.Drawing.Size(418, 44)
        Me.lblPayText.TabIndex = 3
        Me.lblPayText.Text = "---"
        Me.lblPayText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.Location = New System.Drawing.Point(387, 244)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 29)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "تعداد:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCount
        '
        Me.lblCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCount.BackColor = System.Drawing.Color.LightGreen
        Me.lblCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCount.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblCount.Location = New System.Drawing.Point(328, 244)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.ReadOnly = True
        Me.lblCount.Size = New System.Drawing.Size(60, 29)
        Me.lblCount.TabIndex = 14
        Me.lblCount.Text = "0"
        Me.lblCount.Value = New Decimal(0)
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'btnNextNum
        '
        Me.btnNextNum.AutoSize = True
        Me.btnNextNum.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnNextNum.BackColor = System.Drawing.SystemColors.Control
        Me.btnNextNum.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNextNum.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNextNum.Image = CType(resources.GetObject("btnNextNum.Image"), System.Drawing.Image)
        Me.btnNextNum.Location = New System.Drawing.Point(463, 3)
        Me.btnNextNum.Name = "btnNextNum"
        Me.btnNextNum.Size = New System.Drawing.Size(60, 31)
        Me.btnNextNum.TabIndex = 3
        Me.btnNextNum.Text = "بعدي"
        Me.btnNextNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNextNum.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnNextNum, "Ctrl+سمت چپ")
        Me.btnNextNum.UseVisualStyleBackColor = True
        '
        'btnPrevNum
        '
        Me.btnPrevNum.AutoSize = True
        Me.btnPrevNum.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPrevNum.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrevNum.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrevNum.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrevNum.Image = My.Resources.Resources.azRight
        Me.btnPrevNum.Location = New System.Drawing.Point(593, 3)
        Me.btnPrevNum.Name = "btnPrevNum"
        Me.btnPrevNum.Size = New System.Drawing.Size(60, 31)
        Me.btnPrevNum.TabIndex = 1
        Me.btnPrevNum.Text = "قبلي"
        Me.btnPrevNum.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnPrevNum, "Ctrl+كليد سمت راست")
        Me.btnPrevNum.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.AutoSize = True
        Me.btnAdd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(4, 43)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(81, 25)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "F9: ا&ضافه"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'epMain
        '
        Me.epMain.BlinkRate = 500
        Me.epMain.ContainerControl = Me
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblPayText)
        Me.GroupBox3.Controls.Add(Me.lblToman)
        Me.GroupBox3.Controls.Add(Me.lblPayable)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Location = New System.Drawing.Point(0, 355)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(742, 70)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "[قابل پرداخت اين مشتري]"
        '
        'lblToman
        '
        Me.lblToman.AutoSize = True
        Me.lblToman.BackColor = System.Drawing.Color.Transparent
        Me.lblToman.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblToman.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblToman.Location = New System.Drawing.Point(421, 23)
        Me.lblToman.Name = "lblToman"
        Me.lblToman.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.lblToman.Size = New System.Drawing.Size(45, 36)
        Me.lblToman.TabIndex = 2
        Me.lblToman.Text = "تومان"
        Me.lblToman.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPayable
        '
        Me.lblPayable.BackColor = System.Drawing.Color.MistyRose
        Me.lblPayable.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPayable.Font = New System.Drawing.Font("B Yekan", 17.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblPayable.ForeColor = System.Drawing.Color.Black
        Me.lblPayable.Location = New System.Drawing.Point(466, 23)
        Me.lblPayable.Name = "lblPayable"
        Me.lblPayable.ReadOnly = True
        Me.lblPayable.Size = New System.Drawing.Size(153, 43)
        Me.lblPayable.TabIndex = 1
        Me.lblPayable.Text = "0"
        Me.lblPayable.Value = New Decimal(0)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label25.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label25.Location = New System.Drawing.Point(619, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.Label25.Size = New System.Drawing.Size(120, 36)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "مبلغ قابل پرداخت:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblDateTime)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtDayNumber)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.btnNextNum)
        Me.Panel1.Controls.Add(Me.txtNumber)
        Me.Panel1.Controls.Add(Me.btnPrevNum)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtCashName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel1.Size = New System.Drawing.Size(742, 37)
        Me.Panel1.TabIndex = 6
        '
        'lblDateTime
        '
        Me.lblDateTime.AutoSize = True
        Me.lblDateTime.BackColor = System.Drawing.Color.Transparent
        Me.lblDateTime.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDateTime.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDateTime.Location = New System.Drawing.Point(153, 3)
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.Size = New System.Drawing.Size(115, 29)
        Me.lblDateTime.TabIndex = 10
        Me.lblDateTime.Text = "88/2/20 12:30"
        Me.lblDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label11.Location = New System.Drawing.Point(268, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 29)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "ساعت:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDayNumber
        '
        Me.txtDayNumber.AllowNegative = False
        Me.txtDayNumber.AllowThousands = True
        Me.txtDayNumber.BackColor = System.Drawing.Color.White
        Me.txtDayNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDayNumber.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txtDayNumber.Location = New System.Drawing.Point(319, 3)
        Me.txtDayNumber.MaxLength = 5
        Me.txtDayNumber.Name = "txtDayNumber"
        Me.txtDayNumber.ReadOnly = True
        Me.txtDayNumber.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDayNumber.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDayNumber.Size = New System.Drawing.Size(67, 32)
        Me.txtDayNumber.TabIndex = 5
        Me.txtDayNumber.Text = "0"
        Me.txtDayNumber.Value = New Decimal(0)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label22.Location = New System.Drawing.Point(386, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 29)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "سريال روز:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNumber
        '
        Me.txtNumber.AllowNegative = False
        Me.txtNumber.AllowThousands = False
        Me.txtNumber.BackColor = System.Drawing.Color.White
        Me.txtNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtNumber.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txtNumber.Location = New System.Drawing.Point(523, 3)
        Me.txtNumber.MaxLength = 5
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNumber.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNumber.Size = New System.Drawing.Size(70, 32)
        Me.txtNumber.TabIndex = 2
        Me.txtNumber.Text = "0"
        Me.txtNumber.Value = New Decimal(0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(50, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 29)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "صندوق:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.Location = New System.Drawing.Point(653, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 31)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "سريال كل:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCashName
        '
        Me.txtCashName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CashName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtCashName.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCashName.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtCashName.Location = New System.Drawing.Point(3, 3)
        Me.txtCashName.Name = "txtCashName"
        Me.txtCashName.ReadOnly = True
        Me.txtCashName.Size = New System.Drawing.Size(47, 30)
        Me.txtCashName.TabIndex = 9
        Me.txtCashName.Text = My.MySettings.Default.CashName
        Me.txtCashName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOrderCode
        '
        Me.txtOrderCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOrderCode.Location = New System.Drawing.Point(91, 43)
        Me.txtOrderCode.Name = "txtOrderCode"
        Me.txtOrderCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOrderCode.Size = New System.Drawing.Size(271, 27)
        Me.txtOrderCode.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.Location = New System.Drawing.Point(359, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 29)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "كا&لاي جديد:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'acPerson
        '
        Me.acPerson.AccType = 23
        Me.acPerson.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.acPerson.BackColor = System.Drawing.SystemColors.Control
        Me.acPerson.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acPerson.CodeType = AccWin.AccTools.AccTypes.CodeTypes.IDAccount
        Me.acPerson.CommType = AccWin.AccTools.AccTypes.CommitteeType1.PayableAccount
        Me.acPerson.Location = New System.Drawing.Point(4, 10)
        Me.acPerson.Name = "acPerson"
        Me.acPerson.ReadOnly = False
        Me.acPerson.Remaider = New Decimal(0)
        Me.acPerson.RemaiderLabel = "مانده:"
        Me.acPerson.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acPerson.SelectedRow = Nothing
        Me.acPerson.SelectionLevel = 0
        Me.acPerson.SelectLeaf = True
        Me.acPerson.ShowList = True
        Me.acPerson.ShowRemainder = False
        Me.acPerson.Size = New System.Drawing.Size(371, 27)
        Me.acPerson.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(377, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 29)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "&خريدار:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.grdMainAutoResize)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(742, 286)
        Me.Panel2.TabIndex = 0
        '
        'grdMainAutoResize
        '
        Me.grdMainAutoResize.AllowUserToAddRows = False
        Me.grdMainAutoResize.AllowUserToDeleteRows = False
        Me.grdMainAutoResize.AutoGenerateColumns = False
        Me.grdMainAutoResize.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMainAutoResize.BackgroundColor = System.Drawing.Color.DarkSeaGreen
        Me.grdMainAutoResize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdMainAutoResize.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdMainAutoResize.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMainAutoResize.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectedDataGridViewCheckBoxColumn, Me.OrderCodeDataGridViewTextBoxColumn, Me.OrderTitleDataGridViewTextBoxColumn, Me.NetPriceDataGridViewTextBoxColumn, Me.RequestDataGridViewTextBoxColumn, Me.TotalPriceDataGridViewTextBoxColumn, Me.UnitNameDataGridViewTextBoxColumn})
        Me.grdMainAutoResize.CurrentRowIndex = -1
        Me.grdMainAutoResize.DataMember = "ViwPOSDetail"
        Me.grdMainAutoResize.DataSource = Me.DsPOSBindingSource
        Me.grdMainAutoResize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMainAutoResize.EnabledExport = True
        Me.grdMainAutoResize.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.grdMainAutoResize.HasIDField = True
        Me.grdMainAutoResize.Location = New System.Drawing.Point(442, 2)
        Me.grdMainAutoResize.MultiSelect = False
        Me.grdMainAutoResize.Name = "grdMainAutoResize"
        Me.grdMainAutoResize.ReadOnly = True
        Me.grdMainAutoResize.RowHeadersVisible = False
        Me.grdMainAutoResize.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMainAutoResize.ShowCellToolTips = False
        Me.grdMainAutoResize.Size = New System.Drawing.Size(294, 278)
        Me.grdMainAutoResize.TabIndex = 1
        '
        'SelectedDataGridViewCheckBoxColumn
        '
        Me.SelectedDataGridViewCheckBoxColumn.DataPropertyName = "Selected"
        Me.SelectedDataGridViewCheckBoxColumn.HeaderText = ""
        Me.SelectedDataGridViewCheckBoxColumn.Name = "SelectedDataGridViewCheckBoxColumn"
        Me.SelectedDataGridViewCheckBoxColumn.ReadOnly = True
        Me.SelectedDataGridViewCheckBoxColumn.Width = 35
        '
        'OrderCodeDataGridViewTextBoxColumn
        '
        Me.OrderCodeDataGridViewTextBoxColumn.DataPropertyName = "OrderCode"
        Me.OrderCodeDataGridViewTextBoxColumn.HeaderText = "كد كالا"
        Me.OrderCodeDataGridViewTextBoxColumn.Name = "OrderCodeDataGridViewTextBoxColumn"
        Me.OrderCodeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OrderTitleDataGridViewTextBoxColumn
        '
        Me.OrderTitleDataGridViewTextBoxColumn.DataPropertyName = "OrderTitle"
        Me.OrderTitleDataGridViewTextBoxColumn.HeaderText = "نام كالا"
        Me.OrderTitleDataGridViewTextBoxColumn.Name = "OrderTitleDataGridViewTextBoxColumn"
        Me.OrderTitleDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NetPriceDataGridViewTextBoxColumn
        '
        Me.NetPriceDataGridViewTextBoxColumn.DataPropertyName = "NetPrice"
        DataGridViewCellStyle1.Format = "#,#0.##;(#,#0.##)"
        Me.NetPriceDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.NetPriceDataGridViewTextBoxColumn.HeaderText = "في"
        Me.NetPriceDataGridViewTextBoxColumn.Name = "NetPriceDataGridViewTextBoxColumn"
        Me.NetPriceDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RequestDataGridViewTextBoxColumn
        '
        Me.RequestDataGridViewTextBoxColumn.DataPropertyName = "Request"
        DataGridViewCellStyle2.Format = "#,#0.###;(#,#0.###);0"
        Me.RequestDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.RequestDataGridViewTextBoxColumn.HeaderText = "مقدار"
        Me.RequestDataGridViewTextBoxColumn.Name = "RequestDataGridViewTextBoxColumn"
        Me.RequestDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TotalPriceDataGridViewTextBoxColumn
        '
        Me.TotalPriceDataGridViewTextBoxColumn.DataPropertyName = "TotalPrice"
        DataGridViewCellStyle3.Format = "#,#0.##;(#,#0.##)"
        Me.TotalPriceDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.TotalPriceDataGridViewTextBoxColumn.HeaderText = "قيمت كل"
        Me.TotalPriceDataGridViewTextBoxColumn.Name = "TotalPriceDataGridViewTextBoxColumn"
        Me.TotalPriceDataGridViewTextBoxColumn.ReadOnly = True
        '
        'UnitNameDataGridViewTextBoxColumn
        '
        Me.UnitNameDataGridViewTextBoxColumn.DataPropertyName = "UnitName"
        Me.UnitNameDataGridViewTextBoxColumn.HeaderText = "واحد"
        Me.UnitNameDataGridViewTextBoxColumn.Name = "UnitNameDataGridViewTextBoxColumn"
        Me.UnitNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DsPOSBindingSource
        '
        Me.DsPOSBindingSource.DataSource = Me.dsoPOS
        Me.DsPOSBindingSource.Position = 0
        '
        'dsoPOS
        '
        Me.dsoPOS.DataSetName = "dsoPOS"
        Me.dsoPOS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cbShowReturned)
        Me.Panel3.Controls.Add(Me.txtNetPrice)
        Me.Panel3.Controls.Add(Me.lblCount)
        Me.Panel3.Controls.Add(Me.cbUnit)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.txtDescription)
        Me.Panel3.Controls.Add(Me.acOrder)
        Me.Panel3.Controls.Add(Me.btnAdd)
        Me.Panel3.Controls.Add(Me.btnDelete)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.btnGoList)
        Me.Panel3.Controls.Add(Me.txtOrderCode)
        Me.Panel3.Controls.Add(Me.btnNew)
        Me.Panel3.Controls.Add(Me.acPerson)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(2, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(440, 278)
        Me.Panel3.TabIndex = 0
        '
        'cbShowReturned
        '
        Me.cbShowReturned.AutoSize = True
        Me.cbShowReturned.Location = New System.Drawing.Point(250, 217)
        Me.cbShowReturned.Name = "cbShowReturned"
        Me.cbShowReturned.Size = New System.Drawing.Size(184, 23)
        Me.cbShowReturned.TabIndex = 19
        Me.cbShowReturned.Text = "نمايش عودت شده" & ChrW(&H200C) & "ها"
        Me.cbShowReturned.UseVisualStyleBackColor = True
        '
        'txtNetPrice
        '
        Me.txtNetPrice.AllowNegative = False
        Me.txtNetPrice.AllowThousands = True
        Me.txtNetPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNetPrice.Location = New System.Drawing.Point(288, 109)
        Me.txtNetPrice.Name = "txtNetPrice"
        Me.txtNetPrice.Size = New System.Drawing.Size(74, 27)
        Me.txtNetPrice.TabIndex = 6
        Me.txtNetPrice.Text = "0"
        Me.txtNetPrice.Value = New Decimal(0)
        '
        'cbUnit
        '
        Me.cbUnit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbUnit.BackColor = System.Drawing.SystemColors.Window
        Me.cbUnit.DisplayMember = "Title"
        Me.cbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnit.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbUnit.Location = New System.Drawing.Point(4, 109)
        Me.cbUnit.Name = "cbUnit"
        Me.cbUnit.Size = New System.Drawing.Size(223, 27)
        Me.cbUnit.TabIndex = 8
        Me.cbUnit.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(359, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 29)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "في:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label27.Location = New System.Drawing.Point(298, 244)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 29)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "قلم"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'acOrder
        '
        Me.acOrder.AccType = 4
        Me.acOrder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.acOrder.BackColor = System.Drawing.SystemColors.Control
        Me.acOrder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acOrder.CodeType = AccWin.AccTools.AccTypes.CodeTypes.IDAccount
        Me.acOrder.CommType = AccWin.AccTools.AccTypes.CommitteeType1.PayableAccount
        Me.acOrder.Location = New System.Drawing.Point(4, 76)
        Me.acOrder.Name = "acOrder"
        Me.acOrder.ReadOnly = False
        Me.acOrder.Remaider = New Decimal(0)
        Me.acOrder.RemaiderLabel = "مانده:"
        Me.acOrder.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acOrder.SelectedRow = Nothing
        Me.acOrder.SelectionLevel = 0
        Me.acOrder.SelectLeaf = True
        Me.acOrder.ShowList = True
        Me.acOrder.ShowRemainder = False
        Me.acOrder.Size = New System.Drawing.Size(358, 27)
        Me.acOrder.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.Location = New System.Drawing.Point(359, 76)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(85, 29)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "كالاي ج&ديد:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.Location = New System.Drawing.Point(226, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 29)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "واحد:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GroupBox2.Controls.Add(Me.btnShowPrev)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.lblPrevRial)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.lblPrevCount)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.lblPrevNum)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 471)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(742, 59)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "[مشتري قبلي]"
        '
        'btnShowPrev
        '
        Me.btnShowPrev.AutoSize = True
        Me.btnShowPrev.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnShowPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnShowPrev.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowPrev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShowPrev.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShowPrev.Location = New System.Drawing.Point(72, 23)
        Me.btnShowPrev.Name = "btnShowPrev"
        Me.btnShowPrev.Size = New System.Drawing.Size(181, 33)
        Me.btnShowPrev.TabIndex = 8
        Me.btnShowPrev.Text = "F12: نمايش مشتري قبلي"
        Me.btnShowPrev.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label19.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label19.Location = New System.Drawing.Point(253, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 29)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "ريال"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPrevRial
        '
        Me.lblPrevRial.BackColor = System.Drawing.Color.White
        Me.lblPrevRial.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPrevRial.ForeColor = System.Drawing.Color.Black
        Me.lblPrevRial.Location = New System.Drawing.Point(292, 23)
        Me.lblPrevRial.Name = "lblPrevRial"
        Me.lblPrevRial.ReadOnly = True
        Me.lblPrevRial.Size = New System.Drawing.Size(111, 27)
        Me.lblPrevRial.TabIndex = 6
        Me.lblPrevRial.Text = "0"
        Me.lblPrevRial.Value = New Decimal(0)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label20.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label20.Location = New System.Drawing.Point(403, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 29)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "به مبلغ:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label21.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label21.Location = New System.Drawing.Point(460, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 29)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "قلم"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPrevCount
        '
        Me.lblPrevCount.BackColor = System.Drawing.Color.White
        Me.lblPrevCount.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPrevCount.ForeColor = System.Drawing.Color.Black
        Me.lblPrevCount.Location = New System.Drawing.Point(490, 23)
        Me.lblPrevCount.MaxLength = 10
        Me.lblPrevCount.Name = "lblPrevCount"
        Me.lblPrevCount.ReadOnly = True
        Me.lblPrevCount.Size = New System.Drawing.Size(42, 27)
        Me.lblPrevCount.TabIndex = 3
        Me.lblPrevCount.Text = "0"
        Me.lblPrevCount.Value = New Decimal(0)
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label24.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label24.Location = New System.Drawing.Point(532, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 29)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "تعداد:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPrevNum
        '
        Me.lblPrevNum.BackColor = System.Drawing.Color.White
        Me.lblPrevNum.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPrevNum.ForeColor = System.Drawing.Color.Black
        Me.lblPrevNum.Location = New System.Drawing.Point(581, 23)
        Me.lblPrevNum.Name = "lblPrevNum"
        Me.lblPrevNum.ReadOnly = True
        Me.lblPrevNum.Size = New System.Drawing.Size(67, 27)
        Me.lblPrevNum.TabIndex = 1
        Me.lblPrevNum.Text = "0"
        Me.lblPrevNum.Value = New Decimal(0)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label26.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label26.Location = New System.Drawing.Point(648, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(91, 29)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "شماره فاكتور:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.GreenYellow
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 425)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(742, 46)
        Me.Panel4.TabIndex = 3
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.lblReturn)
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.txtPayed)
        Me.Panel6.Controls.Add(Me.Label32)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(5, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(732, 36)
        Me.Panel6.TabIndex = 0
        '
        'lblReturn
        '
        Me.lblReturn.BackColor = System.Drawing.Color.Maroon
        Me.lblReturn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblReturn.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblReturn.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturn.ForeColor = System.Drawing.Color.Yellow
        Me.lblReturn.Location = New System.Drawing.Point(5, 0)
        Me.lblReturn.MaxLength = 10
        Me.lblReturn.Name = "lblReturn"
        Me.lblReturn.ReadOnly = True
        Me.lblReturn.Size = New System.Drawing.Size(180, 33)
        Me.lblReturn.TabIndex = 3
        Me.lblReturn.Text = "0"
        Me.lblReturn.Value = New Decimal(0)
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label30.Font = New System.Drawing.Font("B Titr", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label30.Location = New System.Drawing.Point(185, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(160, 30)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "مانده عـودت به مشتري:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayed
        '
        Me.txtPayed.AllowNegative = False
        Me.txtPayed.AllowThousands = True
        Me.txtPayed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayed.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtPayed.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtPayed.Location = New System.Drawing.Point(345, 0)
        Me.txtPayed.Name = "txtPayed"
        Me.txtPayed.Size = New System.Drawing.Size(185, 36)
        Me.txtPayed.TabIndex = 1
        Me.txtPayed.Text = "0"
        Me.txtPayed.Value = New Decimal(0)
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label32.Font = New System.Drawing.Font("B Titr", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label32.Location = New System.Drawing.Point(530, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(146, 30)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "پرداخت نقدي مشتري:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(676, 0)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(0, 5, 0, 3)
        Me.Label18.Size = New System.Drawing.Size(52, 31)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "F11:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtPOS)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.txtCash)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.txtDiscont)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.lblTotalSum)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 323)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel5.Size = New System.Drawing.Size(742, 32)
        Me.Panel5.TabIndex = 1
        '
        'txtPOS
        '
        Me.txtPOS.AllowNegative = False
        Me.txtPOS.AllowThousands = True
        Me.txtPOS.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtPOS.Location = New System.Drawing.Point(41, 2)
        Me.txtPOS.Name = "txtPOS"
        Me.txtPOS.Size = New System.Drawing.Size(110, 27)
        Me.txtPOS.TabIndex = 10
        Me.txtPOS.Text = "0"
        Me.txtPOS.Value = New Decimal(0)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label15.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label15.Location = New System.Drawing.Point(151, 2)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 29)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "كارت:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label16.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label16.Location = New System.Drawing.Point(200, 2)
        Me.Label16.Margin = New System.Windows.Forms.Padding(0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 29)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "+"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCash
        '
        Me.txtCash.AllowNegative = False
        Me.txtCash.AllowThousands = True
        Me.txtCash.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtCash.Location = New System.Drawing.Point(225, 2)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Size = New System.Drawing.Size(110, 27)
        Me.txtCash.TabIndex = 7
        Me.txtCash.Text = "0"
        Me.txtCash.Value = New Decimal(0)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.Location = New System.Drawing.Point(335, 2)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 29)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "نقدي:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.Location = New System.Drawing.Point(383, 2)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 29)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "+"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDiscont
        '
        Me.txtDiscont.AllowNegative = False
        Me.txtDiscont.AllowThousands = True
        Me.txtDiscont.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDiscont.Location = New System.Drawing.Point(408, 2)
        Me.txtDiscont.Name = "txtDiscont"
        Me.txtDiscont.Size = New System.Drawing.Size(100, 27)
        Me.txtDiscont.TabIndex = 4
        Me.txtDiscont.Text = "0"
        Me.txtDiscont.Value = New Decimal(0)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(508, 2)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 29)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "تخفيف:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(563, 2)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 29)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "="
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalSum
        '
        Me.lblTotalSum.BackColor = System.Drawing.Color.White
        Me.lblTotalSum.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTotalSum.ForeColor = System.Drawing.Color.Black
        Me.lblTotalSum.Location = New System.Drawing.Point(586, 2)
        Me.lblTotalSum.Name = "lblTotalSum"
        Me.lblTotalSum.ReadOnly = True
        Me.lblTotalSum.Size = New System.Drawing.Size(110, 27)
        Me.lblTotalSum.TabIndex = 1
        Me.lblTotalSum.Text = "0"
        Me.lblTotalSum.Value = New Decimal(0)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(696, 2)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 29)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "جمع:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmMenu
        '
        Me.cmMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miAdd, Me.miGoList, Me.miNew, Me.miDelete, Me.ToolStripSeparator1, Me.miSave, Me.miPrint, Me.miDeletePOS, Me.miNewCustomer, Me.miReturn, Me.ToolStripSeparator2, Me.miActivatePayed, Me.miShowPrev, Me.miEnd})
        Me.cmMenu.Name = "cmMenu"
        Me.cmMenu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmMenu.Size = New System.Drawing.Size(255, 280)
        '
        'miAdd
        '
        Me.miAdd.Name = "miAdd"
        Me.miAdd.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.miAdd.Size = New System.Drawing.Size(254, 22)
        Me.miAdd.Text = "اضافه به ليست"
        '
        'miGoList
        '
        Me.miGoList.Name = "miGoList"
        Me.miGoList.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.miGoList.Size = New System.Drawing.Size(254, 22)
        Me.miGoList.Text = "ليست فعال شود"
        '
        'miNew
        '
        Me.miNew.Name = "miNew"
        Me.miNew.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.miNew.Size = New System.Drawing.Size(254, 22)
        Me.miNew.Text = "كالاي جديد"
        '
        'miDelete
        '
        Me.miDelete.Name = "miDelete"
        Me.miDelete.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.miDelete.Size = New System.Drawing.Size(254, 22)
        Me.miDelete.Text = "حذف كالاي انتخاب شده در ليست"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(251, 6)
        '
        'miSave
        '
        Me.miSave.Name = "miSave"
        Me.miSave.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.miSave.Size = New System.Drawing.Size(254, 22)
        Me.miSave.Text = "اتمام فروش"
        '
        'miPrint
        '
        Me.miPrint.Name = "miPrint"
        Me.miPrint.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.miPrint.Size = New System.Drawing.Size(254, 22)
        Me.miPrint.Text = "چاپ موقت"
        '
        'miDeletePOS
        '
        Me.miDeletePOS.Name = "miDeletePOS"
        Me.miDeletePOS.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.miDeletePOS.Size = New System.Drawing.Size(254, 22)
        Me.miDeletePOS.Text = "حذف فروش"
        '
        'miNewCustomer
        '
        Me.miNewCustomer.Name = "miNewCustomer"
        Me.miNewCustomer.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.miNewCustomer.Size = New System.Drawing.Size(254, 22)
        Me.miNewCustomer.Text = "مشتري جديد"
        '
        'miReturn
        '
        Me.miReturn.Name = "miReturn"
        Me.miReturn.Size = New System.Drawing.Size(254, 22)
        Me.miReturn.Text = "عودتي"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(251, 6)
        '
        'miActivatePayed
        '
        Me.miActivatePayed.Name = "miActivatePayed"
        Me.miActivatePayed.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.miActivatePayed.Size = New System.Drawing.Size(254, 22)
        Me.miActivatePayed.Text = "پرداخت  نقدي مشتري فعال شود"
        '
        'miShowPrev
        '
        Me.miShowPrev.Name = "miShowPrev"
        Me.miShowPrev.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.miShowPrev.Size = New System.Drawing.Size(254, 22)
        Me.miShowPrev.Text = "نمايش مشتري قبلي"
        '
        'miEnd
        '
        Me.miEnd.Name = "miEnd"
        Me.miEnd.ShortcutKeyDisplayString = "Esc"
        Me.miEnd.Size = New System.Drawing.Size(254, 22)
        Me.miEnd.Text = "پايان"
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MainIDDataGridViewTextBoxColumn
        '
        Me.MainIDDataGridViewTextBoxColumn.DataPropertyName = "MainID"
        Me.MainIDDataGridViewTextBoxColumn.HeaderText = "MainID"
        Me.MainIDDataGridViewTextBoxColumn.Name = "MainIDDataGridViewTextBoxColumn"
        Me.MainIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OrderTotalIDDataGridViewTextBoxColumn
        '
        Me.OrderTotalIDDataGridViewTextBoxColumn.DataPropertyName = "OrderTotalID"
        Me.OrderTotalIDDataGridViewTextBoxColumn.HeaderText = "OrderTotalID"
        Me.OrderTotalIDDataGridViewTextBoxColumn.Name = "OrderTotalIDDataGridViewTextBoxColumn"
        Me.OrderTotalIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OrderControlIDDataGridViewTextBoxColumn
        '
        Me.OrderControlIDDataGridViewTextBoxColumn.DataPropertyName = "OrderControlID"
        Me.OrderControlIDDataGridViewTextBoxColumn.HeaderText = "OrderControlID"
        Me.OrderControlIDDataGridViewTextBoxColumn.Name = "OrderControlIDDataGridViewTextBoxColumn"
        Me.OrderControlIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OrderDetailID1DataGridViewTextBoxColumn
        '
        Me.OrderDetailID1DataGridViewTextBoxColumn.DataPropertyName = "OrderDetailID1"
        Me.OrderDetailID1DataGridViewTextBoxColumn.HeaderText = "OrderDetailID1"
        Me.OrderDetailID1DataGridViewTextBoxColumn.Name = "OrderDetailID1DataGridViewTextBoxColumn"
        Me.OrderDetailID1DataGridViewTextBoxColumn.ReadOnly = True
        '
        'OrderDetailID2DataGridViewTextBoxColumn
        '
        Me.OrderDetailID2DataGridViewTextBoxColumn.DataPropertyName = "OrderDetailID2"
        Me.OrderDetailID2DataGridViewTextBoxColumn.HeaderText = "OrderDetailID2"
        Me.OrderDetailID2DataGridViewTextBoxColumn.Name = "OrderDetailID2DataGridViewTextBoxColumn"
        Me.OrderDetailID2DataGridViewTextBoxColumn.ReadOnly = True
        '
        'StatusDataGridViewTextBoxColumn
        '
        Me.StatusDataGridViewTextBoxColumn.DataPropertyName = "Status"
        Me.StatusDataGridViewTextBoxColumn.HeaderText = "Status"
        Me.StatusDataGridViewTextBoxColumn.Name = "StatusDataGridViewTextBoxColumn"
        Me.StatusDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ForeColorDataGridViewTextBoxColumn
        '
        Me.ForeColorDataGridViewTextBoxColumn.DataPropertyName = "ForeColor"
        Me.ForeColorDataGridViewTextBoxColumn.HeaderText = "ForeColor"
        Me.ForeColorDataGridViewTextBoxColumn.Name = "ForeColorDataGridViewTextBoxColumn"
        Me.ForeColorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'BackColorDataGridViewTextBoxColumn
        '
        Me.BackColorDataGridViewTextBoxColumn.DataPropertyName = "BackColor"
        Me.BackColorDataGridViewTextBoxColumn.HeaderText = "BackColor"
        Me.BackColorDataGridViewTextBoxColumn.Name = "BackColorDataGridViewTextBoxColumn"
        Me.BackColorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'POSForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(9, 20)
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(742, 566)
        Me.ContextMenuStrip = Me.cmMenu
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pnlKeys)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(740, 580)
        Me.Name = "POSForm"
        Me.Text = "پايانه فروش"
        Me.pnlKeys.ResumeLayout(False)
        Me.pnlKeys.PerformLayout()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.grdMainAutoResize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsoPOS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.cmMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
