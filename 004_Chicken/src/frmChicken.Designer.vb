Partial Class frmChicken
    Inherits AccWin.AccTools.BaseForm

    'NOTE: The following procedure is required by the Window Form Designer
    'It can be modified using the Window Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DateValue13 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim DateValue14 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim DateValue15 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim DateValue16 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim DateValue17 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnShowDoc = New System.Windows.Forms.Button()
        Me.btnComplete = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnUser = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.cbIsPermanent = New System.Windows.Forms.CheckBox()
        Me.cbSellerPaid = New System.Windows.Forms.CheckBox()
        Me.cbBuyerPaid = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.epMain = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.dsMain = New AccWinData.dsChicken()
        Me.acOrder = New AccWin.AccTools.AccAccountFull()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblOrder = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblBuyer = New System.Windows.Forms.Label()
        Me.lblSeller = New System.Windows.Forms.Label()
        Me.txtOrderDate = New AccWin.AccTools.AccDateFull()
        Me.acSeller = New AccWin.AccTools.AccAccountFull()
        Me.acBuyer = New AccWin.AccTools.AccAccountFull()
        Me.txtNumber = New DorraTia.AccNumber()
        Me.hsNumber = New System.Windows.Forms.HScrollBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtHamlePrice1 = New DorraTia.AccCurrency()
        Me.cbCanceled = New System.Windows.Forms.CheckBox()
        Me.txtHamlePrice2 = New DorraTia.AccCurrency()
        Me.lblDocDate = New System.Windows.Forms.Label()
        Me.lblDocNum = New System.Windows.Forms.Label()
        Me.txtBuyDays = New DorraTia.AccCurrency()
        Me.txtSellDays = New DorraTia.AccCurrency()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPrintCount = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miComplete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtFormPrice = New DorraTia.AccCurrency()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtBasePrice = New DorraTia.AccCurrency()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTruckNo = New System.Windows.Forms.TextBox()
        Me.lblRequest = New System.Windows.Forms.Label()
        Me.txtRequest = New DorraTia.AccNumber()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTotalCount = New DorraTia.AccNumber()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cbBuyType = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBuyPrice = New DorraTia.AccCurrency()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblDestination = New System.Windows.Forms.Label()
        Me.txtDestination = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cbSellType = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSellPrice = New DorraTia.AccCurrency()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblMorghdari = New System.Windows.Forms.Label()
        Me.txtMorghdari = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.acDriver = New AccWin.AccTools.AccAccountFull()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtBarName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTruckTel = New System.Windows.Forms.TextBox()
        Me.txtDriver = New System.Windows.Forms.TextBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.txtCancelDate = New AccWin.AccTools.AccDateFull()
        Me.txtSellEndDate = New AccWin.AccTools.AccDateFull()
        Me.lblSellDate = New System.Windows.Forms.Label()
        Me.txtBuyEndDate = New AccWin.AccTools.AccDateFull()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSendDate = New AccWin.AccTools.AccDateFull()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.lblBenefit = New DorraTia.AccRialLabel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.AccRialLabel2 = New DorraTia.AccRialLabel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.AccRialLabel1 = New DorraTia.AccRialLabel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtMean = New DorraTia.AccNumber()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.NumDocNumber = New DorraTia.azNumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtZayeat = New DorraTia.AccNumber()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlKeys.SuspendLayout()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel20.SuspendLayout()
        CType(Me.NumDocNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.Color.SlateGray
        Me.pnlKeys.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKeys.Controls.Add(Me.btnShowDoc)
        Me.pnlKeys.Controls.Add(Me.btnComplete)
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Controls.Add(Me.btnUser)
        Me.pnlKeys.Controls.Add(Me.btnDelete)
        Me.pnlKeys.Controls.Add(Me.btnSave)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(0, 406)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(10, 1, 10, 1)
        Me.pnlKeys.Size = New System.Drawing.Size(884, 40)
        Me.pnlKeys.TabIndex = 11
        '
        'btnShowDoc
        '
        Me.btnShowDoc.BackColor = System.Drawing.Color.Transparent
        Me.btnShowDoc.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowDoc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShowDoc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShowDoc.Location = New System.Drawing.Point(266, 1)
        Me.btnShowDoc.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowDoc.Name = "btnShowDoc"
        Me.btnShowDoc.Size = New System.Drawing.Size(113, 34)
        Me.btnShowDoc.TabIndex = 4
        Me.btnShowDoc.Text = " ن&مايش سند..."
        Me.btnShowDoc.UseMnemonic = False
        Me.btnShowDoc.UseVisualStyleBackColor = False
        '
        'btnComplete
        '
        Me.btnComplete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnComplete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnComplete.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnComplete.Location = New System.Drawing.Point(379, 1)
        Me.btnComplete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnComplete.Name = "btnComplete"
        Me.btnComplete.Size = New System.Drawing.Size(138, 34)
        Me.btnComplete.TabIndex = 3
        Me.btnComplete.Text = "ذخيره با توليد &سند"
        Me.btnComplete.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(517, 1)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(97, 34)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "چ&اپ"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(50, 1)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(73, 34)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "ا&نصراف"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnUser
        '
        Me.btnUser.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnUser.BackColor = System.Drawing.SystemColors.Control
        Me.btnUser.BackgroundImage = My.Resources.Resources.IC_Users
        Me.btnUser.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUser.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnUser.Location = New System.Drawing.Point(10, 1)
        Me.btnUser.Name = "btnUser"
        Me.btnUser.Size = New System.Drawing.Size(40, 34)
        Me.btnUser.TabIndex = 6
        Me.btnUser.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(614, 1)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(96, 34)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "&حذف"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSave.Location = New System.Drawing.Point(710, 1)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(160, 34)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "ذخيره بدون &توليد سند"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'cbIsPermanent
        '
        Me.cbIsPermanent.AutoSize = True
        Me.cbIsPermanent.BackColor = System.Drawing.Color.PaleGreen
        Me.cbIsPermanent.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbIsPermanent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbIsPermanent.Location = New System.Drawing.Point(2, 3)
        Me.cbIsPermanent.Name = "cbIsPermanent"
        Me.cbIsPermanent.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.cbIsPermanent.Size = New System.Drawing.Size(98, 28)
        Me.cbIsPermanent.TabIndex = 7
        Me.cbIsPermanent.TabStop = False
        Me.cbIsPermanent.Text = "نهايي شده "
        Me.ToolTip1.SetToolTip(Me.cbIsPermanent, "در صورت انتخاب،  فقط توسط مدير سيستم قابل اصلاح خواهد بود.")
        Me.cbIsPermanent.UseVisualStyleBackColor = False
        '
        'cbSellerPaid
        '
        Me.cbSellerPaid.AutoSize = True
        Me.cbSellerPaid.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbSellerPaid.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbSellerPaid.Location = New System.Drawing.Point(100, 3)
        Me.cbSellerPaid.Name = "cbSellerPaid"
        Me.cbSellerPaid.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.cbSellerPaid.Size = New System.Drawing.Size(108, 28)
        Me.cbSellerPaid.TabIndex = 6
        Me.cbSellerPaid.TabStop = False
        Me.cbSellerPaid.Text = "پرداخت شده"
        Me.ToolTip1.SetToolTip(Me.cbSellerPaid, "در صورت انتخاب،  فرض اين است كه كل هزينه به فروشنده پرداخت شده است.")
        Me.cbSellerPaid.UseVisualStyleBackColor = True
        '
        'cbBuyerPaid
        '
        Me.cbBuyerPaid.AutoSize = True
        Me.cbBuyerPaid.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbBuyerPaid.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbBuyerPaid.Location = New System.Drawing.Point(208, 3)
        Me.cbBuyerPaid.Name = "cbBuyerPaid"
        Me.cbBuyerPaid.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.cbBuyerPaid.Size = New System.Drawing.Size(105, 28)
        Me.cbBuyerPaid.TabIndex = 5
        Me.cbBuyerPaid.TabStop = False
        Me.cbBuyerPaid.Text = "دريافت شده"
        Me.ToolTip1.SetToolTip(Me.cbBuyerPaid, "در صورت انتخاب،  فرض اين است كه كل هزينه از خريدار دريافت شده است.")
        Me.cbBuyerPaid.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label21.Location = New System.Drawing.Point(588, 616)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 24)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "توليد سند:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.Color.White
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDescription.Location = New System.Drawing.Point(2, 2)
        Me.txtDescription.MaxLength = 1000
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDescription.Size = New System.Drawing.Size(801, 52)
        Me.txtDescription.TabIndex = 1
        '
        'epMain
        '
        Me.epMain.BlinkRate = 500
        Me.epMain.ContainerControl = Me
        '
        'dsMain
        '
        Me.dsMain.DataSetName = "dsChicken"
        Me.dsMain.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'acOrder
        '
        Me.acOrder.AccTotal = Nothing
        Me.acOrder.AccType = 4
        Me.acOrder.AutohideButtons = False
        Me.acOrder.BackColor = System.Drawing.SystemColors.Control
        Me.acOrder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acOrder.CodeType = AccWin.AccTools.AccTypes.CodeTypes.[Default]
        Me.acOrder.CommType = AccWin.AccTools.AccTypes.CommitteeType1.[Default]
        Me.acOrder.ControlIDs = Nothing
        Me.acOrder.Detail1IDs = Nothing
        Me.acOrder.Detail2IDs = Nothing
        Me.acOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acOrder.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.acOrder.Location = New System.Drawing.Point(198, 4)
        Me.acOrder.Name = "acOrder"
        Me.acOrder.ReadOnly = False
        Me.acOrder.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acOrder.RemaiderLabel = "مانده:"
        Me.acOrder.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acOrder.SelectedRow = Nothing
        Me.acOrder.SelectionLevel = 0
        Me.acOrder.SelectLeaf = True
        Me.acOrder.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acOrder.ShowList = True
        Me.acOrder.ShowRemainder = False
        Me.acOrder.ShowSellectType = False
        Me.acOrder.Size = New System.Drawing.Size(605, 28)
        Me.acOrder.TabIndex = 1
        Me.acOrder.TotalIDs = Nothing
        '
        'lblDescription
        '
        Me.lblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDescription.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDescription.Location = New System.Drawing.Point(803, 2)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(79, 52)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "تو&ضيحات:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOrder
        '
        Me.lblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblOrder.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblOrder.Location = New System.Drawing.Point(803, 4)
        Me.lblOrder.Name = "lblOrder"
        Me.lblOrder.Size = New System.Drawing.Size(79, 28)
        Me.lblOrder.TabIndex = 0
        Me.lblOrder.Text = "كالا:"
        Me.lblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.Location = New System.Drawing.Point(803, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(3)
        Me.Label9.Size = New System.Drawing.Size(79, 28)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "شـماره:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label11.Location = New System.Drawing.Point(613, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(3)
        Me.Label11.Size = New System.Drawing.Size(77, 21)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "تاريخ بارگیری:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBuyer
        '
        Me.lblBuyer.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblBuyer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblBuyer.Location = New System.Drawing.Point(803, 4)
        Me.lblBuyer.Name = "lblBuyer"
        Me.lblBuyer.Size = New System.Drawing.Size(79, 28)
        Me.lblBuyer.TabIndex = 0
        Me.lblBuyer.Text = "خريـدار:"
        Me.lblBuyer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSeller
        '
        Me.lblSeller.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSeller.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSeller.Location = New System.Drawing.Point(803, 4)
        Me.lblSeller.Name = "lblSeller"
        Me.lblSeller.Size = New System.Drawing.Size(79, 28)
        Me.lblSeller.TabIndex = 0
        Me.lblSeller.Text = "فروشنده:"
        Me.lblSeller.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOrderDate
        '
        Me.txtOrderDate.BackColor = System.Drawing.SystemColors.Control
        DateValue13.GeorgianStr = "2007/01/25"
        DateValue13.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        DateValue13.Ticks = CType(633052800000000000, Long)
        Me.txtOrderDate.DateValue = DateValue13
        Me.txtOrderDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtOrderDate.GeorgianStr = "2007/01/25"
        Me.txtOrderDate.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        Me.txtOrderDate.IsShamsi = True
        Me.txtOrderDate.Location = New System.Drawing.Point(460, 4)
        Me.txtOrderDate.Mask = "00/00/00"
        Me.txtOrderDate.Name = "txtOrderDate"
        Me.txtOrderDate.ReadOnly = False
        Me.txtOrderDate.Size = New System.Drawing.Size(153, 28)
        Me.txtOrderDate.TabIndex = 4
        '
        'acSeller
        '
        Me.acSeller.AccTotal = Nothing
        Me.acSeller.AccType = 23
        Me.acSeller.AutohideButtons = False
        Me.acSeller.BackColor = System.Drawing.SystemColors.Control
        Me.acSeller.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acSeller.CodeType = AccWin.AccTools.AccTypes.CodeTypes.[Default]
        Me.acSeller.CommType = AccWin.AccTools.AccTypes.CommitteeType1.[Default]
        Me.acSeller.ControlIDs = Nothing
        Me.acSeller.Detail1IDs = Nothing
        Me.acSeller.Detail2IDs = Nothing
        Me.acSeller.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acSeller.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.acSeller.Location = New System.Drawing.Point(615, 4)
        Me.acSeller.Name = "acSeller"
        Me.acSeller.ReadOnly = False
        Me.acSeller.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acSeller.RemaiderLabel = "مانده:"
        Me.acSeller.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acSeller.SelectedRow = Nothing
        Me.acSeller.SelectionLevel = 0
        Me.acSeller.SelectLeaf = True
        Me.acSeller.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acSeller.ShowList = True
        Me.acSeller.ShowRemainder = False
        Me.acSeller.ShowSellectType = False
        Me.acSeller.Size = New System.Drawing.Size(188, 28)
        Me.acSeller.TabIndex = 1
        Me.acSeller.TotalIDs = Nothing
        '
        'acBuyer
        '
        Me.acBuyer.AccTotal = Nothing
        Me.acBuyer.AccType = 23
        Me.acBuyer.AutohideButtons = False
        Me.acBuyer.BackColor = System.Drawing.SystemColors.Control
        Me.acBuyer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acBuyer.CodeType = AccWin.AccTools.AccTypes.CodeTypes.[Default]
        Me.acBuyer.CommType = AccWin.AccTools.AccTypes.CommitteeType1.[Default]
        Me.acBuyer.ControlIDs = Nothing
        Me.acBuyer.Detail1IDs = Nothing
        Me.acBuyer.Detail2IDs = Nothing
        Me.acBuyer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acBuyer.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.acBuyer.Location = New System.Drawing.Point(713, 4)
        Me.acBuyer.Name = "acBuyer"
        Me.acBuyer.ReadOnly = False
        Me.acBuyer.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acBuyer.RemaiderLabel = "مانده:"
        Me.acBuyer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acBuyer.SelectedRow = Nothing
        Me.acBuyer.SelectionLevel = 0
        Me.acBuyer.SelectLeaf = True
        Me.acBuyer.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acBuyer.ShowList = True
        Me.acBuyer.ShowRemainder = False
        Me.acBuyer.ShowSellectType = False
        Me.acBuyer.Size = New System.Drawing.Size(90, 28)
        Me.acBuyer.TabIndex = 1
        Me.acBuyer.TotalIDs = Nothing
        '
        'txtNumber
        '
        Me.txtNumber.AllowNegative = False
        Me.txtNumber.AllowThousands = True
        Me.txtNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumber.BackColor = System.Drawing.Color.White
        Me.txtNumber.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtNumber.Location = New System.Drawing.Point(707, 5)
        Me.txtNumber.MaxLength = 6
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNumber.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNumber.Size = New System.Drawing.Size(79, 27)
        Me.txtNumber.TabIndex = 1
        Me.txtNumber.Text = "0"
        Me.txtNumber.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'hsNumber
        '
        Me.hsNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.hsNumber.LargeChange = 1
        Me.hsNumber.Location = New System.Drawing.Point(690, 4)
        Me.hsNumber.Maximum = 2147483647
        Me.hsNumber.Minimum = 1
        Me.hsNumber.Name = "hsNumber"
        Me.hsNumber.Size = New System.Drawing.Size(113, 28)
        Me.hsNumber.TabIndex = 2
        Me.hsNumber.Value = 1
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'txtHamlePrice1
        '
        Me.txtHamlePrice1.AllowNegative = False
        Me.txtHamlePrice1.AllowThousands = True
        Me.txtHamlePrice1.BackColor = System.Drawing.SystemColors.Window
        Me.txtHamlePrice1.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtHamlePrice1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHamlePrice1.Location = New System.Drawing.Point(646, 4)
        Me.txtHamlePrice1.Name = "txtHamlePrice1"
        Me.txtHamlePrice1.Size = New System.Drawing.Size(123, 27)
        Me.txtHamlePrice1.TabIndex = 1
        Me.txtHamlePrice1.Text = "0"
        Me.ToolTip1.SetToolTip(Me.txtHamlePrice1, "كرايه حمل")
        Me.txtHamlePrice1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cbCanceled
        '
        Me.cbCanceled.AutoSize = True
        Me.cbCanceled.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbCanceled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cbCanceled.Location = New System.Drawing.Point(168, 4)
        Me.cbCanceled.Name = "cbCanceled"
        Me.cbCanceled.Size = New System.Drawing.Size(79, 24)
        Me.cbCanceled.TabIndex = 6
        Me.cbCanceled.TabStop = False
        Me.cbCanceled.Text = "كنسل شده"
        Me.ToolTip1.SetToolTip(Me.cbCanceled, "خريد و فروش در تاريخ مقابل كنسل شده")
        Me.cbCanceled.UseVisualStyleBackColor = True
        '
        'txtHamlePrice2
        '
        Me.txtHamlePrice2.AllowNegative = False
        Me.txtHamlePrice2.AllowThousands = True
        Me.txtHamlePrice2.BackColor = System.Drawing.SystemColors.Window
        Me.txtHamlePrice2.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtHamlePrice2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHamlePrice2.Location = New System.Drawing.Point(409, 4)
        Me.txtHamlePrice2.Name = "txtHamlePrice2"
        Me.txtHamlePrice2.Size = New System.Drawing.Size(124, 27)
        Me.txtHamlePrice2.TabIndex = 3
        Me.txtHamlePrice2.Text = "0"
        Me.ToolTip1.SetToolTip(Me.txtHamlePrice2, "كرايه حمل")
        Me.txtHamlePrice2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblDocDate
        '
        Me.lblDocDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblDocDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDocDate.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDocDate.Location = New System.Drawing.Point(401, 3)
        Me.lblDocDate.Name = "lblDocDate"
        Me.lblDocDate.Size = New System.Drawing.Size(214, 28)
        Me.lblDocDate.TabIndex = 3
        Me.lblDocDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDocDate, "تاريخ سند")
        '
        'lblDocNum
        '
        Me.lblDocNum.BackColor = System.Drawing.SystemColors.Control
        Me.lblDocNum.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDocNum.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDocNum.Location = New System.Drawing.Point(615, 3)
        Me.lblDocNum.Name = "lblDocNum"
        Me.lblDocNum.Size = New System.Drawing.Size(96, 28)
        Me.lblDocNum.TabIndex = 2
        Me.lblDocNum.Text = "0"
        Me.lblDocNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDocNum, "تعداد بندهاي سند")
        '
        'txtBuyDays
        '
        Me.txtBuyDays.AllowNegative = False
        Me.txtBuyDays.AllowThousands = True
        Me.txtBuyDays.BackColor = System.Drawing.Color.White
        Me.txtBuyDays.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtBuyDays.Location = New System.Drawing.Point(437, 4)
        Me.txtBuyDays.MaxLength = 15
        Me.txtBuyDays.Name = "txtBuyDays"
        Me.txtBuyDays.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBuyDays.Size = New System.Drawing.Size(43, 27)
        Me.txtBuyDays.TabIndex = 3
        Me.txtBuyDays.Text = "0"
        Me.ToolTip1.SetToolTip(Me.txtBuyDays, "سررسید")
        Me.txtBuyDays.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBuyDays.Visible = False
        '
        'txtSellDays
        '
        Me.txtSellDays.AllowNegative = False
        Me.txtSellDays.AllowThousands = True
        Me.txtSellDays.BackColor = System.Drawing.Color.White
        Me.txtSellDays.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtSellDays.Location = New System.Drawing.Point(536, 4)
        Me.txtSellDays.MaxLength = 15
        Me.txtSellDays.Name = "txtSellDays"
        Me.txtSellDays.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSellDays.Size = New System.Drawing.Size(42, 27)
        Me.txtSellDays.TabIndex = 3
        Me.txtSellDays.Text = "0"
        Me.ToolTip1.SetToolTip(Me.txtSellDays, "سررسید")
        Me.txtSellDays.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSellDays.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 4)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(3)
        Me.Label2.Size = New System.Drawing.Size(66, 21)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "تعداد چاپ:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPrintCount
        '
        Me.lblPrintCount.AutoSize = True
        Me.lblPrintCount.BackColor = System.Drawing.Color.Transparent
        Me.lblPrintCount.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPrintCount.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblPrintCount.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lblPrintCount.Location = New System.Drawing.Point(2, 4)
        Me.lblPrintCount.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPrintCount.Name = "lblPrintCount"
        Me.lblPrintCount.Size = New System.Drawing.Size(18, 26)
        Me.lblPrintCount.TabIndex = 10
        Me.lblPrintCount.Text = "0"
        Me.lblPrintCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miComplete, Me.miSave, Me.miDelete, Me.miCancel, Me.ToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(184, 98)
        '
        'miComplete
        '
        Me.miComplete.Name = "miComplete"
        Me.miComplete.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.miComplete.Size = New System.Drawing.Size(183, 22)
        Me.miComplete.Text = "توليد سند"
        '
        'miSave
        '
        Me.miSave.Name = "miSave"
        Me.miSave.ShortcutKeyDisplayString = ""
        Me.miSave.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.miSave.Size = New System.Drawing.Size(183, 22)
        Me.miSave.Text = "ذخيره موقت"
        '
        'miDelete
        '
        Me.miDelete.Name = "miDelete"
        Me.miDelete.ShortcutKeyDisplayString = "ح+Alt"
        Me.miDelete.Size = New System.Drawing.Size(183, 22)
        Me.miDelete.Text = "حذف"
        '
        'miCancel
        '
        Me.miCancel.Name = "miCancel"
        Me.miCancel.ShortcutKeyDisplayString = "ن+Alt"
        Me.miCancel.Size = New System.Drawing.Size(183, 22)
        Me.miCancel.Text = "انصراف"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(180, 6)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtFormPrice)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.txtBasePrice)
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Controls.Add(Me.txtOrderDate)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.lblPrintCount)
        Me.Panel4.Controls.Add(Me.txtNumber)
        Me.Panel4.Controls.Add(Me.hsNumber)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Panel4.Size = New System.Drawing.Size(884, 36)
        Me.Panel4.TabIndex = 0
        '
        'txtFormPrice
        '
        Me.txtFormPrice.AllowNegative = False
        Me.txtFormPrice.AllowThousands = True
        Me.txtFormPrice.BackColor = System.Drawing.Color.White
        Me.txtFormPrice.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtFormPrice.Location = New System.Drawing.Point(185, 4)
        Me.txtFormPrice.MaxLength = 15
        Me.txtFormPrice.Name = "txtFormPrice"
        Me.txtFormPrice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFormPrice.Size = New System.Drawing.Size(90, 27)
        Me.txtFormPrice.TabIndex = 8
        Me.txtFormPrice.Text = "0"
        Me.txtFormPrice.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label38.Location = New System.Drawing.Point(275, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.Padding = New System.Windows.Forms.Padding(3)
        Me.Label38.Size = New System.Drawing.Size(33, 21)
        Me.Label38.TabIndex = 7
        Me.Label38.Text = "الي:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBasePrice
        '
        Me.txtBasePrice.AllowNegative = False
        Me.txtBasePrice.AllowThousands = True
        Me.txtBasePrice.BackColor = System.Drawing.Color.White
        Me.txtBasePrice.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBasePrice.Location = New System.Drawing.Point(308, 4)
        Me.txtBasePrice.MaxLength = 15
        Me.txtBasePrice.Name = "txtBasePrice"
        Me.txtBasePrice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBasePrice.Size = New System.Drawing.Size(90, 27)
        Me.txtBasePrice.TabIndex = 6
        Me.txtBasePrice.Text = "0"
        Me.txtBasePrice.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label36.Location = New System.Drawing.Point(398, 4)
        Me.Label36.Name = "Label36"
        Me.Label36.Padding = New System.Windows.Forms.Padding(3)
        Me.Label36.Size = New System.Drawing.Size(62, 21)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "نرخ روز از:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.acOrder)
        Me.Panel5.Controls.Add(Me.lblOrder)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.txtTruckNo)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel5.Location = New System.Drawing.Point(0, 36)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Panel5.Size = New System.Drawing.Size(884, 36)
        Me.Panel5.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(126, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "شماره خودرو:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTruckNo
        '
        Me.txtTruckNo.BackColor = System.Drawing.Color.White
        Me.txtTruckNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtTruckNo.Location = New System.Drawing.Point(2, 4)
        Me.txtTruckNo.MaxLength = 25
        Me.txtTruckNo.Name = "txtTruckNo"
        Me.txtTruckNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTruckNo.Size = New System.Drawing.Size(124, 27)
        Me.txtTruckNo.TabIndex = 3
        '
        'lblRequest
        '
        Me.lblRequest.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRequest.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblRequest.Location = New System.Drawing.Point(803, 3)
        Me.lblRequest.Name = "lblRequest"
        Me.lblRequest.Size = New System.Drawing.Size(79, 28)
        Me.lblRequest.TabIndex = 0
        Me.lblRequest.Text = "وزن كل:"
        Me.lblRequest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRequest
        '
        Me.txtRequest.AllowNegative = False
        Me.txtRequest.AllowThousands = True
        Me.txtRequest.BackColor = System.Drawing.Color.White
        Me.txtRequest.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtRequest.Location = New System.Drawing.Point(679, 3)
        Me.txtRequest.MaxLength = 15
        Me.txtRequest.Name = "txtRequest"
        Me.txtRequest.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtRequest.Size = New System.Drawing.Size(124, 27)
        Me.txtRequest.TabIndex = 1
        Me.txtRequest.Text = "0"
        Me.txtRequest.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.Location = New System.Drawing.Point(643, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 15)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "تعداد:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalCount
        '
        Me.txtTotalCount.AllowNegative = False
        Me.txtTotalCount.AllowThousands = True
        Me.txtTotalCount.BackColor = System.Drawing.Color.White
        Me.txtTotalCount.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtTotalCount.Location = New System.Drawing.Point(559, 3)
        Me.txtTotalCount.MaxLength = 10
        Me.txtTotalCount.Name = "txtTotalCount"
        Me.txtTotalCount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTotalCount.Size = New System.Drawing.Size(84, 27)
        Me.txtTotalCount.TabIndex = 3
        Me.txtTotalCount.Text = "0"
        Me.txtTotalCount.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel6.Controls.Add(Me.acSeller)
        Me.Panel6.Controls.Add(Me.lblSeller)
        Me.Panel6.Controls.Add(Me.cbBuyType)
        Me.Panel6.Controls.Add(Me.txtBuyDays)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.txtBuyPrice)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.lblDestination)
        Me.Panel6.Controls.Add(Me.txtDestination)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel6.Location = New System.Drawing.Point(0, 106)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Panel6.Size = New System.Drawing.Size(884, 36)
        Me.Panel6.TabIndex = 3
        '
        'cbBuyType
        '
        Me.cbBuyType.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbBuyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBuyType.DropDownWidth = 56
        Me.cbBuyType.Items.AddRange(New Object() {"واريزي", "نقدي (10 روزه)", "يك ماهه", "دو ماهه", "سه ماهه", "چند روزه", "تحويلي", "نامشخص"})
        Me.cbBuyType.Location = New System.Drawing.Point(480, 4)
        Me.cbBuyType.Name = "cbBuyType"
        Me.cbBuyType.Size = New System.Drawing.Size(135, 27)
        Me.cbBuyType.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label19.Location = New System.Drawing.Point(411, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 15)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "في:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBuyPrice
        '
        Me.txtBuyPrice.AllowNegative = False
        Me.txtBuyPrice.AllowThousands = True
        Me.txtBuyPrice.BackColor = System.Drawing.Color.White
        Me.txtBuyPrice.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtBuyPrice.Location = New System.Drawing.Point(332, 4)
        Me.txtBuyPrice.MaxLength = 15
        Me.txtBuyPrice.Name = "txtBuyPrice"
        Me.txtBuyPrice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBuyPrice.Size = New System.Drawing.Size(79, 27)
        Me.txtBuyPrice.TabIndex = 5
        Me.txtBuyPrice.Text = "0"
        Me.txtBuyPrice.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.Location = New System.Drawing.Point(304, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 15)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "ريال"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDestination
        '
        Me.lblDestination.AutoSize = True
        Me.lblDestination.BackColor = System.Drawing.Color.Transparent
        Me.lblDestination.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDestination.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDestination.Location = New System.Drawing.Point(217, 4)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.Size = New System.Drawing.Size(87, 15)
        Me.lblDestination.TabIndex = 7
        Me.lblDestination.Text = "گیرنده/كشتارگاه:"
        Me.lblDestination.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDestination
        '
        Me.txtDestination.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtDestination.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtDestination.BackColor = System.Drawing.Color.White
        Me.txtDestination.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtDestination.Location = New System.Drawing.Point(2, 4)
        Me.txtDestination.MaxLength = 50
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDestination.Size = New System.Drawing.Size(215, 27)
        Me.txtDestination.TabIndex = 8
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LavenderBlush
        Me.Panel7.Controls.Add(Me.acBuyer)
        Me.Panel7.Controls.Add(Me.cbSellType)
        Me.Panel7.Controls.Add(Me.lblBuyer)
        Me.Panel7.Controls.Add(Me.txtSellDays)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.txtSellPrice)
        Me.Panel7.Controls.Add(Me.Label29)
        Me.Panel7.Controls.Add(Me.lblCity)
        Me.Panel7.Controls.Add(Me.txtCity)
        Me.Panel7.Controls.Add(Me.lblMorghdari)
        Me.Panel7.Controls.Add(Me.txtMorghdari)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel7.Location = New System.Drawing.Point(0, 142)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Panel7.Size = New System.Drawing.Size(884, 36)
        Me.Panel7.TabIndex = 4
        '
        'cbSellType
        '
        Me.cbSellType.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbSellType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSellType.DropDownWidth = 56
        Me.cbSellType.Items.AddRange(New Object() {"واريزي", "نقدي (10 روزه)", "يك ماهه", "دو ماهه", "سه ماهه", "چند روزه", "تحويلي", "نامشخص"})
        Me.cbSellType.Location = New System.Drawing.Point(578, 4)
        Me.cbSellType.Name = "cbSellType"
        Me.cbSellType.Size = New System.Drawing.Size(135, 27)
        Me.cbSellType.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.Location = New System.Drawing.Point(510, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 15)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "في:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSellPrice
        '
        Me.txtSellPrice.AllowNegative = False
        Me.txtSellPrice.AllowThousands = True
        Me.txtSellPrice.BackColor = System.Drawing.Color.White
        Me.txtSellPrice.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtSellPrice.Location = New System.Drawing.Point(431, 4)
        Me.txtSellPrice.MaxLength = 15
        Me.txtSellPrice.Name = "txtSellPrice"
        Me.txtSellPrice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSellPrice.Size = New System.Drawing.Size(79, 27)
        Me.txtSellPrice.TabIndex = 5
        Me.txtSellPrice.Text = "0"
        Me.txtSellPrice.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label29.Location = New System.Drawing.Point(403, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(28, 15)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "ريال"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.BackColor = System.Drawing.Color.Transparent
        Me.lblCity.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCity.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCity.Location = New System.Drawing.Point(372, 4)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(31, 15)
        Me.lblCity.TabIndex = 7
        Me.lblCity.Text = "شهر:"
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCity.Visible = False
        '
        'txtCity
        '
        Me.txtCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtCity.BackColor = System.Drawing.Color.White
        Me.txtCity.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCity.Location = New System.Drawing.Point(292, 4)
        Me.txtCity.MaxLength = 50
        Me.txtCity.Name = "txtCity"
        Me.txtCity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCity.Size = New System.Drawing.Size(80, 27)
        Me.txtCity.TabIndex = 8
        Me.txtCity.Visible = False
        '
        'lblMorghdari
        '
        Me.lblMorghdari.AutoSize = True
        Me.lblMorghdari.BackColor = System.Drawing.Color.Transparent
        Me.lblMorghdari.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMorghdari.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMorghdari.Location = New System.Drawing.Point(217, 4)
        Me.lblMorghdari.Name = "lblMorghdari"
        Me.lblMorghdari.Size = New System.Drawing.Size(75, 15)
        Me.lblMorghdari.TabIndex = 9
        Me.lblMorghdari.Text = "مبدا/مرغداري:"
        Me.lblMorghdari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMorghdari
        '
        Me.txtMorghdari.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtMorghdari.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtMorghdari.BackColor = System.Drawing.Color.White
        Me.txtMorghdari.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtMorghdari.Location = New System.Drawing.Point(2, 4)
        Me.txtMorghdari.MaxLength = 50
        Me.txtMorghdari.Name = "txtMorghdari"
        Me.txtMorghdari.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMorghdari.Size = New System.Drawing.Size(215, 27)
        Me.txtMorghdari.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel3.Controls.Add(Me.acDriver)
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.txtBarName)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.txtTruckTel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 178)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Panel3.Size = New System.Drawing.Size(884, 36)
        Me.Panel3.TabIndex = 5
        '
        'acDriver
        '
        Me.acDriver.AccTotal = Nothing
        Me.acDriver.AccType = 23
        Me.acDriver.AutohideButtons = False
        Me.acDriver.BackColor = System.Drawing.SystemColors.Control
        Me.acDriver.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acDriver.CodeType = AccWin.AccTools.AccTypes.CodeTypes.[Default]
        Me.acDriver.CommType = AccWin.AccTools.AccTypes.CommitteeType1.[Default]
        Me.acDriver.ControlIDs = Nothing
        Me.acDriver.Detail1IDs = Nothing
        Me.acDriver.Detail2IDs = Nothing
        Me.acDriver.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acDriver.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.acDriver.Location = New System.Drawing.Point(403, 4)
        Me.acDriver.Name = "acDriver"
        Me.acDriver.ReadOnly = False
        Me.acDriver.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acDriver.RemaiderLabel = "مانده:"
        Me.acDriver.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acDriver.SelectedRow = Nothing
        Me.acDriver.SelectionLevel = 0
        Me.acDriver.SelectLeaf = True
        Me.acDriver.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Account
        Me.acDriver.ShowList = True
        Me.acDriver.ShowRemainder = False
        Me.acDriver.ShowSellectType = False
        Me.acDriver.Size = New System.Drawing.Size(400, 28)
        Me.acDriver.TabIndex = 1
        Me.acDriver.TotalIDs = Nothing
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label37.Location = New System.Drawing.Point(803, 4)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(79, 28)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "راننده:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label33.Location = New System.Drawing.Point(328, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 28)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "بارنا&مه:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBarName
        '
        Me.txtBarName.BackColor = System.Drawing.Color.White
        Me.txtBarName.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtBarName.Location = New System.Drawing.Point(205, 4)
        Me.txtBarName.MaxLength = 25
        Me.txtBarName.Name = "txtBarName"
        Me.txtBarName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBarName.Size = New System.Drawing.Size(123, 27)
        Me.txtBarName.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.Location = New System.Drawing.Point(126, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 28)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "تل&فن راننده:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTruckTel
        '
        Me.txtTruckTel.BackColor = System.Drawing.Color.White
        Me.txtTruckTel.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtTruckTel.Location = New System.Drawing.Point(2, 4)
        Me.txtTruckTel.MaxLength = 50
        Me.txtTruckTel.Name = "txtTruckTel"
        Me.txtTruckTel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTruckTel.Size = New System.Drawing.Size(124, 27)
        Me.txtTruckTel.TabIndex = 5
        '
        'txtDriver
        '
        Me.txtDriver.BackColor = System.Drawing.Color.White
        Me.txtDriver.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtDriver.Location = New System.Drawing.Point(2, 4)
        Me.txtDriver.MaxLength = 25
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDriver.Size = New System.Drawing.Size(124, 27)
        Me.txtDriver.TabIndex = 4
        Me.txtDriver.Visible = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.txtCancelDate)
        Me.Panel11.Controls.Add(Me.cbCanceled)
        Me.Panel11.Controls.Add(Me.txtSellEndDate)
        Me.Panel11.Controls.Add(Me.lblSellDate)
        Me.Panel11.Controls.Add(Me.txtBuyEndDate)
        Me.Panel11.Controls.Add(Me.Label12)
        Me.Panel11.Controls.Add(Me.txtSendDate)
        Me.Panel11.Controls.Add(Me.Label16)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel11.Location = New System.Drawing.Point(0, 250)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Panel11.Size = New System.Drawing.Size(884, 32)
        Me.Panel11.TabIndex = 7
        '
        'txtCancelDate
        '
        Me.txtCancelDate.BackColor = System.Drawing.SystemColors.Control
        DateValue14.GeorgianStr = "2007/01/25"
        DateValue14.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        DateValue14.Ticks = CType(633052800000000000, Long)
        Me.txtCancelDate.DateValue = DateValue14
        Me.txtCancelDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtCancelDate.Enabled = False
        Me.txtCancelDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtCancelDate.GeorgianStr = "2007/01/25"
        Me.txtCancelDate.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        Me.txtCancelDate.IsShamsi = True
        Me.txtCancelDate.Location = New System.Drawing.Point(40, 4)
        Me.txtCancelDate.Mask = "00/00/00"
        Me.txtCancelDate.Name = "txtCancelDate"
        Me.txtCancelDate.ReadOnly = False
        Me.txtCancelDate.Size = New System.Drawing.Size(128, 24)
        Me.txtCancelDate.TabIndex = 7
        Me.txtCancelDate.TabStop = False
        '
        'txtSellEndDate
        '
        Me.txtSellEndDate.BackColor = System.Drawing.SystemColors.Control
        DateValue15.GeorgianStr = "2007/01/25"
        DateValue15.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        DateValue15.Ticks = CType(633052800000000000, Long)
        Me.txtSellEndDate.DateValue = DateValue15
        Me.txtSellEndDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSellEndDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSellEndDate.GeorgianStr = "2007/01/25"
        Me.txtSellEndDate.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        Me.txtSellEndDate.IsShamsi = True
        Me.txtSellEndDate.Location = New System.Drawing.Point(247, 4)
        Me.txtSellEndDate.Mask = "00/00/00"
        Me.txtSellEndDate.Name = "txtSellEndDate"
        Me.txtSellEndDate.ReadOnly = False
        Me.txtSellEndDate.Size = New System.Drawing.Size(128, 24)
        Me.txtSellEndDate.TabIndex = 5
        Me.txtSellEndDate.TabStop = False
        '
        'lblSellDate
        '
        Me.lblSellDate.AutoSize = True
        Me.lblSellDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSellDate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSellDate.Location = New System.Drawing.Point(375, 4)
        Me.lblSellDate.Name = "lblSellDate"
        Me.lblSellDate.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblSellDate.Size = New System.Drawing.Size(80, 17)
        Me.lblSellDate.TabIndex = 4
        Me.lblSellDate.Text = "سررسيد فروش:"
        Me.lblSellDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBuyEndDate
        '
        Me.txtBuyEndDate.BackColor = System.Drawing.SystemColors.Control
        DateValue16.GeorgianStr = "2007/01/25"
        DateValue16.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        DateValue16.Ticks = CType(633052800000000000, Long)
        Me.txtBuyEndDate.DateValue = DateValue16
        Me.txtBuyEndDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuyEndDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBuyEndDate.GeorgianStr = "2007/01/25"
        Me.txtBuyEndDate.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        Me.txtBuyEndDate.IsShamsi = True
        Me.txtBuyEndDate.Location = New System.Drawing.Point(455, 4)
        Me.txtBuyEndDate.Mask = "00/00/00"
        Me.txtBuyEndDate.Name = "txtBuyEndDate"
        Me.txtBuyEndDate.ReadOnly = False
        Me.txtBuyEndDate.Size = New System.Drawing.Size(129, 24)
        Me.txtBuyEndDate.TabIndex = 3
        Me.txtBuyEndDate.TabStop = False
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.Location = New System.Drawing.Point(584, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label12.Size = New System.Drawing.Size(91, 24)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "سررسيد خريد:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSendDate
        '
        Me.txtSendDate.BackColor = System.Drawing.SystemColors.Control
        DateValue17.GeorgianStr = "2007/01/25"
        DateValue17.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        DateValue17.Ticks = CType(633052800000000000, Long)
        Me.txtSendDate.DateValue = DateValue17
        Me.txtSendDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSendDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSendDate.GeorgianStr = "2007/01/25"
        Me.txtSendDate.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        Me.txtSendDate.IsShamsi = True
        Me.txtSendDate.Location = New System.Drawing.Point(675, 4)
        Me.txtSendDate.Mask = "00/00/00"
        Me.txtSendDate.Name = "txtSendDate"
        Me.txtSendDate.ReadOnly = True
        Me.txtSendDate.Size = New System.Drawing.Size(128, 24)
        Me.txtSendDate.TabIndex = 1
        Me.txtSendDate.TabStop = False
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label16.Location = New System.Drawing.Point(803, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 24)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "تاريخ ارسال:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.lblBenefit)
        Me.Panel12.Controls.Add(Me.Label32)
        Me.Panel12.Controls.Add(Me.Label18)
        Me.Panel12.Controls.Add(Me.AccRialLabel2)
        Me.Panel12.Controls.Add(Me.Label31)
        Me.Panel12.Controls.Add(Me.Label4)
        Me.Panel12.Controls.Add(Me.AccRialLabel1)
        Me.Panel12.Controls.Add(Me.Label30)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel12.Location = New System.Drawing.Point(0, 372)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel12.Size = New System.Drawing.Size(884, 34)
        Me.Panel12.TabIndex = 10
        '
        'lblBenefit
        '
        Me.lblBenefit.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblBenefit.Font = New System.Drawing.Font("B Yekan", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblBenefit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBenefit.Location = New System.Drawing.Point(30, 3)
        Me.lblBenefit.Name = "lblBenefit"
        Me.lblBenefit.ReadOnly = True
        Me.lblBenefit.Size = New System.Drawing.Size(158, 27)
        Me.lblBenefit.TabIndex = 7
        Me.lblBenefit.TabStop = False
        Me.lblBenefit.Text = "0"
        Me.lblBenefit.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label32.Location = New System.Drawing.Point(188, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(140, 28)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "سود خريد و فروش:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.Location = New System.Drawing.Point(328, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 28)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "ريال"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AccRialLabel2
        '
        Me.AccRialLabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.AccRialLabel2.Font = New System.Drawing.Font("B Yekan", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.AccRialLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AccRialLabel2.Location = New System.Drawing.Point(363, 3)
        Me.AccRialLabel2.Name = "AccRialLabel2"
        Me.AccRialLabel2.ReadOnly = True
        Me.AccRialLabel2.Size = New System.Drawing.Size(158, 27)
        Me.AccRialLabel2.TabIndex = 4
        Me.AccRialLabel2.TabStop = False
        Me.AccRialLabel2.Text = "0"
        Me.AccRialLabel2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label31.Location = New System.Drawing.Point(521, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(90, 28)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "جمع فروش:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(611, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 28)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "ريال"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AccRialLabel1
        '
        Me.AccRialLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.AccRialLabel1.Font = New System.Drawing.Font("B Yekan", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.AccRialLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AccRialLabel1.Location = New System.Drawing.Point(646, 3)
        Me.AccRialLabel1.Name = "AccRialLabel1"
        Me.AccRialLabel1.ReadOnly = True
        Me.AccRialLabel1.Size = New System.Drawing.Size(157, 27)
        Me.AccRialLabel1.TabIndex = 1
        Me.AccRialLabel1.TabStop = False
        Me.AccRialLabel1.Text = "0"
        Me.AccRialLabel1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label30.Location = New System.Drawing.Point(803, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(79, 28)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "جمع خريد:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.txtHamlePrice2)
        Me.Panel1.Controls.Add(Me.txtDriver)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.txtHamlePrice1)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 214)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Panel1.Size = New System.Drawing.Size(884, 36)
        Me.Panel1.TabIndex = 6
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label39.Location = New System.Drawing.Point(533, 4)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(113, 28)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "كرايه حمل فروش:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label35.Location = New System.Drawing.Point(769, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(113, 28)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "كرايه حمل خريد:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label22.Location = New System.Drawing.Point(503, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 28)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "ميانگين:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMean
        '
        Me.txtMean.AllowNegative = False
        Me.txtMean.AllowThousands = True
        Me.txtMean.BackColor = System.Drawing.Color.White
        Me.txtMean.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtMean.Location = New System.Drawing.Point(379, 3)
        Me.txtMean.MaxLength = 10
        Me.txtMean.Name = "txtMean"
        Me.txtMean.ReadOnly = True
        Me.txtMean.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMean.Size = New System.Drawing.Size(124, 27)
        Me.txtMean.TabIndex = 5
        Me.txtMean.TabStop = False
        Me.txtMean.Text = "0"
        Me.txtMean.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(313, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "وضعيت پرداخت:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.txtDescription)
        Me.Panel18.Controls.Add(Me.lblDescription)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(0, 282)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel18.Size = New System.Drawing.Size(884, 56)
        Me.Panel18.TabIndex = 8
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.lblDocDate)
        Me.Panel20.Controls.Add(Me.lblDocNum)
        Me.Panel20.Controls.Add(Me.Label5)
        Me.Panel20.Controls.Add(Me.NumDocNumber)
        Me.Panel20.Controls.Add(Me.Label40)
        Me.Panel20.Controls.Add(Me.cbBuyerPaid)
        Me.Panel20.Controls.Add(Me.cbSellerPaid)
        Me.Panel20.Controls.Add(Me.cbIsPermanent)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel20.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Panel20.Location = New System.Drawing.Point(0, 338)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel20.Size = New System.Drawing.Size(884, 34)
        Me.Panel20.TabIndex = 9
        '
        'NumDocNumber
        '
        Me.NumDocNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.NumDocNumber.Location = New System.Drawing.Point(711, 3)
        Me.NumDocNumber.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.NumDocNumber.Name = "NumDocNumber"
        Me.NumDocNumber.Size = New System.Drawing.Size(92, 27)
        Me.NumDocNumber.TabIndex = 1
        Me.NumDocNumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label40.Location = New System.Drawing.Point(803, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(79, 28)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "شماره &سند:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(329, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ضایعات:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZayeat
        '
        Me.txtZayeat.AllowNegative = False
        Me.txtZayeat.AllowThousands = True
        Me.txtZayeat.BackColor = System.Drawing.Color.White
        Me.txtZayeat.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtZayeat.Location = New System.Drawing.Point(205, 3)
        Me.txtZayeat.MaxLength = 15
        Me.txtZayeat.Name = "txtZayeat"
        Me.txtZayeat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtZayeat.Size = New System.Drawing.Size(124, 27)
        Me.txtZayeat.TabIndex = 7
        Me.txtZayeat.Text = "0"
        Me.txtZayeat.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtZayeat)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtMean)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.txtTotalCount)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.txtRequest)
        Me.Panel2.Controls.Add(Me.lblRequest)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Panel2.Location = New System.Drawing.Point(0, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel2.Size = New System.Drawing.Size(884, 34)
        Me.Panel2.TabIndex = 2
        '
        'frmChicken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(884, 446)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.pnlKeys)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1152, 798)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(900, 450)
        Me.Name = "frmChicken"
        Me.Text = "خريد و فروش مرغ زنده"
        Me.pnlKeys.ResumeLayout(False)
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.NumDocNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
