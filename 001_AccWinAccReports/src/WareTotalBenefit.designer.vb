<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WareTotalBenefit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WareTotalBenefit))
        Dim PersianDate3 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate4 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rbRialByOrders = New System.Windows.Forms.RadioButton()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.rbRialByWareInOut = New System.Windows.Forms.RadioButton()
        Me.rbRialByWareInFactor = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cbShowAccRem = New System.Windows.Forms.CheckBox()
        Me.cbIncludeDocumented = New System.Windows.Forms.CheckBox()
        Me.cbIncludeNonOutput = New System.Windows.Forms.CheckBox()
        Me.cbShowDetails2 = New System.Windows.Forms.CheckBox()
        Me.cbShowDetails1 = New System.Windows.Forms.CheckBox()
        Me.cbShowControls = New System.Windows.Forms.CheckBox()
        Me.cbShowTotals = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtSearch = New DorraTia.SearchBox()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.txtDateTo = New AccWin.AccTools.AccDateFull()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblCountSum = New DorraTia.AccRialLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblTotalBuySum = New DorraTia.AccRialLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnShowFactorList = New System.Windows.Forms.Button()
        Me.btnShowWarebook = New System.Windows.Forms.Button()
        Me.btnShowLedger = New System.Windows.Forms.Button()
        Me.lblTotalItem = New System.Windows.Forms.TextBox()
        Me.lblDebitItem = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblBenefitSum = New DorraTia.AccRialLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblTotalSellSum = New DorraTia.AccRialLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.grdMain = New AccWin.AccTools.azDataGridViw()
        Me.dgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcOutCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcNetPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcSellNetPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcSellTotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcUnitBenefit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalBenefit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcAccRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WareTotalBenefitBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsoTemp = New AccWinData.dsTemp()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlDown.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WareTotalBenefitBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsoTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlUp.Size = New System.Drawing.Size(934, 94)
        Me.pnlUp.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(928, 88)
        Me.Panel1.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rbRialByOrders)
        Me.Panel4.Controls.Add(Me.btnRefresh)
        Me.Panel4.Controls.Add(Me.rbRialByWareInOut)
        Me.Panel4.Controls.Add(Me.rbRialByWareInFactor)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel4.Location = New System.Drawing.Point(0, 56)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(924, 28)
        Me.Panel4.TabIndex = 29
        '
        'rbRialByOrders
        '
        Me.rbRialByOrders.AutoSize = True
        Me.rbRialByOrders.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbRialByOrders.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbRialByOrders.Location = New System.Drawing.Point(308, 0)
        Me.rbRialByOrders.Name = "rbRialByOrders"
        Me.rbRialByOrders.Size = New System.Drawing.Size(156, 28)
        Me.rbRialByOrders.TabIndex = 46
        Me.rbRialByOrders.Text = "خرید و فروش سفارشات"
        Me.rbRialByOrders.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.AutoSize = True
        Me.btnRefresh.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(0, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(94, 28)
        Me.btnRefresh.TabIndex = 31
        Me.btnRefresh.Text = "باز&سازی"
        Me.btnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'rbRialByWareInOut
        '
        Me.rbRialByWareInOut.AutoSize = True
        Me.rbRialByWareInOut.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbRialByWareInOut.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbRialByWareInOut.Location = New System.Drawing.Point(464, 0)
        Me.rbRialByWareInOut.Name = "rbRialByWareInOut"
        Me.rbRialByWareInOut.Size = New System.Drawing.Size(152, 28)
        Me.rbRialByWareInOut.TabIndex = 44
        Me.rbRialByWareInOut.Text = "رسیدها/حواله‌های انبار"
        Me.rbRialByWareInOut.UseVisualStyleBackColor = True
        '
        'rbRialByWareInFactor
        '
        Me.rbRialByWareInFactor.AutoSize = True
        Me.rbRialByWareInFactor.Checked = True
        Me.rbRialByWareInFactor.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbRialByWareInFactor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbRialByWareInFactor.Location = New System.Drawing.Point(616, 0)
        Me.rbRialByWareInFactor.Name = "rbRialByWareInFactor"
        Me.rbRialByWareInFactor.Size = New System.Drawing.Size(200, 28)
        Me.rbRialByWareInFactor.TabIndex = 43
        Me.rbRialByWareInFactor.TabStop = True
        Me.rbRialByWareInFactor.Text = "رسیدهای انبار/فاكتورهای فروش"
        Me.rbRialByWareInFactor.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(816, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(108, 29)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "قیمت‌ها براساس:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cbShowAccRem)
        Me.Panel6.Controls.Add(Me.cbIncludeDocumented)
        Me.Panel6.Controls.Add(Me.cbIncludeNonOutput)
        Me.Panel6.Controls.Add(Me.cbShowDetails2)
        Me.Panel6.Controls.Add(Me.cbShowDetails1)
        Me.Panel6.Controls.Add(Me.cbShowControls)
        Me.Panel6.Controls.Add(Me.cbShowTotals)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 28)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(924, 28)
        Me.Panel6.TabIndex = 47
        '
        'cbShowAccRem
        '
        Me.cbShowAccRem.AutoSize = True
        Me.cbShowAccRem.Checked = My.MySettings.Default.DCShowAccRem
        Me.cbShowAccRem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowAccRem.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DCShowAccRem", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowAccRem.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowAccRem.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowAccRem.Location = New System.Drawing.Point(514, 0)
        Me.cbShowAccRem.Name = "cbShowAccRem"
        Me.cbShowAccRem.Size = New System.Drawing.Size(127, 28)
        Me.cbShowAccRem.TabIndex = 50
        Me.cbShowAccRem.Text = "مانده حسابداری"
        Me.cbShowAccRem.UseVisualStyleBackColor = True
        '
        'cbIncludeDocumented
        '
        Me.cbIncludeDocumented.AutoSize = True
        Me.cbIncludeDocumented.Checked = My.MySettings.Default.DCIncludeDocumented
        Me.cbIncludeDocumented.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DCIncludeDocumented", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbIncludeDocumented.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbIncludeDocumented.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbIncludeDocumented.Location = New System.Drawing.Point(135, 0)
        Me.cbIncludeDocumented.Name = "cbIncludeDocumented"
        Me.cbIncludeDocumented.Size = New System.Drawing.Size(192, 28)
        Me.cbIncludeDocumented.TabIndex = 49
        Me.cbIncludeDocumented.Text = "سند حسابداری تولید شده"
        Me.ToolTip1.SetToolTip(Me.cbIncludeDocumented, "آیا فقط فرم‌های (فاكتورهای فروش/حواله انبار/سفارشات) تولید سند شده منظور شوند؟" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اگر انتخاب " &
        "نشود، همه در نظر گرفته می‌شوند.")
        Me.cbIncludeDocumented.UseVisualStyleBackColor = True
        '
        'cbIncludeNonOutput
        '
        Me.cbIncludeNonOutput.AutoSize = True
        Me.cbIncludeNonOutput.Checked = My.MySettings.Default.DCIncludeNonOutput
        Me.cbIncludeNonOutput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIncludeNonOutput.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DCIncludeNonOutput", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbIncludeNonOutput.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbIncludeNonOutput.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbIncludeNonOutput.Location = New System.Drawing.Point(0, 0)
        Me.cbIncludeNonOutput.Name = "cbIncludeNonOutput"
        Me.cbIncludeNonOutput.Size = New System.Drawing.Size(135, 28)
        Me.cbIncludeNonOutput.TabIndex = 48
        Me.cbIncludeNonOutput.Text = "فروش بدون حواله"
        Me.ToolTip1.SetToolTip(Me.cbIncludeNonOutput, "فاكتورهای فروشی كه حواله آن‌ها صادر نشده است، فروش رفته منظور شوند؟" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "اگر انتخاب نشود، همه " &
        "در نظر گرفته می‌شوند.")
        Me.cbIncludeNonOutput.UseVisualStyleBackColor = True
        '
        'cbShowDetails2
        '
        Me.cbShowDetails2.AutoSize = True
        Me.cbShowDetails2.Checked = My.MySettings.Default.DCShowDetails2
        Me.cbShowDetails2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowDetails2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DCShowDetails2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowDetails2.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowDetails2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowDetails2.Location = New System.Drawing.Point(641, 0)
        Me.cbShowDetails2.Name = "cbShowDetails2"
        Me.cbShowDetails2.Size = New System.Drawing.Size(49, 28)
        Me.cbShowDetails2.TabIndex = 47
        Me.cbShowDetails2.Text = "جزء"
        Me.cbShowDetails2.UseVisualStyleBackColor = True
        '
        'cbShowDetails1
        '
        Me.cbShowDetails1.AutoSize = True
        Me.cbShowDetails1.Checked = My.MySettings.Default.DCShowDetails1
        Me.cbShowDetails1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowDetails1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DCShowDetails1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowDetails1.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowDetails1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowDetails1.Location = New System.Drawing.Point(690, 0)
        Me.cbShowDetails1.Name = "cbShowDetails1"
        Me.cbShowDetails1.Size = New System.Drawing.Size(77, 28)
        Me.cbShowDetails1.TabIndex = 46
        Me.cbShowDetails1.Text = "تفصیلی"
        Me.cbShowDetails1.UseVisualStyleBackColor = True
        '
        'cbShowControls
        '
        Me.cbShowControls.AutoSize = True
        Me.cbShowControls.Checked = My.MySettings.Default.DCShowControl
        Me.cbShowControls.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowControls.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DCShowControl", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowControls.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowControls.Location = New System.Drawing.Point(767, 0)
        Me.cbShowControls.Name = "cbShowControls"
        Me.cbShowControls.Size = New System.Drawing.Size(58, 28)
        Me.cbShowControls.TabIndex = 45
        Me.cbShowControls.Text = "معین"
        Me.cbShowControls.UseVisualStyleBackColor = True
        '
        'cbShowTotals
        '
        Me.cbShowTotals.AutoSize = True
        Me.cbShowTotals.Checked = My.MySettings.Default.DCShowTotals
        Me.cbShowTotals.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowTotals.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DCShowTotals", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbShowTotals.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowTotals.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbShowTotals.Location = New System.Drawing.Point(825, 0)
        Me.cbShowTotals.Name = "cbShowTotals"
        Me.cbShowTotals.Size = New System.Drawing.Size(45, 28)
        Me.cbShowTotals.TabIndex = 44
        Me.cbShowTotals.Text = "كل"
        Me.cbShowTotals.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(870, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(54, 29)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "نمایش:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtSearch)
        Me.Panel3.Controls.Add(Me.lblFrom)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.txtDateFrom)
        Me.Panel3.Controls.Add(Me.lblTo)
        Me.Panel3.Controls.Add(Me.txtDateTo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(924, 28)
        Me.Panel3.TabIndex = 28
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.Beige
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSearch.Location = New System.Drawing.Point(686, 0)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(180, 27)
        Me.txtSearch.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.txtSearch, "متن جستجو در كد حساب، نام، م(انده) بد(هكار) حسابداری و م(انده) بد(هكار) خالص را وارد" &
        " نمایید.")
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFrom.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFrom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFrom.Location = New System.Drawing.Point(384, 0)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFrom.Size = New System.Drawing.Size(66, 29)
        Me.lblFrom.TabIndex = 19
        Me.lblFrom.Text = "از تاریخ: "
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(866, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(58, 29)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "جستجو:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateFrom
        '
        Me.txtDateFrom.BackColor = System.Drawing.SystemColors.Control
        PersianDate3.GeorgianStr = "2007/01/25"
        PersianDate3.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        Me.txtDateFrom.DateValue = PersianDate3
        Me.txtDateFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtDateFrom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateFrom.GeorgianStr = "2007/01/25"
        Me.txtDateFrom.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        Me.txtDateFrom.IsShamsi = True
        Me.txtDateFrom.Location = New System.Drawing.Point(224, 0)
        Me.txtDateFrom.Mask = "00/00/00"
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.ReadOnly = False
        Me.txtDateFrom.Size = New System.Drawing.Size(160, 28)
        Me.txtDateFrom.TabIndex = 24
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTo.Location = New System.Drawing.Point(160, 0)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(64, 29)
        Me.lblTo.TabIndex = 17
        Me.lblTo.Text = "تا تاریخ: "
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateTo
        '
        Me.txtDateTo.BackColor = System.Drawing.SystemColors.Control
        PersianDate4.GeorgianStr = "2007/01/25"
        PersianDate4.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        Me.txtDateTo.DateValue = PersianDate4
        Me.txtDateTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtDateTo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDateTo.GeorgianStr = "2007/01/25"
        Me.txtDateTo.GeorgianValue = New Date(2007, 1, 25, 0, 0, 0, 0)
        Me.txtDateTo.IsShamsi = True
        Me.txtDateTo.Location = New System.Drawing.Point(0, 0)
        Me.txtDateTo.Mask = "00/00/00"
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.ReadOnly = False
        Me.txtDateTo.Size = New System.Drawing.Size(160, 28)
        Me.txtDateTo.TabIndex = 25
        '
        'pnlDown
        '
        Me.pnlDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.pnlDown.Controls.Add(Me.Panel2)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 358)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlDown.Size = New System.Drawing.Size(934, 110)
        Me.pnlDown.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.lblTotalItem)
        Me.Panel2.Controls.Add(Me.lblDebitItem)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(928, 104)
        Me.Panel2.TabIndex = 19
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.lblCountSum)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(533, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(105, 55)
        Me.GroupBox4.TabIndex = 21
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "جمع تعداد"
        '
        'lblCountSum
        '
        Me.lblCountSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCountSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCountSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblCountSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCountSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCountSum.Location = New System.Drawing.Point(3, 21)
        Me.lblCountSum.Name = "lblCountSum"
        Me.lblCountSum.ReadOnly = True
        Me.lblCountSum.Size = New System.Drawing.Size(99, 31)
        Me.lblCountSum.TabIndex = 15
        Me.lblCountSum.Text = "0"
        Me.lblCountSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.lblTotalBuySum)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(357, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(177, 55)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "جمع خرید"
        '
        'lblTotalBuySum
        '
        Me.lblTotalBuySum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTotalBuySum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalBuySum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotalBuySum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotalBuySum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalBuySum.Location = New System.Drawing.Point(3, 21)
        Me.lblTotalBuySum.Name = "lblTotalBuySum"
        Me.lblTotalBuySum.ReadOnly = True
        Me.lblTotalBuySum.Size = New System.Drawing.Size(171, 31)
        Me.lblTotalBuySum.TabIndex = 15
        Me.lblTotalBuySum.Text = "0"
        Me.lblTotalBuySum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.SlateGray
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.btnEnd)
        Me.Panel5.Controls.Add(Me.btnPrint)
        Me.Panel5.Controls.Add(Me.btnSelect)
        Me.Panel5.Controls.Add(Me.btnShowFactorList)
        Me.Panel5.Controls.Add(Me.btnShowWarebook)
        Me.Panel5.Controls.Add(Me.btnShowLedger)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 67)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(10, 1, 10, 1)
        Me.Panel5.Size = New System.Drawing.Size(924, 33)
        Me.Panel5.TabIndex = 19
        '
        'btnEnd
        '
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEnd.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(10, 1)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(94, 27)
        Me.btnEnd.TabIndex = 18
        Me.btnEnd.Text = " پایا&ن"
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(235, 1)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(67, 27)
        Me.btnPrint.TabIndex = 17
        Me.btnPrint.Text = "چ&اپ"
        '
        'btnSelect
        '
        Me.btnSelect.AutoSize = True
        Me.btnSelect.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelect.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSelect.Location = New System.Drawing.Point(302, 1)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(105, 27)
        Me.btnSelect.TabIndex = 12
        Me.btnSelect.Text = "Ins - انتخاب"
        '
        'btnShowFactorList
        '
        Me.btnShowFactorList.AutoSize = True
        Me.btnShowFactorList.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnShowFactorList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowFactorList.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShowFactorList.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShowFactorList.Location = New System.Drawing.Point(407, 1)
        Me.btnShowFactorList.Name = "btnShowFactorList"
        Me.btnShowFactorList.Size = New System.Drawing.Size(200, 27)
        Me.btnShowFactorList.TabIndex = 20
        Me.btnShowFactorList.Text = "Ctrl+Enter: گزارش فروش"
        '
        'btnShowWarebook
        '
        Me.btnShowWarebook.AutoSize = True
        Me.btnShowWarebook.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnShowWarebook.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowWarebook.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShowWarebook.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShowWarebook.Location = New System.Drawing.Point(607, 1)
        Me.btnShowWarebook.Name = "btnShowWarebook"
        Me.btnShowWarebook.Size = New System.Drawing.Size(163, 27)
        Me.btnShowWarebook.TabIndex = 19
        Me.btnShowWarebook.Text = "Alt+Enter: دفتر كالا"
        '
        'btnShowLedger
        '
        Me.btnShowLedger.AutoSize = True
        Me.btnShowLedger.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnShowLedger.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowLedger.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShowLedger.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShowLedger.Location = New System.Drawing.Point(770, 1)
        Me.btnShowLedger.Name = "btnShowLedger"
        Me.btnShowLedger.Size = New System.Drawing.Size(140, 27)
        Me.btnShowLedger.TabIndex = 13
        Me.btnShowLedger.Text = "Enter: دفتر ریالی"
        '
        'lblTotalItem
        '
        Me.lblTotalItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTotalItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalItem.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotalItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalItem.Location = New System.Drawing.Point(777, 1)
        Me.lblTotalItem.Name = "lblTotalItem"
        Me.lblTotalItem.ReadOnly = True
        Me.lblTotalItem.Size = New System.Drawing.Size(135, 29)
        Me.lblTotalItem.TabIndex = 16
        Me.lblTotalItem.Text = "1 از 1"
        '
        'lblDebitItem
        '
        Me.lblDebitItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDebitItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDebitItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDebitItem.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDebitItem.ForeColor = System.Drawing.Color.LimeGreen
        Me.lblDebitItem.Location = New System.Drawing.Point(774, 32)
        Me.lblDebitItem.Name = "lblDebitItem"
        Me.lblDebitItem.ReadOnly = True
        Me.lblDebitItem.Size = New System.Drawing.Size(87, 29)
        Me.lblDebitItem.TabIndex = 15
        Me.lblDebitItem.Text = "1 از 1"
        Me.lblDebitItem.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lblBenefitSum)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(177, 55)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "جمع سود(زیان)"
        '
        'lblBenefitSum
        '
        Me.lblBenefitSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblBenefitSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblBenefitSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBenefitSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblBenefitSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBenefitSum.Location = New System.Drawing.Point(3, 21)
        Me.lblBenefitSum.Name = "lblBenefitSum"
        Me.lblBenefitSum.ReadOnly = True
        Me.lblBenefitSum.Size = New System.Drawing.Size(171, 31)
        Me.lblBenefitSum.TabIndex = 15
        Me.lblBenefitSum.Text = "0"
        Me.lblBenefitSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblTotalSellSum)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(181, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(177, 55)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "جمع فروش"
        '
        'lblTotalSellSum
        '
        Me.lblTotalSellSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTotalSellSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalSellSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotalSellSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTotalSellSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalSellSum.Location = New System.Drawing.Point(3, 21)
        Me.lblTotalSellSum.Name = "lblTotalSellSum"
        Me.lblTotalSellSum.ReadOnly = True
        Me.lblTotalSellSum.Size = New System.Drawing.Size(171, 31)
        Me.lblTotalSellSum.TabIndex = 17
        Me.lblTotalSellSum.Text = "0"
        Me.lblTotalSellSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label11.Location = New System.Drawing.Point(861, 32)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 29)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "بند زیان:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(861, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 29)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "بند:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AllowUserToOrderColumns = True
        Me.grdMain.AutoGenerateColumns = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcSelected, Me.dgcCode, Me.dgcTitle, Me.dgcOutCount, Me.dgcNetPrice, Me.dgcTotalPrice, Me.dgcSellNetPrice, Me.dgcSellTotalPrice, Me.dgcUnitBenefit, Me.dgcTotalBenefit, Me.dgcAccRem})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataSource = Me.WareTotalBenefitBindingSource
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.EnabledExport = True
        Me.grdMain.HasIDField = False
        Me.grdMain.Location = New System.Drawing.Point(0, 94)
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = True
        Me.grdMain.RowHeadersVisible = False
        Me.grdMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMain.Size = New System.Drawing.Size(934, 264)
        Me.grdMain.TabIndex = 3
        Me.grdMain.VirtualMode = True
        '
        'dgcSelected
        '
        Me.dgcSelected.DataPropertyName = "Selected"
        Me.dgcSelected.Frozen = True
        Me.dgcSelected.HeaderText = String.Empty
        Me.dgcSelected.MinimumWidth = 30
        Me.dgcSelected.Name = "dgcSelected"
        Me.dgcSelected.ReadOnly = True
        '
        'dgcCode
        '
        Me.dgcCode.DataPropertyName = "Code"
        Me.dgcCode.Frozen = True
        Me.dgcCode.HeaderText = "كد حساب"
        Me.dgcCode.MinimumWidth = 50
        Me.dgcCode.Name = "dgcCode"
        Me.dgcCode.ReadOnly = True
        '
        'dgcTitle
        '
        Me.dgcTitle.DataPropertyName = "Title"
        Me.dgcTitle.HeaderText = "شرح كالا"
        Me.dgcTitle.MinimumWidth = 50
        Me.dgcTitle.Name = "dgcTitle"
        Me.dgcTitle.ReadOnly = True
        '
        'dgcOutCount
        '
        Me.dgcOutCount.DataPropertyName = "OutCount"
        Me.dgcOutCount.HeaderText = "تعداد فروش"
        Me.dgcOutCount.Name = "dgcOutCount"
        Me.dgcOutCount.ReadOnly = True
        '
        'dgcNetPrice
        '
        Me.dgcNetPrice.DataPropertyName = "NetPrice"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle2.Format = "#,#; (#,#) ;0"
        DataGridViewCellStyle2.NullValue = "--"
        Me.dgcNetPrice.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgcNetPrice.HeaderText = "فی میانگین خرید"
        Me.dgcNetPrice.MinimumWidth = 50
        Me.dgcNetPrice.Name = "dgcNetPrice"
        Me.dgcNetPrice.ReadOnly = True
        '
        'dgcTotalPrice
        '
        Me.dgcTotalPrice.DataPropertyName = "TotalPrice"
        DataGridViewCellStyle3.Format = "#,#; (#,#) ;0"
        DataGridViewCellStyle3.NullValue = "--"
        Me.dgcTotalPrice.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcTotalPrice.HeaderText = "مبلغ كل خرید"
        Me.dgcTotalPrice.MinimumWidth = 50
        Me.dgcTotalPrice.Name = "dgcTotalPrice"
        Me.dgcTotalPrice.ReadOnly = True
        '
        'dgcSellNetPrice
        '
        Me.dgcSellNetPrice.DataPropertyName = "SellNetPrice"
        DataGridViewCellStyle4.Format = "#,#; (#,#) ;0"
        DataGridViewCellStyle4.NullValue = "--"
        Me.dgcSellNetPrice.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgcSellNetPrice.HeaderText = "فی میانگین فروش"
        Me.dgcSellNetPrice.MinimumWidth = 50
        Me.dgcSellNetPrice.Name = "dgcSellNetPrice"
        Me.dgcSellNetPrice.ReadOnly = True
        '
        'dgcSellTotalPrice
        '
        Me.dgcSellTotalPrice.DataPropertyName = "SellTotalPrice"
        DataGridViewCellStyle5.Format = "#,#; (#,#) ;0"
        DataGridViewCellStyle5.NullValue = "--"
        Me.dgcSellTotalPrice.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgcSellTotalPrice.HeaderText = "مبلغ كل فروش"
        Me.dgcSellTotalPrice.MinimumWidth = 50
        Me.dgcSellTotalPrice.Name = "dgcSellTotalPrice"
        Me.dgcSellTotalPrice.ReadOnly = True
        '
        'dgcUnitBenefit
        '
        Me.dgcUnitBenefit.DataPropertyName = "UnitBenefit"
        DataGridViewCellStyle6.Format = "#,#; (#,#) ;0"
        DataGridViewCellStyle6.NullValue = "--"
        Me.dgcUnitBenefit.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgcUnitBenefit.HeaderText = "سود(زیان) واحد"
        Me.dgcUnitBenefit.MinimumWidth = 50
        Me.dgcUnitBenefit.Name = "dgcUnitBenefit"
        Me.dgcUnitBenefit.ReadOnly = True
        '
        'dgcTotalBenefit
        '
        Me.dgcTotalBenefit.DataPropertyName = "TotalBenefit"
        DataGridViewCellStyle7.Format = "#,#; (#,#) ;0"
        DataGridViewCellStyle7.NullValue = "--"
        Me.dgcTotalBenefit.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgcTotalBenefit.HeaderText = "سود (زیان) كل"
        Me.dgcTotalBenefit.MinimumWidth = 50
        Me.dgcTotalBenefit.Name = "dgcTotalBenefit"
        Me.dgcTotalBenefit.ReadOnly = True
        '
        'dgcAccRem
        '
        Me.dgcAccRem.DataPropertyName = "AccRem"
        DataGridViewCellStyle11.Format = "#,#; (#,#) ;0"
        Me.dgcAccRem.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgcAccRem.HeaderText = "مانده بس(بد) حسابداری"
        Me.dgcAccRem.Name = "dgcAccRem"
        Me.dgcAccRem.ReadOnly = True
        '
        'WareTotalBenefitBindingSource
        '
        Me.WareTotalBenefitBindingSource.DataMember = "WareTotalBenefit"
        Me.WareTotalBenefitBindingSource.DataSource = Me.dsoTemp
        Me.WareTotalBenefitBindingSource.Filter = ""
        '
        'dsoTemp
        '
        Me.dsoTemp.DataSetName = "dsTemp"
        Me.dsoTemp.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "توضیحات:"
        '
        'WareTotalBenefit
        '
        Me.AcceptButton = Me.btnShowLedger
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(934, 468)
        Me.Controls.Add(Me.grdMain)
        Me.Controls.Add(Me.pnlDown)
        Me.Controls.Add(Me.pnlUp)
        Me.DoubleBuffered = True
        Me.Name = "WareTotalBenefit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.Text = "خلاصه وضعیت سود و زیان فروش"
        Me.pnlUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlDown.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WareTotalBenefitBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsoTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlUp As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As DorraTia.SearchBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents pnlDown As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTotalItem As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblDebitItem As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblBenefitSum As DorraTia.AccRialLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalSellSum As DorraTia.AccRialLabel
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnShowLedger As System.Windows.Forms.Button
    Friend WithEvents txtDateTo As AccWin.AccTools.AccDateFull
    Friend WithEvents txtDateFrom As AccWin.AccTools.AccDateFull
    Friend WithEvents grdMain As AccWin.AccTools.azDataGridViw
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents WareTotalBenefitBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dsoTemp As AccWinData.dsTemp
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalBuySum As DorraTia.AccRialLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents DebitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChequeInDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChequeOutDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FactorModdatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rbRialByWareInOut As System.Windows.Forms.RadioButton
    Friend WithEvents rbRialByWareInFactor As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbShowTotals As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowControls As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowDetails1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowDetails2 As System.Windows.Forms.CheckBox
    Friend WithEvents rbRialByOrders As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCountSum As DorraTia.AccRialLabel
    Friend WithEvents btnShowFactorList As System.Windows.Forms.Button
    Friend WithEvents btnShowWarebook As System.Windows.Forms.Button
    Friend WithEvents cbIncludeNonOutput As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents cbIncludeDocumented As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowAccRem As System.Windows.Forms.CheckBox
    Friend WithEvents dgcSelected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcOutCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcNetPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcSellNetPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcSellTotalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcUnitBenefit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTotalBenefit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcAccRem As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
