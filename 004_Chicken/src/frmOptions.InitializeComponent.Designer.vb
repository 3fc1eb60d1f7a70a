Partial Class frmOptions
    Inherits AccWin.AccTools.BaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tpGeneral = New System.Windows.Forms.TabPage()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.rbCreateDocInNew = New System.Windows.Forms.RadioButton()
        Me.rbCreateDocInCurDate = New System.Windows.Forms.RadioButton()
        Me.rbCreateDocInOrderDate = New System.Windows.Forms.RadioButton()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.rbShowNextDayDate = New System.Windows.Forms.RadioButton()
        Me.rbShowCurDate = New System.Windows.Forms.RadioButton()
        Me.rbShowLastDate = New System.Windows.Forms.RadioButton()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cbUSellastPrice = New System.Windows.Forms.RadioButton()
        Me.rbUseBasePrice = New System.Windows.Forms.RadioButton()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.acSellTruckAcc = New AccWin.AccTools.AccAccountFull()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtDailyTaskDays = New DorraTia.azNumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.cbWarningOnAddressLengh = New System.Windows.Forms.CheckBox()
        Me.txtMaxAddressLenght = New DorraTia.azNumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cbCanChangeSendDate = New System.Windows.Forms.CheckBox()
        Me.chShowOldValues = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEditByListDays = New DorraTia.azNumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.txtOrderDecimals = New DorraTia.azNumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.tpTrucks = New System.Windows.Forms.TabPage()
        Me.cbChangesDocAsTruckDateChanged = New System.Windows.Forms.CheckBox()
        Me.cbShowLastTrucksDateOnNew = New System.Windows.Forms.CheckBox()
        Me.tpAddressReport = New System.Windows.Forms.TabPage()
        Me.txtMailOrderText = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMailOrderSubject = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtBuyer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbShowRequestInText = New System.Windows.Forms.CheckBox()
        Me.tpTrucksReport = New System.Windows.Forms.TabPage()
        Me.txtMailTruckText = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtMailTruckSubject = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cbShowSellTypeInTrucks = New System.Windows.Forms.CheckBox()
        Me.cbShowSellPriceInTrucks = New System.Windows.Forms.CheckBox()
        Me.cbShowOrderDateInTrucks = New System.Windows.Forms.CheckBox()
        Me.tpUsance = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cbAutoCalculate = New System.Windows.Forms.CheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtSellMonthPercent = New DorraTia.azNumericUpDown()
        Me.rbSellMonthPercent = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtSellMonthFix = New DorraTia.azNumericUpDown()
        Me.rbSellMonthFix = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtSellVarizPercent = New DorraTia.azNumericUpDown()
        Me.rbSellVarizPercent = New System.Windows.Forms.RadioButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtSellVarizFix = New DorraTia.azNumericUpDown()
        Me.rbSellVarizFix = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtSell10DayPercent = New DorraTia.azNumericUpDown()
        Me.rbSell10DayPercent = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtSell10DayFix = New DorraTia.azNumericUpDown()
        Me.rbSell10DayFix = New System.Windows.Forms.RadioButton()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtBaseSellPriceDay = New DorraTia.azNumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtBuyMonthPercent = New DorraTia.azNumericUpDown()
        Me.rbBuyMonthPercent = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtBuyMonthFix = New DorraTia.azNumericUpDown()
        Me.rbBuyMonthFix = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtBuyVarizPercent = New DorraTia.azNumericUpDown()
        Me.rbBuyVarizPercent = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBuyVarizFix = New DorraTia.azNumericUpDown()
        Me.rbBuyVarizFix = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtBuy10DayPercent = New DorraTia.azNumericUpDown()
        Me.rbBuy10DayPercent = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtBuy10DayFix = New DorraTia.azNumericUpDown()
        Me.rbBuy10DayFix = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtBaseBuyPriceDay = New DorraTia.azNumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtMeanMax = New DorraTia.azNumericUpDown()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtMeanMin = New DorraTia.azNumericUpDown()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPriceUp = New DorraTia.azNumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtWeightUp = New DorraTia.azNumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBasePrice = New DorraTia.azNumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBaseWeight = New DorraTia.azNumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tpOther = New System.Windows.Forms.TabPage()
        Me.cbAddressByMelliCode = New System.Windows.Forms.CheckBox()
        Me.cbSetSellBuyTypeByEndDate = New System.Windows.Forms.CheckBox()
        Me.cbGetEndDate = New System.Windows.Forms.CheckBox()
        Me.tpDocDescription = New System.Windows.Forms.TabPage()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.btnTotalIn = New System.Windows.Forms.Button()
        Me.btnDetailOut = New System.Windows.Forms.Button()
        Me.btnDetailIn = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtDocDecHaml = New System.Windows.Forms.TextBox()
        Me.txtDocDecSell = New System.Windows.Forms.TextBox()
        Me.txtDocDecBuy = New System.Windows.Forms.TextBox()
        Me.Panel1 = New AccWin.AccTools.RTLPanel()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.UsanceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsTemp = New AccWinData.dsTemp()
        Me.epMain = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miCalc = New System.Windows.Forms.ToolStripMenuItem()
        Me.tcMain.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.txtDailyTaskDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.txtMaxAddressLenght, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.txtEditByListDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.txtOrderDecimals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTrucks.SuspendLayout()
        Me.tpAddressReport.SuspendLayout()
        Me.tpTrucksReport.SuspendLayout()
        Me.tpUsance.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.txtSellMonthPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSellMonthFix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        CType(Me.txtSellVarizPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSellVarizFix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.txtSell10DayPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSell10DayFix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.txtBaseSellPriceDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.txtBuyMonthPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuyMonthFix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.txtBuyVarizPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuyVarizFix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.txtBuy10DayPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuy10DayFix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.txtBaseBuyPriceDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        CType(Me.txtMeanMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMeanMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txtPriceUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeightUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasePrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpOther.SuspendLayout()
        Me.tpDocDescription.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UsanceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Green
        Me.Label40.Location = New System.Drawing.Point(3, 354)
        Me.Label40.Margin = New System.Windows.Forms.Padding(0)
        Me.Label40.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(500, 16)
        Me.Label40.TabIndex = 91
        Me.Label40.Text = "«شماره» = مقدار شماره سفارش."
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.LavenderBlush
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Green
        Me.Label41.Location = New System.Drawing.Point(3, 338)
        Me.Label41.Margin = New System.Windows.Forms.Padding(0)
        Me.Label41.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(500, 16)
        Me.Label41.TabIndex = 90
        Me.Label41.Text = "«مدت خريد» = مدت يا نوع خريد (واريزي، يك ماهه، دو ماهه، ...)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Green
        Me.Label45.Location = New System.Drawing.Point(3, 322)
        Me.Label45.Margin = New System.Windows.Forms.Padding(0)
        Me.Label45.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(500, 16)
        Me.Label45.TabIndex = 89
        Me.Label45.Text = "«مدت فروش» = مدت يا نوع فروش (واريزي، يك ماهه، دو ماهه، ...)"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.LavenderBlush
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Green
        Me.Label46.Location = New System.Drawing.Point(3, 306)
        Me.Label46.Margin = New System.Windows.Forms.Padding(0)
        Me.Label46.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(500, 16)
        Me.Label46.TabIndex = 88
        Me.Label46.Text = "«في خريد» = مبلغ في خريد."
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Green
        Me.Label47.Location = New System.Drawing.Point(3, 290)
        Me.Label47.Margin = New System.Windows.Forms.Padding(0)
        Me.Label47.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(500, 16)
        Me.Label47.TabIndex = 87
        Me.Label47.Text = "«في فروش» = مبلغ في فروش."
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.LavenderBlush
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Green
        Me.Label48.Location = New System.Drawing.Point(3, 274)
        Me.Label48.Margin = New System.Windows.Forms.Padding(0)
        Me.Label48.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(500, 16)
        Me.Label48.TabIndex = 86
        Me.Label48.Text = "«شماره خودرو» = شماره خودرو يا كاميون."
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.LavenderBlush
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Green
        Me.Label50.Location = New System.Drawing.Point(3, 258)
        Me.Label50.Margin = New System.Windows.Forms.Padding(0)
        Me.Label50.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(500, 16)
        Me.Label50.TabIndex = 84
        Me.Label50.Text = "«وزن» = وزن بار كاميون يا خودرو ارسالي."
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label53.Location = New System.Drawing.Point(3, 201)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(643, 25)
        Me.Label53.TabIndex = 81
        Me.Label53.Text = "راهنما: عبارات داخل «...» به شرح زير جايگزين مي‌شوند"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label55.Location = New System.Drawing.Point(3, 135)
        Me.Label55.Margin = New System.Windows.Forms.Padding(0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(643, 22)
        Me.Label55.TabIndex = 79
        Me.Label55.Text = "بندهاي هزينه حمل:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label56.Location = New System.Drawing.Point(3, 69)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(643, 22)
        Me.Label56.TabIndex = 92
        Me.Label56.Text = "بندهاي فروش:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label57.Location = New System.Drawing.Point(3, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(643, 22)
        Me.Label57.TabIndex = 77
        Me.Label57.Text = "بندهاي خريد:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label58.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Green
        Me.Label58.Location = New System.Drawing.Point(3, 386)
        Me.Label58.Margin = New System.Windows.Forms.Padding(0)
        Me.Label58.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(500, 16)
        Me.Label58.TabIndex = 101
        Me.Label58.Text = "«مرغداري» = نام مرغداری."
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.LavenderBlush
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Green
        Me.Label59.Location = New System.Drawing.Point(3, 370)
        Me.Label59.Margin = New System.Windows.Forms.Padding(0)
        Me.Label59.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(500, 16)
        Me.Label59.TabIndex = 100
        Me.Label59.Text = "«گیرنده» = گیرنده مشخص شده در فرم سفارش."
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpGeneral)
        Me.tcMain.Controls.Add(Me.tpTrucks)
        Me.tcMain.Controls.Add(Me.tpAddressReport)
        Me.tcMain.Controls.Add(Me.tpTrucksReport)
        Me.tcMain.Controls.Add(Me.tpUsance)
        Me.tcMain.Controls.Add(Me.tpOther)
        Me.tcMain.Controls.Add(Me.tpDocDescription)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.HotTrack = True
        Me.tcMain.Location = New System.Drawing.Point(0, 0)
        Me.tcMain.Multiline = True
        Me.tcMain.Name = "tcMain"
        Me.tcMain.Padding = New System.Drawing.Point(3, 3)
        Me.tcMain.RightToLeftLayout = True
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(674, 450)
        Me.tcMain.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tcMain.TabIndex = 1
        '
        'tpGeneral
        '
        Me.tpGeneral.BackColor = System.Drawing.Color.AliceBlue
        Me.tpGeneral.Controls.Add(Me.Panel19)
        Me.tpGeneral.Controls.Add(Me.Panel18)
        Me.tpGeneral.Controls.Add(Me.Panel17)
        Me.tpGeneral.Controls.Add(Me.Panel13)
        Me.tpGeneral.Controls.Add(Me.Panel7)
        Me.tpGeneral.Controls.Add(Me.Panel11)
        Me.tpGeneral.Controls.Add(Me.cbCanChangeSendDate)
        Me.tpGeneral.Controls.Add(Me.chShowOldValues)
        Me.tpGeneral.Controls.Add(Me.Panel3)
        Me.tpGeneral.Controls.Add(Me.Panel12)
        Me.tpGeneral.Location = New System.Drawing.Point(4, 35)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.Size = New System.Drawing.Size(666, 411)
        Me.tpGeneral.TabIndex = 3
        Me.tpGeneral.Text = "كليات"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label65)
        Me.Panel19.Controls.Add(Me.rbCreateDocInNew)
        Me.Panel19.Controls.Add(Me.rbCreateDocInCurDate)
        Me.Panel19.Controls.Add(Me.rbCreateDocInOrderDate)
        Me.Panel19.Controls.Add(Me.Label63)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel19.Location = New System.Drawing.Point(3, 363)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Padding = New System.Windows.Forms.Padding(2, 6, 2, 6)
        Me.Panel19.Size = New System.Drawing.Size(660, 40)
        Me.Panel19.TabIndex = 30
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label65.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label65.Location = New System.Drawing.Point(144, 6)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(70, 26)
        Me.Label65.TabIndex = 27
        Me.Label65.Text = "ثبت شوند."
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbCreateDocInNew
        '
        Me.rbCreateDocInNew.AutoSize = True
        Me.rbCreateDocInNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbCreateDocInNew.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbCreateDocInNew.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbCreateDocInNew.Location = New System.Drawing.Point(214, 6)
        Me.rbCreateDocInNew.Name = "rbCreateDocInNew"
        Me.rbCreateDocInNew.Size = New System.Drawing.Size(105, 28)
        Me.rbCreateDocInNew.TabIndex = 26
        Me.rbCreateDocInNew.Text = "در سند جديد"
        Me.rbCreateDocInNew.UseVisualStyleBackColor = True
        '
        'rbCreateDocInCurDate
        '
        Me.rbCreateDocInCurDate.AutoSize = True
        Me.rbCreateDocInCurDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbCreateDocInCurDate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbCreateDocInCurDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbCreateDocInCurDate.Location = New System.Drawing.Point(319, 6)
        Me.rbCreateDocInCurDate.Name = "rbCreateDocInCurDate"
        Me.rbCreateDocInCurDate.Size = New System.Drawing.Size(125, 28)
        Me.rbCreateDocInCurDate.TabIndex = 25
        Me.rbCreateDocInCurDate.Text = "در سند تاريخ روز"
        Me.rbCreateDocInCurDate.UseVisualStyleBackColor = True
        '
        'rbCreateDocInOrderDate
        '
        Me.rbCreateDocInOrderDate.AutoSize = True
        Me.rbCreateDocInOrderDate.Checked = True
        Me.rbCreateDocInOrderDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbCreateDocInOrderDate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbCreateDocInOrderDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbCreateDocInOrderDate.Location = New System.Drawing.Point(444, 6)
        Me.rbCreateDocInOrderDate.Margin = New System.Windows.Forms.Padding(0)
        Me.rbCreateDocInOrderDate.Name = "rbCreateDocInOrderDate"
        Me.rbCreateDocInOrderDate.Size = New System.Drawing.Size(130, 28)
        Me.rbCreateDocInOrderDate.TabIndex = 24
        Me.rbCreateDocInOrderDate.TabStop = True
        Me.rbCreateDocInOrderDate.Text = "در سند تاريخ ثبت"
        Me.rbCreateDocInOrderDate.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label63.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label63.Location = New System.Drawing.Point(574, 6)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(84, 26)
        Me.Label63.TabIndex = 7
        Me.Label63.Text = "بندهاي سند:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label66)
        Me.Panel18.Controls.Add(Me.rbShowNextDayDate)
        Me.Panel18.Controls.Add(Me.rbShowCurDate)
        Me.Panel18.Controls.Add(Me.rbShowLastDate)
        Me.Panel18.Controls.Add(Me.Label64)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel18.Location = New System.Drawing.Point(3, 323)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(2, 6, 2, 6)
        Me.Panel18.Size = New System.Drawing.Size(660, 40)
        Me.Panel18.TabIndex = 29
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label66.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label66.Location = New System.Drawing.Point(69, 6)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(42, 26)
        Me.Label66.TabIndex = 28
        Me.Label66.Text = "باشد."
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbShowNextDayDate
        '
        Me.rbShowNextDayDate.AutoSize = True
        Me.rbShowNextDayDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbShowNextDayDate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbShowNextDayDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbShowNextDayDate.Location = New System.Drawing.Point(111, 6)
        Me.rbShowNextDayDate.Name = "rbShowNextDayDate"
        Me.rbShowNextDayDate.Size = New System.Drawing.Size(246, 28)
        Me.rbShowNextDayDate.TabIndex = 26
        Me.rbShowNextDayDate.Text = "تاريخ روز بعد، بدون در نظر گرفتن جمعه"
        Me.rbShowNextDayDate.UseVisualStyleBackColor = True
        '
        'rbShowCurDate
        '
        Me.rbShowCurDate.AutoSize = True
        Me.rbShowCurDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbShowCurDate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbShowCurDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbShowCurDate.Location = New System.Drawing.Point(357, 6)
        Me.rbShowCurDate.Name = "rbShowCurDate"
        Me.rbShowCurDate.Size = New System.Drawing.Size(81, 28)
        Me.rbShowCurDate.TabIndex = 25
        Me.rbShowCurDate.Text = "تاريخ روز"
        Me.rbShowCurDate.UseVisualStyleBackColor = True
        '
        'rbShowLastDate
        '
        Me.rbShowLastDate.AutoSize = True
        Me.rbShowLastDate.Checked = True
        Me.rbShowLastDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbShowLastDate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbShowLastDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbShowLastDate.Location = New System.Drawing.Point(438, 6)
        Me.rbShowLastDate.Margin = New System.Windows.Forms.Padding(0)
        Me.rbShowLastDate.Name = "rbShowLastDate"
        Me.rbShowLastDate.Size = New System.Drawing.Size(116, 28)
        Me.rbShowLastDate.TabIndex = 24
        Me.rbShowLastDate.TabStop = True
        Me.rbShowLastDate.Text = "تاريخ ثبت قبلي"
        Me.rbShowLastDate.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label64.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label64.Location = New System.Drawing.Point(554, 6)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(104, 26)
        Me.Label64.TabIndex = 7
        Me.Label64.Text = "تاريخ پيش فرض:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label60)
        Me.Panel17.Controls.Add(Me.cbUSellastPrice)
        Me.Panel17.Controls.Add(Me.rbUseBasePrice)
        Me.Panel17.Controls.Add(Me.Label62)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel17.Location = New System.Drawing.Point(3, 283)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Padding = New System.Windows.Forms.Padding(2, 6, 2, 6)
        Me.Panel17.Size = New System.Drawing.Size(660, 40)
        Me.Panel17.TabIndex = 28
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label60.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label60.Location = New System.Drawing.Point(191, 6)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(103, 26)
        Me.Label60.TabIndex = 26
        Me.Label60.Text = "نمايش داده شود."
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbUSellastPrice
        '
        Me.cbUSellastPrice.AutoSize = True
        Me.cbUSellastPrice.Checked = True
        Me.cbUSellastPrice.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUSellastPrice.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbUSellastPrice.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cbUSellastPrice.Location = New System.Drawing.Point(294, 6)
        Me.cbUSellastPrice.Name = "cbUSellastPrice"
        Me.cbUSellastPrice.Size = New System.Drawing.Size(139, 28)
        Me.cbUSellastPrice.TabIndex = 25
        Me.cbUSellastPrice.TabStop = True
        Me.cbUSellastPrice.Text = "آخرين في ثبت شده"
        Me.cbUSellastPrice.UseVisualStyleBackColor = True
        '
        'rbUseBasePrice
        '
        Me.rbUseBasePrice.AutoSize = True
        Me.rbUseBasePrice.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbUseBasePrice.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbUseBasePrice.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbUseBasePrice.Location = New System.Drawing.Point(433, 6)
        Me.rbUseBasePrice.Margin = New System.Windows.Forms.Padding(0)
        Me.rbUseBasePrice.Name = "rbUseBasePrice"
        Me.rbUseBasePrice.Size = New System.Drawing.Size(70, 28)
        Me.rbUseBasePrice.TabIndex = 24
        Me.rbUseBasePrice.Text = "في پايه"
        Me.rbUseBasePrice.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label62.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label62.Location = New System.Drawing.Point(503, 6)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(155, 26)
        Me.Label62.TabIndex = 7
        Me.Label62.Text = "در ورود به في خريد، مقدار"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.acSellTruckAcc)
        Me.Panel13.Controls.Add(Me.Label36)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel13.Location = New System.Drawing.Point(3, 243)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(2, 6, 2, 6)
        Me.Panel13.Size = New System.Drawing.Size(660, 40)
        Me.Panel13.TabIndex = 27
        '
        'acSellTruckAcc
        '
        Me.acSellTruckAcc.AccType = -1
        Me.acSellTruckAcc.BackColor = System.Drawing.SystemColors.Control
        Me.acSellTruckAcc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acSellTruckAcc.CodeType = AccWin.AccTools.AccTypes.CodeTypes.ModulCode
        Me.acSellTruckAcc.CommType = AccWin.AccTools.AccTypes.CommitteeType1.All
        Me.acSellTruckAcc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acSellTruckAcc.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acSellTruckAcc.Location = New System.Drawing.Point(2, 6)
        Me.acSellTruckAcc.Name = "acSellTruckAcc"
        Me.acSellTruckAcc.ReadOnly = False
        Me.acSellTruckAcc.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acSellTruckAcc.RemaiderLabel = "مانده:"
        Me.acSellTruckAcc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acSellTruckAcc.SelectedRow = Nothing
        Me.acSellTruckAcc.SelectionLevel = 1
        Me.acSellTruckAcc.SelectLeaf = False
        Me.acSellTruckAcc.ShowList = True
        Me.acSellTruckAcc.ShowRemainder = False
        Me.acSellTruckAcc.Size = New System.Drawing.Size(530, 28)
        Me.acSellTruckAcc.TabIndex = 3
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label36.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label36.Location = New System.Drawing.Point(532, 6)
        Me.Label36.Margin = New System.Windows.Forms.Padding(0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(126, 26)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = " حساب تجميع كرايه:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label36, "مخصوص استفاده در سيستم سفارشات در حالت توليد سند بصورت سه بندي")
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.txtDailyTaskDays)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel7.Location = New System.Drawing.Point(3, 203)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(2, 6, 2, 6)
        Me.Panel7.Size = New System.Drawing.Size(660, 40)
        Me.Panel7.TabIndex = 19
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(141, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(193, 26)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "روز تكميل نشوند، تذكر داده شود."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDailyTaskDays
        '
        Me.txtDailyTaskDays.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDailyTaskDays.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDailyTaskDays.Location = New System.Drawing.Point(334, 6)
        Me.txtDailyTaskDays.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.txtDailyTaskDays.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtDailyTaskDays.Name = "txtDailyTaskDays"
        Me.txtDailyTaskDays.Size = New System.Drawing.Size(44, 27)
        Me.txtDailyTaskDays.TabIndex = 7
        Me.txtDailyTaskDays.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(378, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(280, 26)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "در كارهاي روزانه، براي خريد و فروش هايي كه طي"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.cbWarningOnAddressLengh)
        Me.Panel11.Controls.Add(Me.txtMaxAddressLenght)
        Me.Panel11.Controls.Add(Me.Label32)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(3, 163)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(2, 6, 2, 6)
        Me.Panel11.Size = New System.Drawing.Size(660, 40)
        Me.Panel11.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.Panel11, "هنگام ارسال به ساماني و پارسا، حداكثر 150 حرف ارسال مي‌شود.")
        '
        'cbWarningOnAddressLengh
        '
        Me.cbWarningOnAddressLengh.AutoSize = True
        Me.cbWarningOnAddressLengh.Checked = True
        Me.cbWarningOnAddressLengh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWarningOnAddressLengh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbWarningOnAddressLengh.Location = New System.Drawing.Point(2, 6)
        Me.cbWarningOnAddressLengh.Name = "cbWarningOnAddressLengh"
        Me.cbWarningOnAddressLengh.Size = New System.Drawing.Size(477, 28)
        Me.cbWarningOnAddressLengh.TabIndex = 17
        Me.cbWarningOnAddressLengh.Text = "براي آدرس‌هاي با طول بيش از آن، فقط تذكر دهد."
        Me.ToolTip1.SetToolTip(Me.cbWarningOnAddressLengh, "اگر انتخاب شود، مي‌توانيد بيش از طول مشخص شده آدرس وارد نماييد، در اينصورت با پ" &
        "يغامي مناسب اين موضوع اعلام مي‌شود." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "در هر حال، آدرس  بيش از 2" &
        "50 حرف نخواهد بود.")
        Me.cbWarningOnAddressLengh.UseVisualStyleBackColor = False
        '
        'txtMaxAddressLenght
        '
        Me.txtMaxAddressLenght.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtMaxAddressLenght.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMaxAddressLenght.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtMaxAddressLenght.Location = New System.Drawing.Point(479, 6)
        Me.txtMaxAddressLenght.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.txtMaxAddressLenght.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtMaxAddressLenght.Name = "txtMaxAddressLenght"
        Me.txtMaxAddressLenght.Size = New System.Drawing.Size(61, 27)
        Me.txtMaxAddressLenght.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtMaxAddressLenght, "بسته به تنظيمات ديگر گزينه «گزارش آدرس‌ها» طول شهر،و يا گیرنده، و يا شماره سفار" &
        "ش به طول آدرس تايپ شده اضافه مي‌شود.")
        Me.txtMaxAddressLenght.Value = New Decimal(New Integer() {145, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label32.Location = New System.Drawing.Point(540, 6)
        Me.Label32.Name = "Label32"
        Me.Label32.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label32.Size = New System.Drawing.Size(118, 28)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "حداكثر طول آدرس:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCanChangeSendDate
        '
        Me.cbCanChangeSendDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbCanChangeSendDate.Location = New System.Drawing.Point(3, 123)
        Me.cbCanChangeSendDate.Name = "cbCanChangeSendDate"
        Me.cbCanChangeSendDate.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbCanChangeSendDate.Size = New System.Drawing.Size(660, 40)
        Me.cbCanChangeSendDate.TabIndex = 5
        Me.cbCanChangeSendDate.Text = "تاريخ ارسال قابل اصلاح باشد."
        Me.cbCanChangeSendDate.UseVisualStyleBackColor = False
        '
        'chShowOldValues
        '
        Me.chShowOldValues.Checked = My.MySettings.Default.ShowOldValues
        Me.chShowOldValues.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chShowOldValues.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ShowOldValues", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chShowOldValues.Dock = System.Windows.Forms.DockStyle.Top
        Me.chShowOldValues.Image = My.Resources.Resources.IC_Users
        Me.chShowOldValues.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chShowOldValues.Location = New System.Drawing.Point(3, 83)
        Me.chShowOldValues.Name = "chShowOldValues"
        Me.chShowOldValues.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.chShowOldValues.Size = New System.Drawing.Size(660, 40)
        Me.chShowOldValues.TabIndex = 2
        Me.chShowOldValues.Text = "     در ورود به هر عنوان اطلاعاتي، مقدار قبلي نمايش داده شود. (بصورت انتخاب شده)"
        Me.chShowOldValues.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.txtEditByListDays)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel3.Location = New System.Drawing.Point(3, 43)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(2, 6, 2, 6)
        Me.Panel3.Size = New System.Drawing.Size(660, 40)
        Me.Panel3.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(256, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 26)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "روز نمايش داده شود."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEditByListDays
        '
        Me.txtEditByListDays.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtEditByListDays.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtEditByListDays.Location = New System.Drawing.Point(380, 6)
        Me.txtEditByListDays.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.txtEditByListDays.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtEditByListDays.Name = "txtEditByListDays"
        Me.txtEditByListDays.Size = New System.Drawing.Size(86, 27)
        Me.txtEditByListDays.TabIndex = 4
        Me.txtEditByListDays.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(466, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 26)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "در ويرايش از طريق ليست، آخرين"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txtOrderDecimals)
        Me.Panel12.Controls.Add(Me.Label30)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel12.Location = New System.Drawing.Point(3, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(2, 6, 2, 6)
        Me.Panel12.Size = New System.Drawing.Size(660, 40)
        Me.Panel12.TabIndex = 20
        '
        'txtOrderDecimals
        '
        Me.txtOrderDecimals.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtOrderDecimals.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtOrderDecimals.Location = New System.Drawing.Point(421, 6)
        Me.txtOrderDecimals.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtOrderDecimals.Name = "txtOrderDecimals"
        Me.txtOrderDecimals.Size = New System.Drawing.Size(49, 27)
        Me.txtOrderDecimals.TabIndex = 11
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label30.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label30.Location = New System.Drawing.Point(470, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label30.Size = New System.Drawing.Size(188, 28)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "تعداد اعشار براي «ميزان تقاضا»:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpTrucks
        '
        Me.tpTrucks.BackColor = System.Drawing.Color.Lavender
        Me.tpTrucks.Controls.Add(Me.cbChangesDocAsTruckDateChanged)
        Me.tpTrucks.Controls.Add(Me.cbShowLastTrucksDateOnNew)
        Me.tpTrucks.Location = New System.Drawing.Point(4, 52)
        Me.tpTrucks.Name = "tpTrucks"
        Me.tpTrucks.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTrucks.Size = New System.Drawing.Size(666, 394)
        Me.tpTrucks.TabIndex = 17
        Me.tpTrucks.Text = "خودروها"
        '
        'cbChangesDocAsTruckDateChanged
        '
        Me.cbChangesDocAsTruckDateChanged.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbChangesDocAsTruckDateChanged.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbChangesDocAsTruckDateChanged.Location = New System.Drawing.Point(3, 43)
        Me.cbChangesDocAsTruckDateChanged.Name = "cbChangesDocAsTruckDateChanged"
        Me.cbChangesDocAsTruckDateChanged.Size = New System.Drawing.Size(660, 33)
        Me.cbChangesDocAsTruckDateChanged.TabIndex = 16
        Me.cbChangesDocAsTruckDateChanged.Text = "با تغيير تاريخ خودرو، شماره سند تغيير كند."
        Me.ToolTip1.SetToolTip(Me.cbChangesDocAsTruckDateChanged, "با تغيير تاريخ خودرو، شماره سند به شماره آخرين سندي كه داراي تاريخ خودرو است، ت" &
        "غيير داده مي‌شود.")
        Me.cbChangesDocAsTruckDateChanged.UseVisualStyleBackColor = False
        '
        'cbShowLastTrucksDateOnNew
        '
        Me.cbShowLastTrucksDateOnNew.Checked = True
        Me.cbShowLastTrucksDateOnNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowLastTrucksDateOnNew.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbShowLastTrucksDateOnNew.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowLastTrucksDateOnNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbShowLastTrucksDateOnNew.Location = New System.Drawing.Point(3, 3)
        Me.cbShowLastTrucksDateOnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.cbShowLastTrucksDateOnNew.Name = "cbShowLastTrucksDateOnNew"
        Me.cbShowLastTrucksDateOnNew.Size = New System.Drawing.Size(660, 40)
        Me.cbShowLastTrucksDateOnNew.TabIndex = 9
        Me.cbShowLastTrucksDateOnNew.Text = "در ورود اطلاعات خودرو جديد، تاريخ آخرين خودرو وارد شده نمايش داده شود."
        Me.cbShowLastTrucksDateOnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbShowLastTrucksDateOnNew, "اگر انتخاب نشود، تاريخ روز نمايش داده مي‌شود")
        Me.cbShowLastTrucksDateOnNew.UseVisualStyleBackColor = False
        '
        'tpAddressReport
        '
        Me.tpAddressReport.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpAddressReport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tpAddressReport.Controls.Add(Me.txtMailOrderText)
        Me.tpAddressReport.Controls.Add(Me.Label7)
        Me.tpAddressReport.Controls.Add(Me.txtMailOrderSubject)
        Me.tpAddressReport.Controls.Add(Me.Label27)
        Me.tpAddressReport.Controls.Add(Me.txtBuyer)
        Me.tpAddressReport.Controls.Add(Me.Label1)
        Me.tpAddressReport.Controls.Add(Me.cbShowRequestInText)
        Me.tpAddressReport.Location = New System.Drawing.Point(4, 52)
        Me.tpAddressReport.Name = "tpAddressReport"
        Me.tpAddressReport.Size = New System.Drawing.Size(666, 394)
        Me.tpAddressReport.TabIndex = 14
        Me.tpAddressReport.Text = " گزارش آدرس‌ها "
        '
        'txtMailOrderText
        '
        Me.txtMailOrderText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMailOrderText.Location = New System.Drawing.Point(8, 117)
        Me.txtMailOrderText.MaxLength = 100
        Me.txtMailOrderText.Multiline = True
        Me.txtMailOrderText.Name = "txtMailOrderText"
        Me.txtMailOrderText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMailOrderText.Size = New System.Drawing.Size(529, 50)
        Me.txtMailOrderText.TabIndex = 22
        Me.txtMailOrderText.Text = "با سلام، اطلاعات پيوست است."
        Me.txtMailOrderText.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(536, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(182, 26)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "متن ثابت براي نامه الكترونيكي:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'txtMailOrderSubject
        '
        Me.txtMailOrderSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMailOrderSubject.Location = New System.Drawing.Point(8, 82)
        Me.txtMailOrderSubject.MaxLength = 100
        Me.txtMailOrderSubject.Name = "txtMailOrderSubject"
        Me.txtMailOrderSubject.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMailOrderSubject.Size = New System.Drawing.Size(529, 33)
        Me.txtMailOrderSubject.TabIndex = 20
        Me.txtMailOrderSubject.Text = "اطلاعات سفارش از"
        Me.txtMailOrderSubject.Visible = False
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label27.Location = New System.Drawing.Point(536, 81)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(137, 26)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "عنوان نامه الكترونيكي:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Visible = False
        '
        'txtBuyer
        '
        Me.txtBuyer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBuyer.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBuyer.Location = New System.Drawing.Point(8, 13)
        Me.txtBuyer.MaxLength = 100
        Me.txtBuyer.Name = "txtBuyer"
        Me.txtBuyer.Size = New System.Drawing.Size(639, 27)
        Me.txtBuyer.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(644, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 26)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "نام متقاضي:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbShowRequestInText
        '
        Me.cbShowRequestInText.AutoSize = True
        Me.cbShowRequestInText.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowRequestInText.Location = New System.Drawing.Point(363, 46)
        Me.cbShowRequestInText.Name = "cbShowRequestInText"
        Me.cbShowRequestInText.Size = New System.Drawing.Size(177, 30)
        Me.cbShowRequestInText.TabIndex = 5
        Me.cbShowRequestInText.Text = "وزن‌ها به حروف چاپ شوند"
        Me.cbShowRequestInText.UseVisualStyleBackColor = False
        '
        'tpTrucksReport
        '
        Me.tpTrucksReport.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpTrucksReport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tpTrucksReport.Controls.Add(Me.txtMailTruckText)
        Me.tpTrucksReport.Controls.Add(Me.Label28)
        Me.tpTrucksReport.Controls.Add(Me.txtMailTruckSubject)
        Me.tpTrucksReport.Controls.Add(Me.Label29)
        Me.tpTrucksReport.Controls.Add(Me.cbShowSellTypeInTrucks)
        Me.tpTrucksReport.Controls.Add(Me.cbShowSellPriceInTrucks)
        Me.tpTrucksReport.Controls.Add(Me.cbShowOrderDateInTrucks)
        Me.tpTrucksReport.Location = New System.Drawing.Point(4, 52)
        Me.tpTrucksReport.Name = "tpTrucksReport"
        Me.tpTrucksReport.Padding = New System.Windows.Forms.Padding(5)
        Me.tpTrucksReport.Size = New System.Drawing.Size(666, 394)
        Me.tpTrucksReport.TabIndex = 13
        Me.tpTrucksReport.Text = " گزارش خودرو "
        '
        'txtMailTruckText
        '
        Me.txtMailTruckText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMailTruckText.Location = New System.Drawing.Point(3, 152)
        Me.txtMailTruckText.MaxLength = 100
        Me.txtMailTruckText.Multiline = True
        Me.txtMailTruckText.Name = "txtMailTruckText"
        Me.txtMailTruckText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMailTruckText.Size = New System.Drawing.Size(529, 50)
        Me.txtMailTruckText.TabIndex = 26
        Me.txtMailTruckText.Text = "با سلام، اطلاعات پيوست است."
        Me.txtMailTruckText.Visible = False
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label28.Location = New System.Drawing.Point(531, 152)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(182, 26)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "متن ثابت براي نامه الكترونيكي:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Visible = False
        '
        'txtMailTruckSubject
        '
        Me.txtMailTruckSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMailTruckSubject.Location = New System.Drawing.Point(3, 117)
        Me.txtMailTruckSubject.MaxLength = 100
        Me.txtMailTruckSubject.Name = "txtMailTruckSubject"
        Me.txtMailTruckSubject.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMailTruckSubject.Size = New System.Drawing.Size(529, 33)
        Me.txtMailTruckSubject.TabIndex = 24
        Me.txtMailTruckSubject.Text = "اطلاعات خودرو از"
        Me.txtMailTruckSubject.Visible = False
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label29.Location = New System.Drawing.Point(531, 116)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(137, 26)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "عنوان نامه الكترونيكي:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Visible = False
        '
        'cbShowSellTypeInTrucks
        '
        Me.cbShowSellTypeInTrucks.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbShowSellTypeInTrucks.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowSellTypeInTrucks.Location = New System.Drawing.Point(5, 75)
        Me.cbShowSellTypeInTrucks.Name = "cbShowSellTypeInTrucks"
        Me.cbShowSellTypeInTrucks.Size = New System.Drawing.Size(652, 35)
        Me.cbShowSellTypeInTrucks.TabIndex = 7
        Me.cbShowSellTypeInTrucks.Text = "نــوع فروش چاپ شود."
        Me.cbShowSellTypeInTrucks.UseVisualStyleBackColor = False
        '
        'cbShowSellPriceInTrucks
        '
        Me.cbShowSellPriceInTrucks.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbShowSellPriceInTrucks.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowSellPriceInTrucks.Location = New System.Drawing.Point(5, 40)
        Me.cbShowSellPriceInTrucks.Name = "cbShowSellPriceInTrucks"
        Me.cbShowSellPriceInTrucks.Size = New System.Drawing.Size(652, 35)
        Me.cbShowSellPriceInTrucks.TabIndex = 6
        Me.cbShowSellPriceInTrucks.Text = "فـي فروش و قيمت كل چاپ شود."
        Me.cbShowSellPriceInTrucks.UseVisualStyleBackColor = False
        '
        'cbShowOrderDateInTrucks
        '
        Me.cbShowOrderDateInTrucks.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbShowOrderDateInTrucks.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowOrderDateInTrucks.Location = New System.Drawing.Point(5, 5)
        Me.cbShowOrderDateInTrucks.Name = "cbShowOrderDateInTrucks"
        Me.cbShowOrderDateInTrucks.Size = New System.Drawing.Size(652, 35)
        Me.cbShowOrderDateInTrucks.TabIndex = 5
        Me.cbShowOrderDateInTrucks.Text = "تاريخ سفارش چاپ شود."
        Me.cbShowOrderDateInTrucks.UseVisualStyleBackColor = False
        '
        'tpUsance
        '
        Me.tpUsance.BackColor = System.Drawing.Color.GhostWhite
        Me.tpUsance.Controls.Add(Me.Panel8)
        Me.tpUsance.Controls.Add(Me.Panel10)
        Me.tpUsance.Controls.Add(Me.Panel14)
        Me.tpUsance.Controls.Add(Me.Panel15)
        Me.tpUsance.Controls.Add(Me.Panel16)
        Me.tpUsance.Controls.Add(Me.Panel9)
        Me.tpUsance.Controls.Add(Me.Panel6)
        Me.tpUsance.Controls.Add(Me.Panel5)
        Me.tpUsance.Controls.Add(Me.Panel4)
        Me.tpUsance.Controls.Add(Me.Panel20)
        Me.tpUsance.Controls.Add(Me.Panel2)
        Me.tpUsance.Location = New System.Drawing.Point(4, 52)
        Me.tpUsance.Name = "tpUsance"
        Me.tpUsance.Padding = New System.Windows.Forms.Padding(3)
        Me.tpUsance.Size = New System.Drawing.Size(666, 394)
        Me.tpUsance.TabIndex = 18
        Me.tpUsance.Text = "شرايط خريد و فروش"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.cbAutoCalculate)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel8.Location = New System.Drawing.Point(3, 323)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel8.Size = New System.Drawing.Size(660, 32)
        Me.Panel8.TabIndex = 36
        '
        'cbAutoCalculate
        '
        Me.cbAutoCalculate.Checked = True
        Me.cbAutoCalculate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAutoCalculate.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbAutoCalculate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbAutoCalculate.Location = New System.Drawing.Point(-84, 2)
        Me.cbAutoCalculate.Name = "cbAutoCalculate"
        Me.cbAutoCalculate.Size = New System.Drawing.Size(742, 28)
        Me.cbAutoCalculate.TabIndex = 7
        Me.cbAutoCalculate.Text = "محاسبه خودکار هنگام پر کردن فرم"
        Me.cbAutoCalculate.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label25)
        Me.Panel10.Controls.Add(Me.txtSellMonthPercent)
        Me.Panel10.Controls.Add(Me.rbSellMonthPercent)
        Me.Panel10.Controls.Add(Me.Label26)
        Me.Panel10.Controls.Add(Me.txtSellMonthFix)
        Me.Panel10.Controls.Add(Me.rbSellMonthFix)
        Me.Panel10.Controls.Add(Me.Label33)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel10.Location = New System.Drawing.Point(3, 291)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(2, 2, 20, 2)
        Me.Panel10.Size = New System.Drawing.Size(660, 32)
        Me.Panel10.TabIndex = 34
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label25.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.Point(-17, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label25.Size = New System.Drawing.Size(140, 28)
        Me.Label25.TabIndex = 42
        Me.Label25.Text = "% كسر يا اضافه مي‌شود."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellMonthPercent
        '
        Me.txtSellMonthPercent.DecimalPlaces = 1
        Me.txtSellMonthPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSellMonthPercent.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSellMonthPercent.Location = New System.Drawing.Point(123, 2)
        Me.txtSellMonthPercent.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtSellMonthPercent.Name = "txtSellMonthPercent"
        Me.txtSellMonthPercent.Size = New System.Drawing.Size(62, 27)
        Me.txtSellMonthPercent.TabIndex = 41
        Me.txtSellMonthPercent.UseWaitCursor = True
        Me.txtSellMonthPercent.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'rbSellMonthPercent
        '
        Me.rbSellMonthPercent.AutoSize = True
        Me.rbSellMonthPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbSellMonthPercent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbSellMonthPercent.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbSellMonthPercent.Location = New System.Drawing.Point(185, 2)
        Me.rbSellMonthPercent.Name = "rbSellMonthPercent"
        Me.rbSellMonthPercent.Size = New System.Drawing.Size(63, 28)
        Me.rbSellMonthPercent.TabIndex = 40
        Me.rbSellMonthPercent.Text = "مقدار:"
        Me.rbSellMonthPercent.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label26.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(248, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label26.Size = New System.Drawing.Size(36, 28)
        Me.Label26.TabIndex = 39
        Me.Label26.Text = "ريال"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellMonthFix
        '
        Me.txtSellMonthFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSellMonthFix.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSellMonthFix.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtSellMonthFix.Location = New System.Drawing.Point(284, 2)
        Me.txtSellMonthFix.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtSellMonthFix.Name = "txtSellMonthFix"
        Me.txtSellMonthFix.Size = New System.Drawing.Size(65, 27)
        Me.txtSellMonthFix.TabIndex = 38
        Me.txtSellMonthFix.ThousandsSeparator = True
        Me.txtSellMonthFix.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'rbSellMonthFix
        '
        Me.rbSellMonthFix.AutoSize = True
        Me.rbSellMonthFix.Checked = True
        Me.rbSellMonthFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbSellMonthFix.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbSellMonthFix.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbSellMonthFix.Location = New System.Drawing.Point(349, 2)
        Me.rbSellMonthFix.Name = "rbSellMonthFix"
        Me.rbSellMonthFix.Size = New System.Drawing.Size(88, 28)
        Me.rbSellMonthFix.TabIndex = 37
        Me.rbSellMonthFix.TabStop = True
        Me.rbSellMonthFix.Text = "مبلغ ثابت:"
        Me.rbSellMonthFix.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label33.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label33.Location = New System.Drawing.Point(437, 2)
        Me.Label33.Name = "Label33"
        Me.Label33.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label33.Size = New System.Drawing.Size(203, 28)
        Me.Label33.TabIndex = 36
        Me.Label33.Text = "در صورت فروش، به ازاي هر يك ماه"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label34)
        Me.Panel14.Controls.Add(Me.txtSellVarizPercent)
        Me.Panel14.Controls.Add(Me.rbSellVarizPercent)
        Me.Panel14.Controls.Add(Me.Label35)
        Me.Panel14.Controls.Add(Me.txtSellVarizFix)
        Me.Panel14.Controls.Add(Me.rbSellVarizFix)
        Me.Panel14.Controls.Add(Me.Label37)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel14.Location = New System.Drawing.Point(3, 259)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(2, 2, 40, 2)
        Me.Panel14.Size = New System.Drawing.Size(660, 32)
        Me.Panel14.TabIndex = 33
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label34.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label34.Location = New System.Drawing.Point(21, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label34.Size = New System.Drawing.Size(101, 28)
        Me.Label34.TabIndex = 35
        Me.Label34.Text = "% اضافه مي‌شود."
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellVarizPercent
        '
        Me.txtSellVarizPercent.DecimalPlaces = 1
        Me.txtSellVarizPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSellVarizPercent.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSellVarizPercent.Location = New System.Drawing.Point(122, 2)
        Me.txtSellVarizPercent.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtSellVarizPercent.Name = "txtSellVarizPercent"
        Me.txtSellVarizPercent.Size = New System.Drawing.Size(62, 27)
        Me.txtSellVarizPercent.TabIndex = 34
        Me.txtSellVarizPercent.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'rbSellVarizPercent
        '
        Me.rbSellVarizPercent.AutoSize = True
        Me.rbSellVarizPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbSellVarizPercent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbSellVarizPercent.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbSellVarizPercent.Location = New System.Drawing.Point(184, 2)
        Me.rbSellVarizPercent.Name = "rbSellVarizPercent"
        Me.rbSellVarizPercent.Size = New System.Drawing.Size(63, 28)
        Me.rbSellVarizPercent.TabIndex = 33
        Me.rbSellVarizPercent.Text = "مقدار:"
        Me.rbSellVarizPercent.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label35.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label35.Location = New System.Drawing.Point(247, 2)
        Me.Label35.Name = "Label35"
        Me.Label35.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label35.Size = New System.Drawing.Size(36, 28)
        Me.Label35.TabIndex = 32
        Me.Label35.Text = "ريال"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellVarizFix
        '
        Me.txtSellVarizFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSellVarizFix.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSellVarizFix.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtSellVarizFix.Location = New System.Drawing.Point(283, 2)
        Me.txtSellVarizFix.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtSellVarizFix.Name = "txtSellVarizFix"
        Me.txtSellVarizFix.Size = New System.Drawing.Size(65, 27)
        Me.txtSellVarizFix.TabIndex = 31
        Me.txtSellVarizFix.ThousandsSeparator = True
        Me.txtSellVarizFix.Value = New Decimal(New Integer() {190, 0, 0, 0})
        '
        'rbSellVarizFix
        '
        Me.rbSellVarizFix.AutoSize = True
        Me.rbSellVarizFix.Checked = True
        Me.rbSellVarizFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbSellVarizFix.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbSellVarizFix.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbSellVarizFix.Location = New System.Drawing.Point(348, 2)
        Me.rbSellVarizFix.Name = "rbSellVarizFix"
        Me.rbSellVarizFix.Size = New System.Drawing.Size(88, 28)
        Me.rbSellVarizFix.TabIndex = 30
        Me.rbSellVarizFix.TabStop = True
        Me.rbSellVarizFix.Text = "مبلغ ثابت:"
        Me.rbSellVarizFix.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label37.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label37.Location = New System.Drawing.Point(436, 2)
        Me.Label37.Name = "Label37"
        Me.Label37.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label37.Size = New System.Drawing.Size(184, 28)
        Me.Label37.TabIndex = 29
        Me.Label37.Text = "               در صورت فروش واريزي"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label38)
        Me.Panel15.Controls.Add(Me.txtSell10DayPercent)
        Me.Panel15.Controls.Add(Me.rbSell10DayPercent)
        Me.Panel15.Controls.Add(Me.Label39)
        Me.Panel15.Controls.Add(Me.txtSell10DayFix)
        Me.Panel15.Controls.Add(Me.rbSell10DayFix)
        Me.Panel15.Controls.Add(Me.Label42)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel15.Location = New System.Drawing.Point(3, 227)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(2, 2, 40, 2)
        Me.Panel15.Size = New System.Drawing.Size(660, 32)
        Me.Panel15.TabIndex = 32
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label38.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label38.Location = New System.Drawing.Point(22, 2)
        Me.Label38.Name = "Label38"
        Me.Label38.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label38.Size = New System.Drawing.Size(101, 28)
        Me.Label38.TabIndex = 28
        Me.Label38.Text = "% اضافه مي‌شود."
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSell10DayPercent
        '
        Me.txtSell10DayPercent.DecimalPlaces = 1
        Me.txtSell10DayPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSell10DayPercent.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSell10DayPercent.Location = New System.Drawing.Point(123, 2)
        Me.txtSell10DayPercent.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtSell10DayPercent.Name = "txtSell10DayPercent"
        Me.txtSell10DayPercent.Size = New System.Drawing.Size(62, 27)
        Me.txtSell10DayPercent.TabIndex = 27
        Me.txtSell10DayPercent.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'rbSell10DayPercent
        '
        Me.rbSell10DayPercent.AutoSize = True
        Me.rbSell10DayPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbSell10DayPercent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbSell10DayPercent.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbSell10DayPercent.Location = New System.Drawing.Point(185, 2)
        Me.rbSell10DayPercent.Name = "rbSell10DayPercent"
        Me.rbSell10DayPercent.Size = New System.Drawing.Size(63, 28)
        Me.rbSell10DayPercent.TabIndex = 26
        Me.rbSell10DayPercent.Text = "مقدار:"
        Me.rbSell10DayPercent.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label39.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label39.Location = New System.Drawing.Point(248, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label39.Size = New System.Drawing.Size(36, 28)
        Me.Label39.TabIndex = 25
        Me.Label39.Text = "ريال"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSell10DayFix
        '
        Me.txtSell10DayFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSell10DayFix.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSell10DayFix.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtSell10DayFix.Location = New System.Drawing.Point(284, 2)
        Me.txtSell10DayFix.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtSell10DayFix.Name = "txtSell10DayFix"
        Me.txtSell10DayFix.Size = New System.Drawing.Size(65, 27)
        Me.txtSell10DayFix.TabIndex = 24
        Me.txtSell10DayFix.ThousandsSeparator = True
        Me.txtSell10DayFix.Value = New Decimal(New Integer() {160, 0, 0, 0})
        '
        'rbSell10DayFix
        '
        Me.rbSell10DayFix.AutoSize = True
        Me.rbSell10DayFix.Checked = True
        Me.rbSell10DayFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbSell10DayFix.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbSell10DayFix.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbSell10DayFix.Location = New System.Drawing.Point(349, 2)
        Me.rbSell10DayFix.Name = "rbSell10DayFix"
        Me.rbSell10DayFix.Size = New System.Drawing.Size(88, 28)
        Me.rbSell10DayFix.TabIndex = 23
        Me.rbSell10DayFix.TabStop = True
        Me.rbSell10DayFix.Text = "مبلغ ثابت:"
        Me.rbSell10DayFix.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label42.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label42.Location = New System.Drawing.Point(437, 2)
        Me.Label42.Name = "Label42"
        Me.Label42.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label42.Size = New System.Drawing.Size(183, 28)
        Me.Label42.TabIndex = 22
        Me.Label42.Text = "در صورت فروش نقدي (10 روزه)"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label43)
        Me.Panel16.Controls.Add(Me.txtBaseSellPriceDay)
        Me.Panel16.Controls.Add(Me.Label44)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel16.Location = New System.Drawing.Point(3, 195)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel16.Size = New System.Drawing.Size(660, 32)
        Me.Panel16.TabIndex = 31
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label43.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label43.Location = New System.Drawing.Point(390, 2)
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label43.Size = New System.Drawing.Size(87, 28)
        Me.Label43.TabIndex = 23
        Me.Label43.Text = "ماهه است كه:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBaseSellPriceDay
        '
        Me.txtBaseSellPriceDay.DecimalPlaces = 1
        Me.txtBaseSellPriceDay.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBaseSellPriceDay.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBaseSellPriceDay.Location = New System.Drawing.Point(477, 2)
        Me.txtBaseSellPriceDay.Maximum = New Decimal(New Integer() {366, 0, 0, 0})
        Me.txtBaseSellPriceDay.Name = "txtBaseSellPriceDay"
        Me.txtBaseSellPriceDay.Size = New System.Drawing.Size(80, 27)
        Me.txtBaseSellPriceDay.TabIndex = 14
        Me.txtBaseSellPriceDay.Value = New Decimal(New Integer() {45, 0, 0, 0})
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label44.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label44.Location = New System.Drawing.Point(557, 2)
        Me.Label44.Name = "Label44"
        Me.Label44.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label44.Size = New System.Drawing.Size(101, 28)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "مبناي في فروش"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Controls.Add(Me.txtBuyMonthPercent)
        Me.Panel9.Controls.Add(Me.rbBuyMonthPercent)
        Me.Panel9.Controls.Add(Me.Label23)
        Me.Panel9.Controls.Add(Me.txtBuyMonthFix)
        Me.Panel9.Controls.Add(Me.rbBuyMonthFix)
        Me.Panel9.Controls.Add(Me.Label24)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel9.Location = New System.Drawing.Point(3, 163)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(2, 2, 20, 2)
        Me.Panel9.Size = New System.Drawing.Size(660, 32)
        Me.Panel9.TabIndex = 30
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label21.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(-12, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label21.Size = New System.Drawing.Size(140, 28)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "% كسر يا اضافه مي‌شود."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuyMonthPercent
        '
        Me.txtBuyMonthPercent.DecimalPlaces = 1
        Me.txtBuyMonthPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuyMonthPercent.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBuyMonthPercent.Location = New System.Drawing.Point(128, 2)
        Me.txtBuyMonthPercent.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtBuyMonthPercent.Name = "txtBuyMonthPercent"
        Me.txtBuyMonthPercent.Size = New System.Drawing.Size(62, 27)
        Me.txtBuyMonthPercent.TabIndex = 41
        Me.txtBuyMonthPercent.UseWaitCursor = True
        Me.txtBuyMonthPercent.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'rbBuyMonthPercent
        '
        Me.rbBuyMonthPercent.AutoSize = True
        Me.rbBuyMonthPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbBuyMonthPercent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbBuyMonthPercent.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbBuyMonthPercent.Location = New System.Drawing.Point(190, 2)
        Me.rbBuyMonthPercent.Name = "rbBuyMonthPercent"
        Me.rbBuyMonthPercent.Size = New System.Drawing.Size(63, 28)
        Me.rbBuyMonthPercent.TabIndex = 40
        Me.rbBuyMonthPercent.Text = "مقدار:"
        Me.rbBuyMonthPercent.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label23.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(253, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label23.Size = New System.Drawing.Size(36, 28)
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "ريال"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuyMonthFix
        '
        Me.txtBuyMonthFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuyMonthFix.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBuyMonthFix.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtBuyMonthFix.Location = New System.Drawing.Point(289, 2)
        Me.txtBuyMonthFix.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtBuyMonthFix.Name = "txtBuyMonthFix"
        Me.txtBuyMonthFix.Size = New System.Drawing.Size(64, 27)
        Me.txtBuyMonthFix.TabIndex = 38
        Me.txtBuyMonthFix.ThousandsSeparator = True
        Me.txtBuyMonthFix.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'rbBuyMonthFix
        '
        Me.rbBuyMonthFix.AutoSize = True
        Me.rbBuyMonthFix.Checked = True
        Me.rbBuyMonthFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbBuyMonthFix.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbBuyMonthFix.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbBuyMonthFix.Location = New System.Drawing.Point(353, 2)
        Me.rbBuyMonthFix.Name = "rbBuyMonthFix"
        Me.rbBuyMonthFix.Size = New System.Drawing.Size(88, 28)
        Me.rbBuyMonthFix.TabIndex = 37
        Me.rbBuyMonthFix.TabStop = True
        Me.rbBuyMonthFix.Text = "مبلغ ثابت:"
        Me.rbBuyMonthFix.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label24.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.Location = New System.Drawing.Point(441, 2)
        Me.Label24.Name = "Label24"
        Me.Label24.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label24.Size = New System.Drawing.Size(199, 28)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "در صورت خريد، به ازاي هر يك ماه"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Controls.Add(Me.txtBuyVarizPercent)
        Me.Panel6.Controls.Add(Me.rbBuyVarizPercent)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.txtBuyVarizFix)
        Me.Panel6.Controls.Add(Me.rbBuyVarizFix)
        Me.Panel6.Controls.Add(Me.Label20)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel6.Location = New System.Drawing.Point(3, 131)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(2, 2, 40, 2)
        Me.Panel6.Size = New System.Drawing.Size(660, 32)
        Me.Panel6.TabIndex = 29
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(27, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label18.Size = New System.Drawing.Size(101, 28)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "% اضافه مي‌شود."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuyVarizPercent
        '
        Me.txtBuyVarizPercent.DecimalPlaces = 1
        Me.txtBuyVarizPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuyVarizPercent.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBuyVarizPercent.Location = New System.Drawing.Point(128, 2)
        Me.txtBuyVarizPercent.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtBuyVarizPercent.Name = "txtBuyVarizPercent"
        Me.txtBuyVarizPercent.Size = New System.Drawing.Size(61, 27)
        Me.txtBuyVarizPercent.TabIndex = 34
        Me.txtBuyVarizPercent.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'rbBuyVarizPercent
        '
        Me.rbBuyVarizPercent.AutoSize = True
        Me.rbBuyVarizPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbBuyVarizPercent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbBuyVarizPercent.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbBuyVarizPercent.Location = New System.Drawing.Point(189, 2)
        Me.rbBuyVarizPercent.Name = "rbBuyVarizPercent"
        Me.rbBuyVarizPercent.Size = New System.Drawing.Size(63, 28)
        Me.rbBuyVarizPercent.TabIndex = 33
        Me.rbBuyVarizPercent.Text = "مقدار:"
        Me.rbBuyVarizPercent.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label19.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(252, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label19.Size = New System.Drawing.Size(36, 28)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "ريال"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuyVarizFix
        '
        Me.txtBuyVarizFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuyVarizFix.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBuyVarizFix.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtBuyVarizFix.Location = New System.Drawing.Point(288, 2)
        Me.txtBuyVarizFix.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtBuyVarizFix.Name = "txtBuyVarizFix"
        Me.txtBuyVarizFix.Size = New System.Drawing.Size(64, 27)
        Me.txtBuyVarizFix.TabIndex = 31
        Me.txtBuyVarizFix.ThousandsSeparator = True
        Me.txtBuyVarizFix.Value = New Decimal(New Integer() {190, 0, 0, 0})
        '
        'rbBuyVarizFix
        '
        Me.rbBuyVarizFix.AutoSize = True
        Me.rbBuyVarizFix.Checked = True
        Me.rbBuyVarizFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbBuyVarizFix.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbBuyVarizFix.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbBuyVarizFix.Location = New System.Drawing.Point(352, 2)
        Me.rbBuyVarizFix.Name = "rbBuyVarizFix"
        Me.rbBuyVarizFix.Size = New System.Drawing.Size(88, 28)
        Me.rbBuyVarizFix.TabIndex = 30
        Me.rbBuyVarizFix.TabStop = True
        Me.rbBuyVarizFix.Text = "مبلغ ثابت:"
        Me.rbBuyVarizFix.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label20.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(440, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label20.Size = New System.Drawing.Size(180, 28)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "               در صورت خريد واريزي"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.txtBuy10DayPercent)
        Me.Panel5.Controls.Add(Me.rbBuy10DayPercent)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.txtBuy10DayFix)
        Me.Panel5.Controls.Add(Me.rbBuy10DayFix)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel5.Location = New System.Drawing.Point(3, 99)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(2, 2, 40, 2)
        Me.Panel5.Size = New System.Drawing.Size(660, 32)
        Me.Panel5.TabIndex = 28
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label16.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(27, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label16.Size = New System.Drawing.Size(101, 28)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "% اضافه مي‌شود."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuy10DayPercent
        '
        Me.txtBuy10DayPercent.DecimalPlaces = 1
        Me.txtBuy10DayPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuy10DayPercent.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBuy10DayPercent.Location = New System.Drawing.Point(128, 2)
        Me.txtBuy10DayPercent.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtBuy10DayPercent.Name = "txtBuy10DayPercent"
        Me.txtBuy10DayPercent.Size = New System.Drawing.Size(62, 27)
        Me.txtBuy10DayPercent.TabIndex = 27
        Me.txtBuy10DayPercent.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'rbBuy10DayPercent
        '
        Me.rbBuy10DayPercent.AutoSize = True
        Me.rbBuy10DayPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbBuy10DayPercent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbBuy10DayPercent.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbBuy10DayPercent.Location = New System.Drawing.Point(190, 2)
        Me.rbBuy10DayPercent.Name = "rbBuy10DayPercent"
        Me.rbBuy10DayPercent.Size = New System.Drawing.Size(63, 28)
        Me.rbBuy10DayPercent.TabIndex = 26
        Me.rbBuy10DayPercent.Text = "مقدار:"
        Me.rbBuy10DayPercent.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label15.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(253, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label15.Size = New System.Drawing.Size(36, 28)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "ريال"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuy10DayFix
        '
        Me.txtBuy10DayFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBuy10DayFix.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBuy10DayFix.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtBuy10DayFix.Location = New System.Drawing.Point(289, 2)
        Me.txtBuy10DayFix.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtBuy10DayFix.Name = "txtBuy10DayFix"
        Me.txtBuy10DayFix.Size = New System.Drawing.Size(64, 27)
        Me.txtBuy10DayFix.TabIndex = 24
        Me.txtBuy10DayFix.ThousandsSeparator = True
        Me.txtBuy10DayFix.Value = New Decimal(New Integer() {160, 0, 0, 0})
        '
        'rbBuy10DayFix
        '
        Me.rbBuy10DayFix.AutoSize = True
        Me.rbBuy10DayFix.Checked = True
        Me.rbBuy10DayFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbBuy10DayFix.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbBuy10DayFix.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rbBuy10DayFix.Location = New System.Drawing.Point(353, 2)
        Me.rbBuy10DayFix.Name = "rbBuy10DayFix"
        Me.rbBuy10DayFix.Size = New System.Drawing.Size(88, 28)
        Me.rbBuy10DayFix.TabIndex = 23
        Me.rbBuy10DayFix.TabStop = True
        Me.rbBuy10DayFix.Text = "مبلغ ثابت:"
        Me.rbBuy10DayFix.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(441, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label13.Size = New System.Drawing.Size(179, 28)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "در صورت خريد نقدي (10 روزه)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.txtBaseBuyPriceDay)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel4.Location = New System.Drawing.Point(3, 67)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel4.Size = New System.Drawing.Size(660, 32)
        Me.Panel4.TabIndex = 27
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label17.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(392, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(85, 28)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "روزه است كه:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBaseBuyPriceDay
        '
        Me.txtBaseBuyPriceDay.DecimalPlaces = 1
        Me.txtBaseBuyPriceDay.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBaseBuyPriceDay.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBaseBuyPriceDay.Location = New System.Drawing.Point(477, 2)
        Me.txtBaseBuyPriceDay.Maximum = New Decimal(New Integer() {366, 0, 0, 0})
        Me.txtBaseBuyPriceDay.Name = "txtBaseBuyPriceDay"
        Me.txtBaseBuyPriceDay.Size = New System.Drawing.Size(84, 27)
        Me.txtBaseBuyPriceDay.TabIndex = 14
        Me.txtBaseBuyPriceDay.Value = New Decimal(New Integer() {45, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(561, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label11.Size = New System.Drawing.Size(97, 28)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "مبناي في خريد"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label69)
        Me.Panel20.Controls.Add(Me.txtMeanMax)
        Me.Panel20.Controls.Add(Me.Label70)
        Me.Panel20.Controls.Add(Me.txtMeanMin)
        Me.Panel20.Controls.Add(Me.Label71)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel20.Location = New System.Drawing.Point(3, 35)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel20.Size = New System.Drawing.Size(660, 32)
        Me.Panel20.TabIndex = 35
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label69.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label69.Location = New System.Drawing.Point(176, 2)
        Me.Label69.Name = "Label69"
        Me.Label69.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label69.Size = New System.Drawing.Size(92, 28)
        Me.Label69.TabIndex = 16
        Me.Label69.Text = "كيلو گرم است."
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMeanMax
        '
        Me.txtMeanMax.DecimalPlaces = 1
        Me.txtMeanMax.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtMeanMax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMeanMax.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.txtMeanMax.Location = New System.Drawing.Point(268, 2)
        Me.txtMeanMax.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtMeanMax.Name = "txtMeanMax"
        Me.txtMeanMax.Size = New System.Drawing.Size(51, 27)
        Me.txtMeanMax.TabIndex = 15
        Me.txtMeanMax.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label70.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label70.Location = New System.Drawing.Point(319, 2)
        Me.Label70.Name = "Label70"
        Me.Label70.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label70.Size = New System.Drawing.Size(179, 28)
        Me.Label70.TabIndex = 14
        Me.Label70.Text = "كيلو گرم و سقف ميانگين مفيد"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMeanMin
        '
        Me.txtMeanMin.DecimalPlaces = 1
        Me.txtMeanMin.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtMeanMin.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMeanMin.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.txtMeanMin.Location = New System.Drawing.Point(498, 2)
        Me.txtMeanMin.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtMeanMin.Name = "txtMeanMin"
        Me.txtMeanMin.Size = New System.Drawing.Size(51, 27)
        Me.txtMeanMin.TabIndex = 13
        Me.txtMeanMin.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label71.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label71.Location = New System.Drawing.Point(549, 2)
        Me.Label71.Name = "Label71"
        Me.Label71.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label71.Size = New System.Drawing.Size(109, 28)
        Me.Label71.TabIndex = 12
        Me.Label71.Text = "كف ميانگين مفيد"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label67)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txtPriceUp)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtWeightUp)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtBasePrice)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtBaseWeight)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(660, 32)
        Me.Panel2.TabIndex = 26
        '
        'Label67
        '
        Me.Label67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label67.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label67.Location = New System.Drawing.Point(2, 2)
        Me.Label67.Name = "Label67"
        Me.Label67.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label67.Size = New System.Drawing.Size(101, 28)
        Me.Label67.TabIndex = 21
        Me.Label67.Text = "افزايش ياكاهش مي‌يابد."
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.Location = New System.Drawing.Point(103, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label9.Size = New System.Drawing.Size(33, 26)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "ريال"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceUp
        '
        Me.txtPriceUp.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtPriceUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtPriceUp.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtPriceUp.Location = New System.Drawing.Point(136, 2)
        Me.txtPriceUp.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtPriceUp.Name = "txtPriceUp"
        Me.txtPriceUp.Size = New System.Drawing.Size(72, 27)
        Me.txtPriceUp.TabIndex = 19
        Me.txtPriceUp.ThousandsSeparator = True
        Me.txtPriceUp.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.Location = New System.Drawing.Point(208, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label6.Size = New System.Drawing.Size(61, 26)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "گرم، مبلغ"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWeightUp
        '
        Me.txtWeightUp.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtWeightUp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtWeightUp.Location = New System.Drawing.Point(269, 2)
        Me.txtWeightUp.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.txtWeightUp.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtWeightUp.Name = "txtWeightUp"
        Me.txtWeightUp.Size = New System.Drawing.Size(57, 27)
        Me.txtWeightUp.TabIndex = 17
        Me.txtWeightUp.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(326, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(89, 26)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "ريال. به ازاء هر "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBasePrice
        '
        Me.txtBasePrice.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBasePrice.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBasePrice.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.txtBasePrice.Location = New System.Drawing.Point(415, 2)
        Me.txtBasePrice.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.txtBasePrice.Name = "txtBasePrice"
        Me.txtBasePrice.Size = New System.Drawing.Size(84, 27)
        Me.txtBasePrice.TabIndex = 15
        Me.txtBasePrice.ThousandsSeparator = True
        Me.txtBasePrice.Value = New Decimal(New Integer() {50000, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(499, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(47, 26)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "كيلويي"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBaseWeight
        '
        Me.txtBaseWeight.DecimalPlaces = 1
        Me.txtBaseWeight.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBaseWeight.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBaseWeight.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.txtBaseWeight.Location = New System.Drawing.Point(546, 2)
        Me.txtBaseWeight.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtBaseWeight.Name = "txtBaseWeight"
        Me.txtBaseWeight.Size = New System.Drawing.Size(51, 27)
        Me.txtBaseWeight.TabIndex = 13
        Me.txtBaseWeight.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(597, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label2.Size = New System.Drawing.Size(61, 26)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "قيمت پايه"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpOther
        '
        Me.tpOther.Controls.Add(Me.cbAddressByMelliCode)
        Me.tpOther.Controls.Add(Me.cbSetSellBuyTypeByEndDate)
        Me.tpOther.Controls.Add(Me.cbGetEndDate)
        Me.tpOther.Location = New System.Drawing.Point(4, 52)
        Me.tpOther.Name = "tpOther"
        Me.tpOther.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOther.Size = New System.Drawing.Size(666, 394)
        Me.tpOther.TabIndex = 19
        Me.tpOther.Text = "ساير"
        Me.tpOther.UseVisualStyleBackColor = True
        '
        'cbAddressByMelliCode
        '
        Me.cbAddressByMelliCode.Checked = True
        Me.cbAddressByMelliCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAddressByMelliCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbAddressByMelliCode.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbAddressByMelliCode.Location = New System.Drawing.Point(3, 73)
        Me.cbAddressByMelliCode.Name = "cbAddressByMelliCode"
        Me.cbAddressByMelliCode.Size = New System.Drawing.Size(660, 35)
        Me.cbAddressByMelliCode.TabIndex = 8
        Me.cbAddressByMelliCode.Text = "بر اساس كد ملي دريافت شده، آدرس، شهر، و گیرنده را نمايش دهد."
        Me.cbAddressByMelliCode.UseVisualStyleBackColor = False
        '
        'cbSetSellBuyTypeByEndDate
        '
        Me.cbSetSellBuyTypeByEndDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbSetSellBuyTypeByEndDate.Enabled = False
        Me.cbSetSellBuyTypeByEndDate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbSetSellBuyTypeByEndDate.Location = New System.Drawing.Point(3, 38)
        Me.cbSetSellBuyTypeByEndDate.Name = "cbSetSellBuyTypeByEndDate"
        Me.cbSetSellBuyTypeByEndDate.Padding = New System.Windows.Forms.Padding(0, 0, 25, 0)
        Me.cbSetSellBuyTypeByEndDate.Size = New System.Drawing.Size(660, 35)
        Me.cbSetSellBuyTypeByEndDate.TabIndex = 7
        Me.cbSetSellBuyTypeByEndDate.Text = "نوع خريد و فرش، بر اساس تاريخ سررسيد داده شده، بصورت هوشمند انتخاب شود."
        Me.ToolTip1.SetToolTip(Me.cbSetSellBuyTypeByEndDate, "در صورت انتخاب، اگر اختلاف «تاريخ سفارش» و «تاريخ سررسيد» معادل يك يا چند ماه ب" &
        "اشد، نوع «چند ماهه» انتخاب مي‌شود، در غير اينصورت، نوع «چند روزه» انتخاب مي‌شود.")
        Me.cbSetSellBuyTypeByEndDate.UseVisualStyleBackColor = False
        '
        'cbGetEndDate
        '
        Me.cbGetEndDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbGetEndDate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbGetEndDate.Location = New System.Drawing.Point(3, 3)
        Me.cbGetEndDate.Name = "cbGetEndDate"
        Me.cbGetEndDate.Size = New System.Drawing.Size(660, 35)
        Me.cbGetEndDate.TabIndex = 6
        Me.cbGetEndDate.Text = "بجاي «مدت» خريد و فروش، «تاريخ سررسيد» دريافت شود."
        Me.ToolTip1.SetToolTip(Me.cbGetEndDate, "در صورت انتخاب، بجاي تعداد روز يا ماه، يك تاريخ به عنوان «تاريخ سررسيد» دريافت" &
        " مي‌شود و تعداد روز يا ماه محاسبه مي‌شود.")
        Me.cbGetEndDate.UseVisualStyleBackColor = False
        '
        'tpDocDescription
        '
        Me.tpDocDescription.AutoScroll = True
        Me.tpDocDescription.Controls.Add(Me.Label61)
        Me.tpDocDescription.Controls.Add(Me.Label49)
        Me.tpDocDescription.Controls.Add(Me.Label54)
        Me.tpDocDescription.Controls.Add(Me.Label58)
        Me.tpDocDescription.Controls.Add(Me.Label59)
        Me.tpDocDescription.Controls.Add(Me.btnTotalIn)
        Me.tpDocDescription.Controls.Add(Me.btnDetailOut)
        Me.tpDocDescription.Controls.Add(Me.btnDetailIn)
        Me.tpDocDescription.Controls.Add(Me.Label40)
        Me.tpDocDescription.Controls.Add(Me.Label41)
        Me.tpDocDescription.Controls.Add(Me.Label45)
        Me.tpDocDescription.Controls.Add(Me.Label46)
        Me.tpDocDescription.Controls.Add(Me.Label47)
        Me.tpDocDescription.Controls.Add(Me.Label48)
        Me.tpDocDescription.Controls.Add(Me.Label50)
        Me.tpDocDescription.Controls.Add(Me.Label51)
        Me.tpDocDescription.Controls.Add(Me.Label52)
        Me.tpDocDescription.Controls.Add(Me.Label53)
        Me.tpDocDescription.Controls.Add(Me.txtDocDecHaml)
        Me.tpDocDescription.Controls.Add(Me.Label55)
        Me.tpDocDescription.Controls.Add(Me.txtDocDecSell)
        Me.tpDocDescription.Controls.Add(Me.Label56)
        Me.tpDocDescription.Controls.Add(Me.txtDocDecBuy)
        Me.tpDocDescription.Controls.Add(Me.Label57)
        Me.tpDocDescription.Location = New System.Drawing.Point(4, 52)
        Me.tpDocDescription.Name = "tpDocDescription"
        Me.tpDocDescription.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDocDescription.Size = New System.Drawing.Size(666, 394)
        Me.tpDocDescription.TabIndex = 20
        Me.tpDocDescription.Text = "شرح توليد سند"
        Me.tpDocDescription.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.LavenderBlush
        Me.Label61.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Green
        Me.Label61.Location = New System.Drawing.Point(3, 434)
        Me.Label61.Margin = New System.Windows.Forms.Padding(0)
        Me.Label61.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(500, 16)
        Me.Label61.TabIndex = 104
        Me.Label61.Text = "«میانگین» = میانگین وزن"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.LavenderBlush
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Green
        Me.Label49.Location = New System.Drawing.Point(3, 418)
        Me.Label49.Margin = New System.Windows.Forms.Padding(0)
        Me.Label49.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(500, 16)
        Me.Label49.TabIndex = 102
        Me.Label49.Text = "«هزينه حمل» = هزينه حمل مشخص شده در فرم ثبت خودرو."
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.LavenderBlush
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Green
        Me.Label54.Location = New System.Drawing.Point(3, 402)
        Me.Label54.Margin = New System.Windows.Forms.Padding(0)
        Me.Label54.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(500, 16)
        Me.Label54.TabIndex = 103
        Me.Label54.Text = "«مبداء» = مبداء یا مرغداری  مشخص شده در فرم ثبت."
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTotalIn
        '
        Me.btnTotalIn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTotalIn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnTotalIn.Location = New System.Drawing.Point(3, 134)
        Me.btnTotalIn.Name = "btnTotalIn"
        Me.btnTotalIn.Size = New System.Drawing.Size(191, 25)
        Me.btnTotalIn.TabIndex = 98
        Me.btnTotalIn.Text = "تبديل به مقدار پيش‌فرض"
        Me.btnTotalIn.UseVisualStyleBackColor = False
        '
        'btnDetailOut
        '
        Me.btnDetailOut.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDetailOut.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDetailOut.Location = New System.Drawing.Point(3, 67)
        Me.btnDetailOut.Name = "btnDetailOut"
        Me.btnDetailOut.Size = New System.Drawing.Size(191, 25)
        Me.btnDetailOut.TabIndex = 97
        Me.btnDetailOut.Text = "تبديل به مقدار پيش‌فرض"
        Me.btnDetailOut.UseVisualStyleBackColor = False
        '
        'btnDetailIn
        '
        Me.btnDetailIn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDetailIn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDetailIn.Location = New System.Drawing.Point(3, 0)
        Me.btnDetailIn.Name = "btnDetailIn"
        Me.btnDetailIn.Size = New System.Drawing.Size(191, 25)
        Me.btnDetailIn.TabIndex = 96
        Me.btnDetailIn.Text = "تبديل به مقدار پيش‌فرض"
        Me.btnDetailIn.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Green
        Me.Label51.Location = New System.Drawing.Point(3, 242)
        Me.Label51.Margin = New System.Windows.Forms.Padding(0)
        Me.Label51.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(500, 16)
        Me.Label51.TabIndex = 83
        Me.Label51.Text = "«واحد» = واحد فروش."
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.LavenderBlush
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Green
        Me.Label52.Location = New System.Drawing.Point(3, 226)
        Me.Label52.Margin = New System.Windows.Forms.Padding(0)
        Me.Label52.MaximumSize = New System.Drawing.Size(500, 100)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(500, 16)
        Me.Label52.TabIndex = 82
        Me.Label52.Text = "«سفارش» = نام كالاي خريد و فروش شده."
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDocDecHaml
        '
        Me.txtDocDecHaml.BackColor = System.Drawing.Color.Ivory
        Me.txtDocDecHaml.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtDocDecHaml.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocDecHaml.Location = New System.Drawing.Point(3, 157)
        Me.txtDocDecHaml.MaximumSize = New System.Drawing.Size(500, 0)
        Me.txtDocDecHaml.Multiline = True
        Me.txtDocDecHaml.Name = "txtDocDecHaml"
        Me.txtDocDecHaml.Size = New System.Drawing.Size(500, 44)
        Me.txtDocDecHaml.TabIndex = 80
        Me.txtDocDecHaml.Text = "کرایه حمل «سفارش» وزن «وزن» كيلوگرم كاميون «شماره خودرو» حمل  «هزينه حمل» شماره" &
    " «شماره» سررسيد «سررسيد» «توضیحات»" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtDocDecSell
        '
        Me.txtDocDecSell.BackColor = System.Drawing.Color.Ivory
        Me.txtDocDecSell.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtDocDecSell.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocDecSell.Location = New System.Drawing.Point(3, 91)
        Me.txtDocDecSell.MaximumSize = New System.Drawing.Size(500, 300)
        Me.txtDocDecSell.Multiline = True
        Me.txtDocDecSell.Name = "txtDocDecSell"
        Me.txtDocDecSell.Size = New System.Drawing.Size(500, 44)
        Me.txtDocDecSell.TabIndex = 93
        Me.txtDocDecSell.Text = "فروش «سفارش» وزن «وزن» كيلوگرم كاميون «شماره خودرو» في «في فروش» («مدت فروش»)" &
    " گيرنده «گیرنده» شماره «شماره» سررسيد «سررسيد» «توضیحات»"
        '
        'txtDocDecBuy
        '
        Me.txtDocDecBuy.BackColor = System.Drawing.Color.Ivory
        Me.txtDocDecBuy.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtDocDecBuy.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocDecBuy.Location = New System.Drawing.Point(3, 25)
        Me.txtDocDecBuy.MaximumSize = New System.Drawing.Size(500, 300)
        Me.txtDocDecBuy.Multiline = True
        Me.txtDocDecBuy.Name = "txtDocDecBuy"
        Me.txtDocDecBuy.Size = New System.Drawing.Size(500, 44)
        Me.txtDocDecBuy.TabIndex = 78
        Me.txtDocDecBuy.Text = "خريد «سفارش» وزن «وزن» كيلوگرم كاميون «شماره خودرو» في «في خريد» («مدت خريد») " &
    "شماره «شماره» سررسيد «سررسيد» «توضیحات»"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 450)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(674, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(449, 2)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 32)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "&تاييد"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(146, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "ا&نصراف"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 50000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(218, 35)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(289, 23)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "مانده حساب‌هاي كل محاسبه شود"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اگر انتخاب شود، در ليست حساب‌ها (F10) جمع مانده حساب‌هاي كل و معين (اگر" &
        " تفصيلي داشته باشند) نيز محاسبه و نمايش داده مي‌شود")
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(401, 27)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(105, 23)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.Text = "آورده شود"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(256, 27)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(106, 23)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "لازم نيست"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(111, 27)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(111, 23)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.Text = "سوال شود"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox1.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"«فاصله»", ".", "؟", ":", "!", "$", "&"})
        Me.ComboBox1.Location = New System.Drawing.Point(239, 64)
        Me.ComboBox1.MaxDropDownItems = 12
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(94, 37)
        Me.ComboBox1.TabIndex = 9
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(333, 68)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(174, 29)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "جداكننده جستجوي هوشمند:"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(414, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 29)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "نام متقاضي:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.Location = New System.Drawing.Point(2, 140)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(501, 37)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "در صورتيكه در سفارش «تريلر» انتخاب شده باشد، متن زير در ادامه آدرس چاپ شود:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UsanceBindingSource
        '
        Me.UsanceBindingSource.DataMember = "Usance"
        Me.UsanceBindingSource.DataSource = Me.DsTemp
        '
        'DsTemp
        '
        Me.DsTemp.DataSetName = "dsTemp"
        Me.DsTemp.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'epMain
        '
        Me.epMain.ContainerControl = Me
        '
        'cmMain
        '
        Me.cmMain.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miCalc})
        Me.cmMain.Name = "cmMain"
        Me.cmMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmMain.Size = New System.Drawing.Size(176, 26)
        Me.cmMain.Text = "محاسبه مجدد"
        '
        'miCalc
        '
        Me.miCalc.Name = "miCalc"
        Me.miCalc.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.miCalc.Size = New System.Drawing.Size(175, 22)
        Me.miCalc.Text = "محاسبه مجدد"
        '
        'frmOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(9, 26)
        Me.BackColor = System.Drawing.Color.Beige
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(674, 490)
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.Text = "تنظيمات خريد و فروش مرغ زنده"
        Me.tcMain.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.txtDailyTaskDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.txtMaxAddressLenght, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txtEditByListDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.txtOrderDecimals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTrucks.ResumeLayout(False)
        Me.tpAddressReport.ResumeLayout(False)
        Me.tpAddressReport.PerformLayout()
        Me.tpTrucksReport.ResumeLayout(False)
        Me.tpTrucksReport.PerformLayout()
        Me.tpUsance.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.txtSellMonthPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSellMonthFix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.txtSellVarizPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSellVarizFix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.txtSell10DayPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSell10DayFix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.txtBaseSellPriceDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.txtBuyMonthPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuyMonthFix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.txtBuyVarizPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuyVarizFix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txtBuy10DayPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuy10DayFix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.txtBaseBuyPriceDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.txtMeanMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMeanMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtPriceUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeightUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasePrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpOther.ResumeLayout(False)
        Me.tpDocDescription.ResumeLayout(False)
        Me.tpDocDescription.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UsanceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
