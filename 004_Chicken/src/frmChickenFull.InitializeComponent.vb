Partial Public Class frmChickenFull
    Inherits AccWin.AccTools.BaseForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate2 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate3 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate4 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate5 As DorraTia.PersianDate = New DorraTia.PersianDate()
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
        Me.txtRequest = New DorraTia.AccNumber()
        Me.txtSellPrice = New DorraTia.AccCurrency()
        Me.epMain = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.dsMain = New AccWinData.dsChicken()
        Me.acOrder = New AccWin.AccTools.AccAccountFull()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblOrder = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSource = New System.Windows.Forms.TextBox()
        Me.lblBuyer = New System.Windows.Forms.Label()
        Me.lblSeller = New System.Windows.Forms.Label()
        Me.lblRequest = New System.Windows.Forms.Label()
        Me.txtAddress = New AccWin.AccTools.QuickListTextbox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.txtOrderDate = New AccWin.AccTools.AccDateFull()
        Me.acSeller = New AccWin.AccTools.AccAccountFull()
        Me.acBuyer = New AccWin.AccTools.AccAccountFull()
        Me.txtBuyPrice = New DorraTia.AccCurrency()
        Me.lblBuy = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbBuyType = New System.Windows.Forms.ComboBox()
        Me.txtNumber = New DorraTia.AccNumber()
        Me.hsNumber = New System.Windows.Forms.HScrollBar()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtDestination = New System.Windows.Forms.TextBox()
        Me.lblDestination = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtHamlePrice1 = New DorraTia.AccCurrency()
        Me.cbCanceled = New System.Windows.Forms.CheckBox()
        Me.txtHamlePrice2 = New DorraTia.AccCurrency()
        Me.lblDocDate = New System.Windows.Forms.Label()
        Me.lblDocNum = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPrintCount = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miComplete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miCopyCity = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCopyDestination = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblAddressRem = New System.Windows.Forms.Label()
        Me.txtMelliCode = New System.Windows.Forms.TextBox()
        Me.lblMelliCode = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtFormPrice = New DorraTia.AccCurrency()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtBasePrice = New DorraTia.AccCurrency()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtUsedMean = New DorraTia.AccNumber()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtMean = New DorraTia.AccNumber()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtTotalCount = New DorraTia.AccNumber()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtCountBox = New DorraTia.AccNumber()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCountInBox = New DorraTia.AccNumber()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBuyPriceActual = New DorraTia.AccCurrency()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBuyPriceAdd = New DorraTia.AccCurrency()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtBuyDays = New DorraTia.AccCurrency()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtSellPriceActual = New DorraTia.AccCurrency()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtSellPriceAdd = New DorraTia.AccCurrency()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSellDays = New DorraTia.AccCurrency()
        Me.cbSellType = New System.Windows.Forms.ComboBox()
        Me.lblSell = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.acDriver = New AccWin.AccTools.AccAccountFull()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtTruckNo = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtBarName = New System.Windows.Forms.TextBox()
        Me.txtTruckTel = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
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
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtMorghdari = New System.Windows.Forms.TextBox()
        Me.lblMorghdari = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.btnSetConfigValues = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NumDocNumber = New DorraTia.azNumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.pnlKeys.SuspendLayout()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel20.SuspendLayout()
        CType(Me.NumDocNumber, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlKeys.Location = New System.Drawing.Point(0, 566)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(10, 1, 10, 1)
        Me.pnlKeys.Size = New System.Drawing.Size(784, 40)
        Me.pnlKeys.TabIndex = 16
        '
        'btnShowDoc
        '
        Me.btnShowDoc.BackColor = System.Drawing.Color.Transparent
        Me.btnShowDoc.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowDoc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShowDoc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShowDoc.Location = New System.Drawing.Point(166, 1)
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
        Me.btnComplete.Location = New System.Drawing.Point(279, 1)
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
        Me.btnPrint.Location = New System.Drawing.Point(417, 1)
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
        Me.btnDelete.Location = New System.Drawing.Point(514, 1)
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
        Me.btnSave.Location = New System.Drawing.Point(610, 1)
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
        Me.cbIsPermanent.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbIsPermanent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbIsPermanent.Location = New System.Drawing.Point(362, 2)
        Me.cbIsPermanent.Name = "cbIsPermanent"
        Me.cbIsPermanent.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.cbIsPermanent.Size = New System.Drawing.Size(98, 28)
        Me.cbIsPermanent.TabIndex = 3
        Me.cbIsPermanent.Text = "نهايي شده "
        Me.ToolTip1.SetToolTip(Me.cbIsPermanent, "در صورت انتخاب،  فقط توسط مدير سيستم قابل اصلاح خواهد بود.")
        Me.cbIsPermanent.UseVisualStyleBackColor = False
        '
        'cbSellerPaid
        '
        Me.cbSellerPaid.AutoSize = True
        Me.cbSellerPaid.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbSellerPaid.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbSellerPaid.Location = New System.Drawing.Point(565, 2)
        Me.cbSellerPaid.Name = "cbSellerPaid"
        Me.cbSellerPaid.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.cbSellerPaid.Size = New System.Drawing.Size(108, 28)
        Me.cbSellerPaid.TabIndex = 1
        Me.cbSellerPaid.Text = "پرداخت شده"
        Me.ToolTip1.SetToolTip(Me.cbSellerPaid, "در صورت انتخاب،  فرض اين است كه كل هزينه به فروشنده پرداخت شده است.")
        Me.cbSellerPaid.UseVisualStyleBackColor = True
        '
        'cbBuyerPaid
        '
        Me.cbBuyerPaid.AutoSize = True
        Me.cbBuyerPaid.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbBuyerPaid.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbBuyerPaid.Location = New System.Drawing.Point(460, 2)
        Me.cbBuyerPaid.Name = "cbBuyerPaid"
        Me.cbBuyerPaid.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.cbBuyerPaid.Size = New System.Drawing.Size(105, 28)
        Me.cbBuyerPaid.TabIndex = 2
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
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDescription.Size = New System.Drawing.Size(690, 23)
        Me.txtDescription.TabIndex = 1
        '
        'txtRequest
        '
        Me.txtRequest.AllowNegative = False
        Me.txtRequest.AllowThousands = True
        Me.txtRequest.BackColor = System.Drawing.Color.White
        Me.txtRequest.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtRequest.Location = New System.Drawing.Point(568, 2)
        Me.txtRequest.MaxLength = 15
        Me.txtRequest.Name = "txtRequest"
        Me.txtRequest.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtRequest.Size = New System.Drawing.Size(124, 27)
        Me.txtRequest.TabIndex = 1
        Me.txtRequest.Text = "0"
        Me.txtRequest.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtSellPrice
        '
        Me.txtSellPrice.AllowNegative = False
        Me.txtSellPrice.AllowThousands = True
        Me.txtSellPrice.BackColor = System.Drawing.Color.White
        Me.txtSellPrice.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSellPrice.Location = New System.Drawing.Point(396, 2)
        Me.txtSellPrice.MaxLength = 15
        Me.txtSellPrice.Name = "txtSellPrice"
        Me.txtSellPrice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSellPrice.Size = New System.Drawing.Size(79, 27)
        Me.txtSellPrice.TabIndex = 3
        Me.txtSellPrice.Text = "0"
        Me.txtSellPrice.Value = New Decimal(New Integer() {0, 0, 0, 0})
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
        Me.acOrder.CodeType = AccWin.AccTools.AccTypes.CodeTypes.None
        Me.acOrder.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acOrder.ControlIDs = Nothing
        Me.acOrder.Detail1IDs = Nothing
        Me.acOrder.Detail2IDs = Nothing
        Me.acOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acOrder.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.acOrder.Location = New System.Drawing.Point(2, 2)
        Me.acOrder.Name = "acOrder"
        Me.acOrder.ReadOnly = False
        Me.acOrder.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acOrder.RemaiderLabel = "مانده:"
        Me.acOrder.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acOrder.SelectedRow = Nothing
        Me.acOrder.SelectionLevel = 0
        Me.acOrder.SelectLeaf = True
        Me.acOrder.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acOrder.ShowList = True
        Me.acOrder.ShowRemainder = False
        Me.acOrder.ShowSellectType = False
        Me.acOrder.Size = New System.Drawing.Size(690, 28)
        Me.acOrder.TabIndex = 1
        Me.acOrder.TotalIDs = Nothing
        '
        'lblDescription
        '
        Me.lblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDescription.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDescription.Location = New System.Drawing.Point(692, 2)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(90, 31)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "تو&ضيحات:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOrder
        '
        Me.lblOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblOrder.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblOrder.Location = New System.Drawing.Point(692, 2)
        Me.lblOrder.Name = "lblOrder"
        Me.lblOrder.Size = New System.Drawing.Size(90, 28)
        Me.lblOrder.TabIndex = 0
        Me.lblOrder.Text = "كالا:"
        Me.lblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.Location = New System.Drawing.Point(692, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(3)
        Me.Label9.Size = New System.Drawing.Size(90, 28)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "شـماره:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label11.Location = New System.Drawing.Point(539, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(3)
        Me.Label11.Size = New System.Drawing.Size(40, 21)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "تاريخ:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSource
        '
        Me.txtSource.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtSource.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtSource.BackColor = System.Drawing.Color.White
        Me.txtSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSource.Location = New System.Drawing.Point(2, 2)
        Me.txtSource.MaxLength = 100
        Me.txtSource.Name = "txtSource"
        Me.txtSource.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSource.Size = New System.Drawing.Size(690, 27)
        Me.txtSource.TabIndex = 1
        '
        'lblBuyer
        '
        Me.lblBuyer.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblBuyer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblBuyer.Location = New System.Drawing.Point(692, 2)
        Me.lblBuyer.Name = "lblBuyer"
        Me.lblBuyer.Size = New System.Drawing.Size(90, 28)
        Me.lblBuyer.TabIndex = 0
        Me.lblBuyer.Text = "خريـدار:"
        Me.lblBuyer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSeller
        '
        Me.lblSeller.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSeller.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSeller.Location = New System.Drawing.Point(692, 2)
        Me.lblSeller.Name = "lblSeller"
        Me.lblSeller.Size = New System.Drawing.Size(90, 28)
        Me.lblSeller.TabIndex = 0
        Me.lblSeller.Text = "فروشنده:"
        Me.lblSeller.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRequest
        '
        Me.lblRequest.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRequest.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblRequest.Location = New System.Drawing.Point(692, 2)
        Me.lblRequest.Name = "lblRequest"
        Me.lblRequest.Size = New System.Drawing.Size(90, 28)
        Me.lblRequest.TabIndex = 0
        Me.lblRequest.Text = "وزن كل:"
        Me.lblRequest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress.Conn = Nothing
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(2, 2)
        Me.txtAddress.MaxLength = 500
        Me.txtAddress.MinLenToShow = 25
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Reload = True
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.ShowSelectionList = True
        Me.txtAddress.Size = New System.Drawing.Size(690, 45)
        Me.txtAddress.TabIndex = 1
        Me.txtAddress.TableName = ""
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAddress.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblAddress.Location = New System.Drawing.Point(0, 0)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(90, 31)
        Me.lblAddress.TabIndex = 0
        Me.lblAddress.Text = " آدرس:"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOrderDate
        '
        Me.txtOrderDate.BackColor = System.Drawing.SystemColors.Control
        PersianDate1.GeorgianStr = "2007/01/25"
        PersianDate1.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        PersianDate1.Ticks = CType(633053171614210000, Long)
        Me.txtOrderDate.DateValue = PersianDate1
        Me.txtOrderDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtOrderDate.GeorgianStr = "2007/01/25"
        Me.txtOrderDate.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        Me.txtOrderDate.IsShamsi = True
        Me.txtOrderDate.Location = New System.Drawing.Point(386, 2)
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
        Me.acSeller.CodeType = AccWin.AccTools.AccTypes.CodeTypes.None
        Me.acSeller.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acSeller.ControlIDs = Nothing
        Me.acSeller.Detail1IDs = Nothing
        Me.acSeller.Detail2IDs = Nothing
        Me.acSeller.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acSeller.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.acSeller.Location = New System.Drawing.Point(2, 2)
        Me.acSeller.Name = "acSeller"
        Me.acSeller.ReadOnly = False
        Me.acSeller.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acSeller.RemaiderLabel = "مانده:"
        Me.acSeller.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acSeller.SelectedRow = Nothing
        Me.acSeller.SelectionLevel = 0
        Me.acSeller.SelectLeaf = True
        Me.acSeller.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acSeller.ShowList = True
        Me.acSeller.ShowRemainder = False
        Me.acSeller.ShowSellectType = False
        Me.acSeller.Size = New System.Drawing.Size(690, 28)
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
        Me.acBuyer.CodeType = AccWin.AccTools.AccTypes.CodeTypes.None
        Me.acBuyer.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acBuyer.ControlIDs = Nothing
        Me.acBuyer.Detail1IDs = Nothing
        Me.acBuyer.Detail2IDs = Nothing
        Me.acBuyer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acBuyer.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.acBuyer.Location = New System.Drawing.Point(2, 2)
        Me.acBuyer.Name = "acBuyer"
        Me.acBuyer.ReadOnly = False
        Me.acBuyer.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acBuyer.RemaiderLabel = "مانده:"
        Me.acBuyer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acBuyer.SelectedRow = Nothing
        Me.acBuyer.SelectionLevel = 0
        Me.acBuyer.SelectLeaf = True
        Me.acBuyer.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acBuyer.ShowList = True
        Me.acBuyer.ShowRemainder = False
        Me.acBuyer.ShowSellectType = False
        Me.acBuyer.Size = New System.Drawing.Size(690, 28)
        Me.acBuyer.TabIndex = 1
        Me.acBuyer.TotalIDs = Nothing
        '
        'txtBuyPrice
        '
        Me.txtBuyPrice.AllowNegative = False
        Me.txtBuyPrice.AllowThousands = True
        Me.txtBuyPrice.BackColor = System.Drawing.Color.White
        Me.txtBuyPrice.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuyPrice.Location = New System.Drawing.Point(396, 2)
        Me.txtBuyPrice.MaxLength = 15
        Me.txtBuyPrice.Name = "txtBuyPrice"
        Me.txtBuyPrice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBuyPrice.Size = New System.Drawing.Size(79, 27)
        Me.txtBuyPrice.TabIndex = 3
        Me.txtBuyPrice.Text = "0"
        Me.txtBuyPrice.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblBuy
        '
        Me.lblBuy.BackColor = System.Drawing.Color.Transparent
        Me.lblBuy.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblBuy.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblBuy.Location = New System.Drawing.Point(692, 2)
        Me.lblBuy.Name = "lblBuy"
        Me.lblBuy.Size = New System.Drawing.Size(90, 28)
        Me.lblBuy.TabIndex = 0
        Me.lblBuy.Text = " خريد:"
        Me.lblBuy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label19.Location = New System.Drawing.Point(475, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 28)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "في:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbBuyType
        '
        Me.cbBuyType.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbBuyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBuyType.DropDownWidth = 56
        Me.cbBuyType.Items.AddRange(New Object() {"واريزي", "نقدي (10 روزه)", "يك ماهه", "دو ماهه", "سه ماهه", "چند روزه", "تحويلي", "نامشخص"})
        Me.cbBuyType.Location = New System.Drawing.Point(557, 2)
        Me.cbBuyType.Name = "cbBuyType"
        Me.cbBuyType.Size = New System.Drawing.Size(135, 27)
        Me.cbBuyType.TabIndex = 1
        '
        'txtNumber
        '
        Me.txtNumber.AllowNegative = False
        Me.txtNumber.AllowThousands = True
        Me.txtNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumber.BackColor = System.Drawing.Color.White
        Me.txtNumber.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtNumber.Location = New System.Drawing.Point(595, 4)
        Me.txtNumber.MaxLength = 6
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNumber.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNumber.Size = New System.Drawing.Size(81, 27)
        Me.txtNumber.TabIndex = 1
        Me.txtNumber.Text = "0"
        Me.txtNumber.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'hsNumber
        '
        Me.hsNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.hsNumber.LargeChange = 1
        Me.hsNumber.Location = New System.Drawing.Point(579, 2)
        Me.hsNumber.Maximum = 2147483647
        Me.hsNumber.Minimum = 1
        Me.hsNumber.Name = "hsNumber"
        Me.hsNumber.Size = New System.Drawing.Size(113, 28)
        Me.hsNumber.TabIndex = 2
        Me.hsNumber.Value = 1
        '
        'txtCity
        '
        Me.txtCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtCity.BackColor = System.Drawing.Color.White
        Me.txtCity.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtCity.Location = New System.Drawing.Point(376, 2)
        Me.txtCity.MaxLength = 50
        Me.txtCity.Name = "txtCity"
        Me.txtCity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCity.Size = New System.Drawing.Size(136, 27)
        Me.txtCity.TabIndex = 3
        '
        'lblCity
        '
        Me.lblCity.BackColor = System.Drawing.Color.Transparent
        Me.lblCity.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCity.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCity.Location = New System.Drawing.Point(512, 2)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(67, 28)
        Me.lblCity.TabIndex = 2
        Me.lblCity.Text = "شهـــر:"
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDestination
        '
        Me.txtDestination.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtDestination.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtDestination.BackColor = System.Drawing.Color.White
        Me.txtDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDestination.Location = New System.Drawing.Point(2, 2)
        Me.txtDestination.MaxLength = 50
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDestination.Size = New System.Drawing.Size(25, 27)
        Me.txtDestination.TabIndex = 5
        '
        'lblDestination
        '
        Me.lblDestination.BackColor = System.Drawing.Color.Transparent
        Me.lblDestination.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDestination.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDestination.Location = New System.Drawing.Point(27, 2)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.Size = New System.Drawing.Size(112, 28)
        Me.lblDestination.TabIndex = 4
        Me.lblDestination.Text = "مقصـد(كشتارگاه):"
        Me.lblDestination.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.txtHamlePrice1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtHamlePrice1.Location = New System.Drawing.Point(332, 2)
        Me.txtHamlePrice1.Name = "txtHamlePrice1"
        Me.txtHamlePrice1.Size = New System.Drawing.Size(124, 27)
        Me.txtHamlePrice1.TabIndex = 3
        Me.txtHamlePrice1.Text = "0"
        Me.ToolTip1.SetToolTip(Me.txtHamlePrice1, "كرايه حمل")
        Me.txtHamlePrice1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cbCanceled
        '
        Me.cbCanceled.AutoSize = True
        Me.cbCanceled.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbCanceled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cbCanceled.Location = New System.Drawing.Point(57, 3)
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
        Me.txtHamlePrice2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtHamlePrice2.Location = New System.Drawing.Point(96, 2)
        Me.txtHamlePrice2.Name = "txtHamlePrice2"
        Me.txtHamlePrice2.Size = New System.Drawing.Size(123, 27)
        Me.txtHamlePrice2.TabIndex = 5
        Me.txtHamlePrice2.Text = "0"
        Me.ToolTip1.SetToolTip(Me.txtHamlePrice2, "كرايه حمل")
        Me.txtHamlePrice2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblDocDate
        '
        Me.lblDocDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblDocDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDocDate.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDocDate.Location = New System.Drawing.Point(173, 3)
        Me.lblDocDate.Name = "lblDocDate"
        Me.lblDocDate.Size = New System.Drawing.Size(285, 28)
        Me.lblDocDate.TabIndex = 26
        Me.lblDocDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDocDate, "تاريخ سند")
        '
        'lblDocNum
        '
        Me.lblDocNum.BackColor = System.Drawing.SystemColors.Control
        Me.lblDocNum.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDocNum.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDocNum.Location = New System.Drawing.Point(458, 3)
        Me.lblDocNum.Name = "lblDocNum"
        Me.lblDocNum.Size = New System.Drawing.Size(95, 28)
        Me.lblDocNum.TabIndex = 25
        Me.lblDocNum.Text = "0"
        Me.lblDocNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDocNum, "تعداد بندهاي سند")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 2)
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
        Me.lblPrintCount.Location = New System.Drawing.Point(2, 2)
        Me.lblPrintCount.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPrintCount.Name = "lblPrintCount"
        Me.lblPrintCount.Size = New System.Drawing.Size(18, 26)
        Me.lblPrintCount.TabIndex = 10
        Me.lblPrintCount.Text = "0"
        Me.lblPrintCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miComplete, Me.miSave, Me.miDelete, Me.miCancel, Me.ToolStripMenuItem1, Me.miCopyCity, Me.miCopyDestination})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(184, 142)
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
        'miCopyCity
        '
        Me.miCopyCity.Name = "miCopyCity"
        Me.miCopyCity.ShortcutKeyDisplayString = "ش+Ctrl"
        Me.miCopyCity.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.miCopyCity.Size = New System.Drawing.Size(183, 22)
        Me.miCopyCity.Text = "كپي شهر"
        '
        'miCopyDestination
        '
        Me.miCopyDestination.Name = "miCopyDestination"
        Me.miCopyDestination.ShortcutKeyDisplayString = "م+Ctrl"
        Me.miCopyDestination.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.miCopyDestination.Size = New System.Drawing.Size(183, 22)
        Me.miCopyDestination.Text = "كپي گیرنده"
        '
        'lblAddressRem
        '
        Me.lblAddressRem.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAddressRem.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAddressRem.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lblAddressRem.Location = New System.Drawing.Point(0, 22)
        Me.lblAddressRem.Name = "lblAddressRem"
        Me.lblAddressRem.Size = New System.Drawing.Size(90, 23)
        Me.lblAddressRem.TabIndex = 1
        Me.lblAddressRem.Text = "250"
        Me.lblAddressRem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMelliCode
        '
        Me.txtMelliCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtMelliCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtMelliCode.BackColor = System.Drawing.Color.White
        Me.txtMelliCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtMelliCode.Enabled = False
        Me.txtMelliCode.Location = New System.Drawing.Point(579, 2)
        Me.txtMelliCode.MaxLength = 15
        Me.txtMelliCode.Name = "txtMelliCode"
        Me.txtMelliCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMelliCode.Size = New System.Drawing.Size(113, 27)
        Me.txtMelliCode.TabIndex = 1
        Me.txtMelliCode.Visible = False
        '
        'lblMelliCode
        '
        Me.lblMelliCode.BackColor = System.Drawing.Color.Transparent
        Me.lblMelliCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMelliCode.Enabled = False
        Me.lblMelliCode.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMelliCode.Location = New System.Drawing.Point(692, 2)
        Me.lblMelliCode.Name = "lblMelliCode"
        Me.lblMelliCode.Size = New System.Drawing.Size(90, 28)
        Me.lblMelliCode.TabIndex = 0
        Me.lblMelliCode.Text = "شناسه ملـي:"
        Me.lblMelliCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMelliCode.Visible = False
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
        Me.Panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel4.Size = New System.Drawing.Size(784, 32)
        Me.Panel4.TabIndex = 0
        '
        'txtFormPrice
        '
        Me.txtFormPrice.AllowNegative = False
        Me.txtFormPrice.AllowThousands = True
        Me.txtFormPrice.BackColor = System.Drawing.Color.White
        Me.txtFormPrice.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtFormPrice.Location = New System.Drawing.Point(111, 2)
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
        Me.Label38.Location = New System.Drawing.Point(201, 2)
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
        Me.txtBasePrice.Location = New System.Drawing.Point(234, 2)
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
        Me.Label36.Location = New System.Drawing.Point(324, 2)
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
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel5.Location = New System.Drawing.Point(0, 32)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel5.Size = New System.Drawing.Size(784, 32)
        Me.Panel5.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.acSeller)
        Me.Panel6.Controls.Add(Me.lblSeller)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel6.Location = New System.Drawing.Point(0, 64)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel6.Size = New System.Drawing.Size(784, 32)
        Me.Panel6.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.acBuyer)
        Me.Panel7.Controls.Add(Me.lblBuyer)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel7.Location = New System.Drawing.Point(0, 96)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel7.Size = New System.Drawing.Size(784, 32)
        Me.Panel7.TabIndex = 3
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.txtUsedMean)
        Me.Panel8.Controls.Add(Me.Label23)
        Me.Panel8.Controls.Add(Me.txtMean)
        Me.Panel8.Controls.Add(Me.Label22)
        Me.Panel8.Controls.Add(Me.txtTotalCount)
        Me.Panel8.Controls.Add(Me.Label20)
        Me.Panel8.Controls.Add(Me.txtCountBox)
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Controls.Add(Me.txtCountInBox)
        Me.Panel8.Controls.Add(Me.Label14)
        Me.Panel8.Controls.Add(Me.Label13)
        Me.Panel8.Controls.Add(Me.txtRequest)
        Me.Panel8.Controls.Add(Me.lblRequest)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel8.Location = New System.Drawing.Point(0, 128)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel8.Size = New System.Drawing.Size(784, 32)
        Me.Panel8.TabIndex = 4
        '
        'txtUsedMean
        '
        Me.txtUsedMean.AllowNegative = False
        Me.txtUsedMean.AllowThousands = True
        Me.txtUsedMean.BackColor = System.Drawing.Color.White
        Me.txtUsedMean.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtUsedMean.Location = New System.Drawing.Point(-82, 2)
        Me.txtUsedMean.MaxLength = 10
        Me.txtUsedMean.Name = "txtUsedMean"
        Me.txtUsedMean.ReadOnly = True
        Me.txtUsedMean.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtUsedMean.Size = New System.Drawing.Size(84, 27)
        Me.txtUsedMean.TabIndex = 12
        Me.txtUsedMean.TabStop = False
        Me.txtUsedMean.Text = "0"
        Me.txtUsedMean.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label23.Location = New System.Drawing.Point(2, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 28)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "ميانگين موثر:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMean
        '
        Me.txtMean.AllowNegative = False
        Me.txtMean.AllowThousands = True
        Me.txtMean.BackColor = System.Drawing.Color.White
        Me.txtMean.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtMean.Location = New System.Drawing.Point(86, 2)
        Me.txtMean.MaxLength = 10
        Me.txtMean.Name = "txtMean"
        Me.txtMean.ReadOnly = True
        Me.txtMean.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMean.Size = New System.Drawing.Size(85, 27)
        Me.txtMean.TabIndex = 10
        Me.txtMean.TabStop = False
        Me.txtMean.Text = "0"
        Me.txtMean.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label22.Location = New System.Drawing.Point(171, 2)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 28)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "ميانگين:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalCount
        '
        Me.txtTotalCount.AllowNegative = False
        Me.txtTotalCount.AllowThousands = True
        Me.txtTotalCount.BackColor = System.Drawing.Color.White
        Me.txtTotalCount.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtTotalCount.Location = New System.Drawing.Point(227, 2)
        Me.txtTotalCount.MaxLength = 10
        Me.txtTotalCount.Name = "txtTotalCount"
        Me.txtTotalCount.ReadOnly = True
        Me.txtTotalCount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTotalCount.Size = New System.Drawing.Size(85, 27)
        Me.txtTotalCount.TabIndex = 8
        Me.txtTotalCount.Text = "0"
        Me.txtTotalCount.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label20.Location = New System.Drawing.Point(312, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 28)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "="
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCountBox
        '
        Me.txtCountBox.AllowNegative = False
        Me.txtCountBox.AllowThousands = True
        Me.txtCountBox.BackColor = System.Drawing.Color.White
        Me.txtCountBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtCountBox.Location = New System.Drawing.Point(334, 2)
        Me.txtCountBox.MaxLength = 5
        Me.txtCountBox.Name = "txtCountBox"
        Me.txtCountBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCountBox.Size = New System.Drawing.Size(63, 27)
        Me.txtCountBox.TabIndex = 6
        Me.txtCountBox.Text = "0"
        Me.txtCountBox.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label15.Location = New System.Drawing.Point(397, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 28)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "x"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCountInBox
        '
        Me.txtCountInBox.AllowNegative = False
        Me.txtCountInBox.AllowThousands = True
        Me.txtCountInBox.BackColor = System.Drawing.Color.White
        Me.txtCountInBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtCountInBox.Location = New System.Drawing.Point(420, 2)
        Me.txtCountInBox.MaxLength = 2
        Me.txtCountInBox.Name = "txtCountInBox"
        Me.txtCountInBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCountInBox.Size = New System.Drawing.Size(37, 27)
        Me.txtCountInBox.TabIndex = 4
        Me.txtCountInBox.Text = "0"
        Me.txtCountInBox.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.Location = New System.Drawing.Point(457, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 28)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "تعداد:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.Location = New System.Drawing.Point(507, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 28)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "كيلو گرم"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label1)
        Me.Panel9.Controls.Add(Me.txtBuyPriceActual)
        Me.Panel9.Controls.Add(Me.Label24)
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Controls.Add(Me.txtBuyPriceAdd)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.txtBuyPrice)
        Me.Panel9.Controls.Add(Me.Label19)
        Me.Panel9.Controls.Add(Me.txtBuyDays)
        Me.Panel9.Controls.Add(Me.cbBuyType)
        Me.Panel9.Controls.Add(Me.lblBuy)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel9.Location = New System.Drawing.Point(0, 160)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel9.Size = New System.Drawing.Size(784, 32)
        Me.Panel9.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(-100, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 28)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "ريال"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuyPriceActual
        '
        Me.txtBuyPriceActual.AllowNegative = False
        Me.txtBuyPriceActual.AllowThousands = True
        Me.txtBuyPriceActual.BackColor = System.Drawing.Color.White
        Me.txtBuyPriceActual.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuyPriceActual.Location = New System.Drawing.Point(-65, 2)
        Me.txtBuyPriceActual.MaxLength = 15
        Me.txtBuyPriceActual.Name = "txtBuyPriceActual"
        Me.txtBuyPriceActual.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBuyPriceActual.Size = New System.Drawing.Size(95, 27)
        Me.txtBuyPriceActual.TabIndex = 9
        Me.txtBuyPriceActual.TabStop = False
        Me.txtBuyPriceActual.Text = "0"
        Me.txtBuyPriceActual.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label24.Location = New System.Drawing.Point(30, 2)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 28)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "في موثر:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(90, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 28)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "ريال"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuyPriceAdd
        '
        Me.txtBuyPriceAdd.AllowNegative = False
        Me.txtBuyPriceAdd.AllowThousands = True
        Me.txtBuyPriceAdd.BackColor = System.Drawing.Color.White
        Me.txtBuyPriceAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuyPriceAdd.Location = New System.Drawing.Point(125, 2)
        Me.txtBuyPriceAdd.MaxLength = 15
        Me.txtBuyPriceAdd.Name = "txtBuyPriceAdd"
        Me.txtBuyPriceAdd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBuyPriceAdd.Size = New System.Drawing.Size(79, 27)
        Me.txtBuyPriceAdd.TabIndex = 6
        Me.txtBuyPriceAdd.Text = "0"
        Me.txtBuyPriceAdd.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(204, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(157, 28)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "تأثير ميانگين و شيوه خريد:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.Location = New System.Drawing.Point(361, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 28)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "ريال"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuyDays
        '
        Me.txtBuyDays.AllowNegative = False
        Me.txtBuyDays.AllowThousands = True
        Me.txtBuyDays.BackColor = System.Drawing.Color.White
        Me.txtBuyDays.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuyDays.Location = New System.Drawing.Point(514, 2)
        Me.txtBuyDays.MaxLength = 15
        Me.txtBuyDays.Name = "txtBuyDays"
        Me.txtBuyDays.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBuyDays.Size = New System.Drawing.Size(43, 27)
        Me.txtBuyDays.TabIndex = 11
        Me.txtBuyDays.Text = "180"
        Me.txtBuyDays.Value = New Decimal(New Integer() {180, 0, 0, 0})
        Me.txtBuyDays.Visible = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label25)
        Me.Panel10.Controls.Add(Me.txtSellPriceActual)
        Me.Panel10.Controls.Add(Me.Label26)
        Me.Panel10.Controls.Add(Me.Label27)
        Me.Panel10.Controls.Add(Me.txtSellPriceAdd)
        Me.Panel10.Controls.Add(Me.Label28)
        Me.Panel10.Controls.Add(Me.Label29)
        Me.Panel10.Controls.Add(Me.txtSellPrice)
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.txtSellDays)
        Me.Panel10.Controls.Add(Me.cbSellType)
        Me.Panel10.Controls.Add(Me.lblSell)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel10.Location = New System.Drawing.Point(0, 192)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel10.Size = New System.Drawing.Size(784, 32)
        Me.Panel10.TabIndex = 6
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label25.Location = New System.Drawing.Point(-100, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 28)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "ريال"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellPriceActual
        '
        Me.txtSellPriceActual.AllowNegative = False
        Me.txtSellPriceActual.AllowThousands = True
        Me.txtSellPriceActual.BackColor = System.Drawing.Color.White
        Me.txtSellPriceActual.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSellPriceActual.Location = New System.Drawing.Point(-65, 2)
        Me.txtSellPriceActual.MaxLength = 15
        Me.txtSellPriceActual.Name = "txtSellPriceActual"
        Me.txtSellPriceActual.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSellPriceActual.Size = New System.Drawing.Size(95, 27)
        Me.txtSellPriceActual.TabIndex = 9
        Me.txtSellPriceActual.TabStop = False
        Me.txtSellPriceActual.Text = "0"
        Me.txtSellPriceActual.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label26.Location = New System.Drawing.Point(30, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 28)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "في موثر:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label27.Location = New System.Drawing.Point(90, 2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 28)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "ريال"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellPriceAdd
        '
        Me.txtSellPriceAdd.AllowNegative = False
        Me.txtSellPriceAdd.AllowThousands = True
        Me.txtSellPriceAdd.BackColor = System.Drawing.Color.White
        Me.txtSellPriceAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSellPriceAdd.Location = New System.Drawing.Point(125, 2)
        Me.txtSellPriceAdd.MaxLength = 15
        Me.txtSellPriceAdd.Name = "txtSellPriceAdd"
        Me.txtSellPriceAdd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSellPriceAdd.Size = New System.Drawing.Size(79, 27)
        Me.txtSellPriceAdd.TabIndex = 6
        Me.txtSellPriceAdd.Text = "0"
        Me.txtSellPriceAdd.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label28.Location = New System.Drawing.Point(204, 2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(157, 28)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "تأثير ميانگين و شيوه فروش:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label29.Location = New System.Drawing.Point(361, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 28)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "ريال"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.Location = New System.Drawing.Point(475, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 28)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "في:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSellDays
        '
        Me.txtSellDays.AllowNegative = False
        Me.txtSellDays.AllowThousands = True
        Me.txtSellDays.BackColor = System.Drawing.Color.White
        Me.txtSellDays.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSellDays.Location = New System.Drawing.Point(514, 2)
        Me.txtSellDays.MaxLength = 15
        Me.txtSellDays.Name = "txtSellDays"
        Me.txtSellDays.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSellDays.Size = New System.Drawing.Size(43, 27)
        Me.txtSellDays.TabIndex = 12
        Me.txtSellDays.Text = "0"
        Me.txtSellDays.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSellDays.Visible = False
        '
        'cbSellType
        '
        Me.cbSellType.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbSellType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSellType.DropDownWidth = 56
        Me.cbSellType.Items.AddRange(New Object() {"واريزي", "نقدي (10 روزه)", "يك ماهه", "دو ماهه", "سه ماهه", "چند روزه", "تحويلي", "نامشخص"})
        Me.cbSellType.Location = New System.Drawing.Point(557, 2)
        Me.cbSellType.Name = "cbSellType"
        Me.cbSellType.Size = New System.Drawing.Size(135, 27)
        Me.cbSellType.TabIndex = 1
        '
        'lblSell
        '
        Me.lblSell.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSell.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSell.Location = New System.Drawing.Point(692, 2)
        Me.lblSell.Name = "lblSell"
        Me.lblSell.Size = New System.Drawing.Size(90, 28)
        Me.lblSell.TabIndex = 0
        Me.lblSell.Text = "فروش:"
        Me.lblSell.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel3.Controls.Add(Me.acDriver)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.txtTruckNo)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.txtBarName)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 224)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel3.Size = New System.Drawing.Size(784, 32)
        Me.Panel3.TabIndex = 7
        '
        'acDriver
        '
        Me.acDriver.AccTotal = Nothing
        Me.acDriver.AccType = 23
        Me.acDriver.AutohideButtons = False
        Me.acDriver.BackColor = System.Drawing.SystemColors.Control
        Me.acDriver.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acDriver.CodeType = AccWin.AccTools.AccTypes.CodeTypes.None
        Me.acDriver.CommType = AccWin.AccTools.AccTypes.CommitteeType1.None
        Me.acDriver.ControlIDs = Nothing
        Me.acDriver.Detail1IDs = Nothing
        Me.acDriver.Detail2IDs = Nothing
        Me.acDriver.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acDriver.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acDriver.Location = New System.Drawing.Point(447, 2)
        Me.acDriver.Name = "acDriver"
        Me.acDriver.ReadOnly = False
        Me.acDriver.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acDriver.RemaiderLabel = "مانده:"
        Me.acDriver.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acDriver.SelectedRow = Nothing
        Me.acDriver.SelectionLevel = 0
        Me.acDriver.SelectLeaf = True
        Me.acDriver.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acDriver.ShowList = True
        Me.acDriver.ShowRemainder = False
        Me.acDriver.ShowSellectType = False
        Me.acDriver.Size = New System.Drawing.Size(245, 28)
        Me.acDriver.TabIndex = 1
        Me.acDriver.TotalIDs = Nothing
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(345, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 28)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "شماره خودرو:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label37.Location = New System.Drawing.Point(692, 2)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(90, 28)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "راننده:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTruckNo
        '
        Me.txtTruckNo.BackColor = System.Drawing.Color.White
        Me.txtTruckNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtTruckNo.Location = New System.Drawing.Point(222, 2)
        Me.txtTruckNo.MaxLength = 25
        Me.txtTruckNo.Name = "txtTruckNo"
        Me.txtTruckNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTruckNo.Size = New System.Drawing.Size(123, 27)
        Me.txtTruckNo.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label33.Location = New System.Drawing.Point(126, 2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 28)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "بارنا&مه:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBarName
        '
        Me.txtBarName.BackColor = System.Drawing.Color.White
        Me.txtBarName.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtBarName.Location = New System.Drawing.Point(2, 2)
        Me.txtBarName.MaxLength = 25
        Me.txtBarName.Name = "txtBarName"
        Me.txtBarName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBarName.Size = New System.Drawing.Size(124, 27)
        Me.txtBarName.TabIndex = 5
        '
        'txtTruckTel
        '
        Me.txtTruckTel.BackColor = System.Drawing.Color.White
        Me.txtTruckTel.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtTruckTel.Location = New System.Drawing.Point(568, 2)
        Me.txtTruckTel.MaxLength = 50
        Me.txtTruckTel.Name = "txtTruckTel"
        Me.txtTruckTel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTruckTel.Size = New System.Drawing.Size(124, 27)
        Me.txtTruckTel.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.Location = New System.Drawing.Point(692, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 28)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "تل&فن راننده:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDriver
        '
        Me.txtDriver.BackColor = System.Drawing.Color.White
        Me.txtDriver.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtDriver.Location = New System.Drawing.Point(2, 2)
        Me.txtDriver.MaxLength = 25
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDriver.Size = New System.Drawing.Size(31, 27)
        Me.txtDriver.TabIndex = 6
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
        Me.Panel11.Location = New System.Drawing.Point(0, 320)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel11.Size = New System.Drawing.Size(784, 30)
        Me.Panel11.TabIndex = 10
        '
        'txtCancelDate
        '
        Me.txtCancelDate.BackColor = System.Drawing.SystemColors.Control
        PersianDate2.GeorgianStr = "2007/01/25"
        PersianDate2.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        PersianDate2.Ticks = CType(633053171614210000, Long)
        Me.txtCancelDate.DateValue = PersianDate2
        Me.txtCancelDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtCancelDate.Enabled = False
        Me.txtCancelDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtCancelDate.GeorgianStr = "2007/01/25"
        Me.txtCancelDate.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        Me.txtCancelDate.IsShamsi = True
        Me.txtCancelDate.Location = New System.Drawing.Point(-71, 3)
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
        PersianDate3.GeorgianStr = "2007/01/25"
        PersianDate3.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        PersianDate3.Ticks = CType(633053171614210000, Long)
        Me.txtSellEndDate.DateValue = PersianDate3
        Me.txtSellEndDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSellEndDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSellEndDate.GeorgianStr = "2007/01/25"
        Me.txtSellEndDate.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        Me.txtSellEndDate.IsShamsi = True
        Me.txtSellEndDate.Location = New System.Drawing.Point(136, 3)
        Me.txtSellEndDate.Mask = "00/00/00"
        Me.txtSellEndDate.Name = "txtSellEndDate"
        Me.txtSellEndDate.ReadOnly = False
        Me.txtSellEndDate.Size = New System.Drawing.Size(128, 24)
        Me.txtSellEndDate.TabIndex = 5
        '
        'lblSellDate
        '
        Me.lblSellDate.AutoSize = True
        Me.lblSellDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSellDate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSellDate.Location = New System.Drawing.Point(264, 3)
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
        PersianDate4.GeorgianStr = "2007/01/25"
        PersianDate4.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        PersianDate4.Ticks = CType(633053171614210000, Long)
        Me.txtBuyEndDate.DateValue = PersianDate4
        Me.txtBuyEndDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuyEndDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBuyEndDate.GeorgianStr = "2007/01/25"
        Me.txtBuyEndDate.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        Me.txtBuyEndDate.IsShamsi = True
        Me.txtBuyEndDate.Location = New System.Drawing.Point(344, 3)
        Me.txtBuyEndDate.Mask = "00/00/00"
        Me.txtBuyEndDate.Name = "txtBuyEndDate"
        Me.txtBuyEndDate.ReadOnly = False
        Me.txtBuyEndDate.Size = New System.Drawing.Size(128, 24)
        Me.txtBuyEndDate.TabIndex = 3
        Me.txtBuyEndDate.TabStop = False
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.Location = New System.Drawing.Point(472, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label12.Size = New System.Drawing.Size(92, 24)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "سررسيد خريد:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSendDate
        '
        Me.txtSendDate.BackColor = System.Drawing.SystemColors.Control
        PersianDate5.GeorgianStr = "2007/01/25"
        PersianDate5.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        PersianDate5.Ticks = CType(633053171614210000, Long)
        Me.txtSendDate.DateValue = PersianDate5
        Me.txtSendDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSendDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSendDate.GeorgianStr = "2007/01/25"
        Me.txtSendDate.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        Me.txtSendDate.IsShamsi = True
        Me.txtSendDate.Location = New System.Drawing.Point(564, 3)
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
        Me.Label16.Location = New System.Drawing.Point(692, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 24)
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
        Me.Panel12.Location = New System.Drawing.Point(0, 532)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel12.Size = New System.Drawing.Size(784, 34)
        Me.Panel12.TabIndex = 11
        '
        'lblBenefit
        '
        Me.lblBenefit.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblBenefit.Font = New System.Drawing.Font("B Yekan", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblBenefit.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblBenefit.Location = New System.Drawing.Point(-81, 3)
        Me.lblBenefit.Name = "lblBenefit"
        Me.lblBenefit.ReadOnly = True
        Me.lblBenefit.Size = New System.Drawing.Size(157, 27)
        Me.lblBenefit.TabIndex = 7
        Me.lblBenefit.Text = "0"
        Me.lblBenefit.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label32.Location = New System.Drawing.Point(76, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(141, 28)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "سود خريد و فروش:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.Location = New System.Drawing.Point(217, 3)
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
        Me.AccRialLabel2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.AccRialLabel2.Location = New System.Drawing.Point(252, 3)
        Me.AccRialLabel2.Name = "AccRialLabel2"
        Me.AccRialLabel2.ReadOnly = True
        Me.AccRialLabel2.Size = New System.Drawing.Size(157, 27)
        Me.AccRialLabel2.TabIndex = 4
        Me.AccRialLabel2.Text = "0"
        Me.AccRialLabel2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label31.Location = New System.Drawing.Point(409, 3)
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
        Me.Label4.Location = New System.Drawing.Point(499, 3)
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
        Me.AccRialLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.AccRialLabel1.Location = New System.Drawing.Point(534, 3)
        Me.AccRialLabel1.Name = "AccRialLabel1"
        Me.AccRialLabel1.ReadOnly = True
        Me.AccRialLabel1.Size = New System.Drawing.Size(158, 27)
        Me.AccRialLabel1.TabIndex = 1
        Me.AccRialLabel1.Text = "0"
        Me.AccRialLabel1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label30.Location = New System.Drawing.Point(692, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(90, 28)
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
        Me.Panel1.Controls.Add(Me.txtTruckTel)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 256)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel1.Size = New System.Drawing.Size(784, 32)
        Me.Panel1.TabIndex = 8
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label39.Location = New System.Drawing.Point(219, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(113, 28)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "كرايه حمل فروش:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label35.Location = New System.Drawing.Point(456, 2)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(112, 28)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "كرايه حمل خريد:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.txtSource)
        Me.Panel13.Controls.Add(Me.lblSource)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel13.Location = New System.Drawing.Point(0, 288)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel13.Size = New System.Drawing.Size(784, 32)
        Me.Panel13.TabIndex = 9
        '
        'lblSource
        '
        Me.lblSource.BackColor = System.Drawing.Color.Transparent
        Me.lblSource.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSource.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSource.Location = New System.Drawing.Point(692, 2)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(90, 28)
        Me.lblSource.TabIndex = 0
        Me.lblSource.Text = "مبـدا:"
        Me.lblSource.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtDestination)
        Me.Panel2.Controls.Add(Me.lblDestination)
        Me.Panel2.Controls.Add(Me.txtMorghdari)
        Me.Panel2.Controls.Add(Me.lblMorghdari)
        Me.Panel2.Controls.Add(Me.txtCity)
        Me.Panel2.Controls.Add(Me.lblCity)
        Me.Panel2.Controls.Add(Me.txtMelliCode)
        Me.Panel2.Controls.Add(Me.lblMelliCode)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 350)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(784, 32)
        Me.Panel2.TabIndex = 12
        '
        'txtMorghdari
        '
        Me.txtMorghdari.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtMorghdari.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtMorghdari.BackColor = System.Drawing.Color.White
        Me.txtMorghdari.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtMorghdari.Location = New System.Drawing.Point(139, 2)
        Me.txtMorghdari.MaxLength = 50
        Me.txtMorghdari.Name = "txtMorghdari"
        Me.txtMorghdari.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMorghdari.Size = New System.Drawing.Size(158, 27)
        Me.txtMorghdari.TabIndex = 7
        '
        'lblMorghdari
        '
        Me.lblMorghdari.BackColor = System.Drawing.Color.Transparent
        Me.lblMorghdari.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMorghdari.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMorghdari.Location = New System.Drawing.Point(297, 2)
        Me.lblMorghdari.Name = "lblMorghdari"
        Me.lblMorghdari.Size = New System.Drawing.Size(79, 28)
        Me.lblMorghdari.TabIndex = 6
        Me.lblMorghdari.Text = "مرغداري:"
        Me.lblMorghdari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel14.Controls.Add(Me.btnSetConfigValues)
        Me.Panel14.Controls.Add(Me.cbIsPermanent)
        Me.Panel14.Controls.Add(Me.cbBuyerPaid)
        Me.Panel14.Controls.Add(Me.cbSellerPaid)
        Me.Panel14.Controls.Add(Me.Label5)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel14.Location = New System.Drawing.Point(0, 500)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel14.Size = New System.Drawing.Size(784, 32)
        Me.Panel14.TabIndex = 15
        '
        'btnSetConfigValues
        '
        Me.btnSetConfigValues.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSetConfigValues.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSetConfigValues.Enabled = False
        Me.btnSetConfigValues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSetConfigValues.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSetConfigValues.Location = New System.Drawing.Point(2, 2)
        Me.btnSetConfigValues.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSetConfigValues.Name = "btnSetConfigValues"
        Me.btnSetConfigValues.Size = New System.Drawing.Size(240, 28)
        Me.btnSetConfigValues.TabIndex = 8
        Me.btnSetConfigValues.Text = "تغيير ضرايب به مقادير تنظيمات"
        Me.btnSetConfigValues.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(673, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 28)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "وضعيت پرداخت:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.txtAddress)
        Me.Panel17.Controls.Add(Me.Panel19)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel17.Location = New System.Drawing.Point(0, 382)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel17.Size = New System.Drawing.Size(784, 49)
        Me.Panel17.TabIndex = 13
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.lblAddress)
        Me.Panel19.Controls.Add(Me.lblAddressRem)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel19.Location = New System.Drawing.Point(692, 2)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(90, 45)
        Me.Panel19.TabIndex = 0
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.txtDescription)
        Me.Panel18.Controls.Add(Me.lblDescription)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel18.Location = New System.Drawing.Point(0, 431)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel18.Size = New System.Drawing.Size(784, 35)
        Me.Panel18.TabIndex = 14
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Button1)
        Me.Panel20.Controls.Add(Me.lblDocDate)
        Me.Panel20.Controls.Add(Me.lblDocNum)
        Me.Panel20.Controls.Add(Me.NumDocNumber)
        Me.Panel20.Controls.Add(Me.Label40)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel20.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Panel20.Location = New System.Drawing.Point(0, 466)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel20.Size = New System.Drawing.Size(784, 34)
        Me.Panel20.TabIndex = 17
        '
        'Button1
        '
        Me.Button1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button1.Enabled = False
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Location = New System.Drawing.Point(2, 3)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(240, 28)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "نمايش ضرايب ذخيره شده"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'NumDocNumber
        '
        Me.NumDocNumber.Dock = System.Windows.Forms.DockStyle.Right
        Me.NumDocNumber.Location = New System.Drawing.Point(553, 3)
        Me.NumDocNumber.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.NumDocNumber.Name = "NumDocNumber"
        Me.NumDocNumber.Size = New System.Drawing.Size(139, 27)
        Me.NumDocNumber.TabIndex = 24
        Me.NumDocNumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label40.Location = New System.Drawing.Point(692, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(90, 28)
        Me.Label40.TabIndex = 23
        Me.Label40.Text = "شماره &سند:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmChickenFull
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(784, 606)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.pnlKeys)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(371, 395)
        Me.Name = "frmChickenFull"
        Me.Text = "خريد و فروش مرغ زنده"
        Me.pnlKeys.ResumeLayout(False)
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        CType(Me.NumDocNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
