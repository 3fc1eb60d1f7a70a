Partial Class FactorPrintM
    Inherits AccWin.AccTools.BaseFormRad

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FactorPrintM))
        Me.pnlPaper = New System.Windows.Forms.Panel()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tspHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.miFile = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btnSaveFile = New System.Windows.Forms.ToolStripButton()
        Me.btnLoadFile = New System.Windows.Forms.ToolStripButton()
        Me.txtFileName = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.فرمت1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPrint = New System.Windows.Forms.ToolStripButton()
        Me.btnCancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.miMargins = New System.Windows.Forms.ToolStripMenuItem()
        Me.miInitialState = New System.Windows.Forms.ToolStripMenuItem()
        Me.miInitialState2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.miSampleForm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.miZoom = New System.Windows.Forms.ToolStripDropDownButton()
        Me.miZoom30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miZoom50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miZoom75 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miZoom100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miZoom150 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miZoom200 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtZoom = New System.Windows.Forms.ToolStripTextBox()
        Me.miFullPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.miFonts = New System.Windows.Forms.ToolStripDropDownButton()
        Me.miFontTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontLable = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontValue = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontVerticalTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontSellerName = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontBuyerName = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontSummaryText = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontSummaryDigit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontPayableText = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontPayableDigit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontPayableAlphabet = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontDescriptionlbl = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontDescription = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.miFontDetailTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontDetailText = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFontDetailDigit = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPagePrev = New System.Windows.Forms.ToolStripButton()
        Me.cbPageNumber = New System.Windows.Forms.ToolStripComboBox()
        Me.lblPageCount = New System.Windows.Forms.ToolStripLabel()
        Me.btnPageNext = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripContainer2 = New System.Windows.Forms.ToolStripContainer()
        Me.StatusStrip1.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStripContainer2.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer2.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlPaper
        '
        Me.pnlPaper.BackColor = System.Drawing.Color.Snow
        Me.pnlPaper.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlPaper.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPaper.CausesValidation = False
        Me.pnlPaper.Location = New System.Drawing.Point(122, 12)
        Me.pnlPaper.Name = "pnlPaper"
        Me.pnlPaper.Size = New System.Drawing.Size(550, 668)
        Me.pnlPaper.TabIndex = 1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "فاكتور"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspHelp, Me.tspInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 715)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(1052, 26)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tspHelp
        '
        Me.tspHelp.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tspHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tspHelp.Name = "tspHelp"
        Me.tspHelp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tspHelp.Size = New System.Drawing.Size(992, 21)
        Me.tspHelp.Spring = True
        Me.tspHelp.Text = "راهنما"
        '
        'tspInfo
        '
        Me.tspInfo.Name = "tspInfo"
        Me.tspInfo.Size = New System.Drawing.Size(45, 21)
        Me.tspInfo.Text = "(0,0,0,0)"
        '
        'pnlMain
        '
        Me.pnlMain.AutoScroll = True
        Me.pnlMain.CausesValidation = False
        Me.pnlMain.Controls.Add(Me.pnlPaper)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 26)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1052, 689)
        Me.pnlMain.TabIndex = 3
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFile, Me.btnPrint, Me.btnCancel, Me.ToolStripSeparator1, Me.miOptions, Me.miZoom, Me.ToolStripSeparator2, Me.btnSave, Me.miFonts, Me.btnPagePrev, Me.cbPageNumber, Me.lblPageCount, Me.btnPageNext})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip1.Size = New System.Drawing.Size(1052, 25)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "نوار عملیات"
        '
        'miFile
        '
        Me.miFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSaveFile, Me.btnLoadFile, Me.txtFileName, Me.ToolStripSeparator6, Me.فرمت1ToolStripMenuItem})
        Me.miFile.Image = CType(resources.GetObject("miFile.Image"), System.Drawing.Image)
        Me.miFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.miFile.Name = "miFile"
        Me.miFile.Size = New System.Drawing.Size(60, 22)
        Me.miFile.Text = "فایل&"
        '
        'btnSaveFile
        '
        Me.btnSaveFile.Image = CType(resources.GetObject("btnSaveFile.Image"), System.Drawing.Image)
        Me.btnSaveFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSaveFile.Name = "btnSaveFile"
        Me.btnSaveFile.Size = New System.Drawing.Size(101, 21)
        Me.btnSaveFile.Text = "ذخیره در &فایل"
        '
        'btnLoadFile
        '
        Me.btnLoadFile.Image = CType(resources.GetObject("btnLoadFile.Image"), System.Drawing.Image)
        Me.btnLoadFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.Size = New System.Drawing.Size(105, 21)
        Me.btnLoadFile.Text = "خواندن از فایل"
        Me.btnLoadFile.ToolTipText = "&خواندن از فایل"
        '
        'txtFileName
        '
        Me.txtFileName.BackColor = System.Drawing.SystemColors.Info
        Me.txtFileName.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileName.ForeColor = System.Drawing.SystemColors.InfoText
        Me.txtFileName.MaxLength = 100
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(300, 27)
        Me.txtFileName.Text = "صورتحساب فروش A4 افقی"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(357, 6)
        '
        'فرمت1ToolStripMenuItem
        '
        Me.فرمت1ToolStripMenuItem.Name = "فرمت1ToolStripMenuItem"
        Me.فرمت1ToolStripMenuItem.Size = New System.Drawing.Size(360, 22)
        Me.فرمت1ToolStripMenuItem.Text = "فرمت 1"
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.Print
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(51, 22)
        Me.btnPrint.Text = "چ&اپ"
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.IC_Cancel
        Me.btnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 22)
        Me.btnCancel.Text = "ا&نصراف"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'miOptions
        '
        Me.miOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miMargins, Me.miInitialState, Me.miInitialState2, Me.ToolStripSeparator5, Me.miSampleForm, Me.ToolStripSeparator4})
        Me.miOptions.Image = My.Resources.Resources.Options
        Me.miOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.miOptions.Name = "miOptions"
        Me.miOptions.Size = New System.Drawing.Size(83, 22)
        Me.miOptions.Text = "تن&ظیمات"
        '
        'miMargins
        '
        Me.miMargins.Name = "miMargins"
        Me.miMargins.Size = New System.Drawing.Size(197, 22)
        Me.miMargins.Text = "گزی&نه‌ها"
        '
        'miInitialState
        '
        Me.miInitialState.Name = "miInitialState"
        Me.miInitialState.Size = New System.Drawing.Size(197, 22)
        Me.miInitialState.Text = "وضعیت اولیه شماره &1"
        '
        'miInitialState2
        '
        Me.miInitialState2.Name = "miInitialState2"
        Me.miInitialState2.Size = New System.Drawing.Size(197, 22)
        Me.miInitialState2.Text = "وضعیت اولیه شماره &2"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(194, 6)
        '
        'miSampleForm
        '
        Me.miSampleForm.Name = "miSampleForm"
        Me.miSampleForm.Size = New System.Drawing.Size(197, 22)
        Me.miSampleForm.Text = "انتخاب فاکتور نمونه"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(194, 6)
        '
        'miZoom
        '
        Me.miZoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miZoom30, Me.miZoom50, Me.miZoom75, Me.miZoom100, Me.miZoom150, Me.miZoom200, Me.txtZoom, Me.miFullPage})
        Me.miZoom.Image = My.Resources.Resources.Zoom
        Me.miZoom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.miZoom.Name = "miZoom"
        Me.miZoom.Size = New System.Drawing.Size(86, 22)
        Me.miZoom.Text = "بزر&گنمایی"
        '
        'miZoom30
        '
        Me.miZoom30.Name = "miZoom30"
        Me.miZoom30.Size = New System.Drawing.Size(169, 22)
        Me.miZoom30.Text = "&30%"
        '
        'miZoom50
        '
        Me.miZoom50.Name = "miZoom50"
        Me.miZoom50.Size = New System.Drawing.Size(169, 22)
        Me.miZoom50.Text = "&50%"
        '
        'miZoom75
        '
        Me.miZoom75.Name = "miZoom75"
        Me.miZoom75.Size = New System.Drawing.Size(169, 22)
        Me.miZoom75.Text = "&75%"
        '
        'miZoom100
        '
        Me.miZoom100.Checked = True
        Me.miZoom100.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miZoom100.Name = "miZoom100"
        Me.miZoom100.Size = New System.Drawing.Size(169, 22)
        Me.miZoom100.Text = "&100%"
        '
        'miZoom150
        '
        Me.miZoom150.Name = "miZoom150"
        Me.miZoom150.Size = New System.Drawing.Size(169, 22)
        Me.miZoom150.Text = "15&0%"
        '
        'miZoom200
        '
        Me.miZoom200.Name = "miZoom200"
        Me.miZoom200.Size = New System.Drawing.Size(169, 22)
        Me.miZoom200.Text = "&200%"
        '
        'txtZoom
        '
        Me.txtZoom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZoom.Name = "txtZoom"
        Me.txtZoom.Size = New System.Drawing.Size(100, 27)
        Me.txtZoom.Text = "100%"
        '
        'miFullPage
        '
        Me.miFullPage.Name = "miFullPage"
        Me.miFullPage.Size = New System.Drawing.Size(169, 22)
        Me.miFullPage.Text = "نمایش كل &صفحه"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(58, 22)
        Me.btnSave.Text = "&ذخیره"
        '
        'miFonts
        '
        Me.miFonts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFontTitle, Me.miFontLable, Me.miFontValue, Me.miFontVerticalTitle, Me.miFontSellerName, Me.miFontBuyerName, Me.miFontSummaryText, Me.miFontSummaryDigit, Me.miFontPayableText, Me.miFontPayableDigit, Me.miFontPayableAlphabet, Me.miFontDescriptionlbl, Me.miFontDescription, Me.ToolStripSeparator3, Me.miFontDetailTitle, Me.miFontDetailText, Me.miFontDetailDigit})
        Me.miFonts.Image = My.Resources.Resources.VSProject_css
        Me.miFonts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.miFonts.Name = "miFonts"
        Me.miFonts.Size = New System.Drawing.Size(68, 22)
        Me.miFonts.Text = "&قلم‌ها"
        '
        'miFontTitle
        '
        Me.miFontTitle.Image = My.Resources.Resources.VSProject_css
        Me.miFontTitle.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontTitle.Name = "miFontTitle"
        Me.miFontTitle.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.miFontTitle.Size = New System.Drawing.Size(320, 22)
        Me.miFontTitle.Text = "&1 عنوان اصلی"
        '
        'miFontLable
        '
        Me.miFontLable.Image = CType(resources.GetObject("miFontLable.Image"), System.Drawing.Image)
        Me.miFontLable.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontLable.Name = "miFontLable"
        Me.miFontLable.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.miFontLable.Size = New System.Drawing.Size(320, 22)
        Me.miFontLable.Text = "&2 عناوین مقادیر"
        '
        'miFontValue
        '
        Me.miFontValue.Image = CType(resources.GetObject("miFontValue.Image"), System.Drawing.Image)
        Me.miFontValue.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontValue.Name = "miFontValue"
        Me.miFontValue.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.miFontValue.Size = New System.Drawing.Size(320, 22)
        Me.miFontValue.Text = "&3 مقادیر"
        '
        'miFontVerticalTitle
        '
        Me.miFontVerticalTitle.Image = CType(resources.GetObject("miFontVerticalTitle.Image"), System.Drawing.Image)
        Me.miFontVerticalTitle.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontVerticalTitle.Name = "miFontVerticalTitle"
        Me.miFontVerticalTitle.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.miFontVerticalTitle.Size = New System.Drawing.Size(320, 22)
        Me.miFontVerticalTitle.Text = "&4 عبارت مشخصات خریدار و فروشنده"
        '
        'miFontSellerName
        '
        Me.miFontSellerName.Image = CType(resources.GetObject("miFontSellerName.Image"), System.Drawing.Image)
        Me.miFontSellerName.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontSellerName.Name = "miFontSellerName"
        Me.miFontSellerName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.miFontSellerName.Size = New System.Drawing.Size(320, 22)
        Me.miFontSellerName.Text = "&5 اسم فروشنده"
        '
        'miFontBuyerName
        '
        Me.miFontBuyerName.Image = CType(resources.GetObject("miFontBuyerName.Image"), System.Drawing.Image)
        Me.miFontBuyerName.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontBuyerName.Name = "miFontBuyerName"
        Me.miFontBuyerName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
        Me.miFontBuyerName.Size = New System.Drawing.Size(320, 22)
        Me.miFontBuyerName.Text = "&6 اسم خریدار"
        '
        'miFontSummaryText
        '
        Me.miFontSummaryText.Image = CType(resources.GetObject("miFontSummaryText.Image"), System.Drawing.Image)
        Me.miFontSummaryText.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontSummaryText.Name = "miFontSummaryText"
        Me.miFontSummaryText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D7), System.Windows.Forms.Keys)
        Me.miFontSummaryText.Size = New System.Drawing.Size(320, 22)
        Me.miFontSummaryText.Text = "&7 متن جمع و تخفیف"
        '
        'miFontSummaryDigit
        '
        Me.miFontSummaryDigit.Image = CType(resources.GetObject("miFontSummaryDigit.Image"), System.Drawing.Image)
        Me.miFontSummaryDigit.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontSummaryDigit.Name = "miFontSummaryDigit"
        Me.miFontSummaryDigit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D8), System.Windows.Forms.Keys)
        Me.miFontSummaryDigit.Size = New System.Drawing.Size(320, 22)
        Me.miFontSummaryDigit.Text = "&8 مقدار جمع و تخفیف"
        '
        'miFontPayableText
        '
        Me.miFontPayableText.Image = CType(resources.GetObject("miFontPayableText.Image"), System.Drawing.Image)
        Me.miFontPayableText.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontPayableText.Name = "miFontPayableText"
        Me.miFontPayableText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D9), System.Windows.Forms.Keys)
        Me.miFontPayableText.Size = New System.Drawing.Size(320, 22)
        Me.miFontPayableText.Text = "&9 متن قابل پرداخت"
        '
        'miFontPayableDigit
        '
        Me.miFontPayableDigit.Image = CType(resources.GetObject("miFontPayableDigit.Image"), System.Drawing.Image)
        Me.miFontPayableDigit.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontPayableDigit.Name = "miFontPayableDigit"
        Me.miFontPayableDigit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D0), System.Windows.Forms.Keys)
        Me.miFontPayableDigit.Size = New System.Drawing.Size(320, 22)
        Me.miFontPayableDigit.Text = "&0 مقدار قابل پرداخت"
        '
        'miFontPayableAlphabet
        '
        Me.miFontPayableAlphabet.Image = CType(resources.GetObject("miFontPayableAlphabet.Image"), System.Drawing.Image)
        Me.miFontPayableAlphabet.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontPayableAlphabet.Name = "miFontPayableAlphabet"
        Me.miFontPayableAlphabet.ShortcutKeyDisplayString = "ح+Ctrl"
        Me.miFontPayableAlphabet.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.miFontPayableAlphabet.Size = New System.Drawing.Size(320, 22)
        Me.miFontPayableAlphabet.Text = "قابل پرداخت به &حروف"
        '
        'miFontDescriptionlbl
        '
        Me.miFontDescriptionlbl.Image = CType(resources.GetObject("miFontDescriptionlbl.Image"), System.Drawing.Image)
        Me.miFontDescriptionlbl.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontDescriptionlbl.Name = "miFontDescriptionlbl"
        Me.miFontDescriptionlbl.ShortcutKeyDisplayString = "ع+Ctrl"
        Me.miFontDescriptionlbl.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.miFontDescriptionlbl.Size = New System.Drawing.Size(320, 22)
        Me.miFontDescriptionlbl.Text = "&عنوان توضیحات"
        '
        'miFontDescription
        '
        Me.miFontDescription.Image = CType(resources.GetObject("miFontDescription.Image"), System.Drawing.Image)
        Me.miFontDescription.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontDescription.Name = "miFontDescription"
        Me.miFontDescription.ShortcutKeyDisplayString = "ض+Ctrl"
        Me.miFontDescription.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.miFontDescription.Size = New System.Drawing.Size(320, 22)
        Me.miFontDescription.Text = "تو&ضیحات"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(317, 6)
        '
        'miFontDetailTitle
        '
        Me.miFontDetailTitle.Image = CType(resources.GetObject("miFontDetailTitle.Image"), System.Drawing.Image)
        Me.miFontDetailTitle.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontDetailTitle.Name = "miFontDetailTitle"
        Me.miFontDetailTitle.ShortcutKeyDisplayString = "د+Ctrl"
        Me.miFontDetailTitle.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.miFontDetailTitle.Size = New System.Drawing.Size(320, 22)
        Me.miFontDetailTitle.Text = "عناوین ج&دول كالاها"
        '
        'miFontDetailText
        '
        Me.miFontDetailText.Image = CType(resources.GetObject("miFontDetailText.Image"), System.Drawing.Image)
        Me.miFontDetailText.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontDetailText.Name = "miFontDetailText"
        Me.miFontDetailText.ShortcutKeyDisplayString = "م+Ctrl"
        Me.miFontDetailText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.miFontDetailText.Size = New System.Drawing.Size(320, 22)
        Me.miFontDetailText.Text = "&متون داخل جدول كالاها"
        '
        'miFontDetailDigit
        '
        Me.miFontDetailDigit.Image = CType(resources.GetObject("miFontDetailDigit.Image"), System.Drawing.Image)
        Me.miFontDetailDigit.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontDetailDigit.Name = "miFontDetailDigit"
        Me.miFontDetailDigit.ShortcutKeyDisplayString = "آ+Ctrl"
        Me.miFontDetailDigit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.miFontDetailDigit.Size = New System.Drawing.Size(320, 22)
        Me.miFontDetailDigit.Text = "&اعداد داخل جدول كالاها"
        '
        'btnPagePrev
        '
        Me.btnPagePrev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPagePrev.Image = My.Resources.Resources.PageUp
        Me.btnPagePrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPagePrev.Name = "btnPagePrev"
        Me.btnPagePrev.RightToLeftAutoMirrorImage = True
        Me.btnPagePrev.Size = New System.Drawing.Size(23, 22)
        Me.btnPagePrev.Text = "صفحه قبل"
        '
        'cbPageNumber
        '
        Me.cbPageNumber.AutoSize = False
        Me.cbPageNumber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPageNumber.DropDownWidth = 100
        Me.cbPageNumber.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPageNumber.Name = "cbPageNumber"
        Me.cbPageNumber.Size = New System.Drawing.Size(75, 25)
        '
        'lblPageCount
        '
        Me.lblPageCount.Name = "lblPageCount"
        Me.lblPageCount.Size = New System.Drawing.Size(23, 22)
        Me.lblPageCount.Text = "از 1"
        '
        'btnPageNext
        '
        Me.btnPageNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPageNext.Image = My.Resources.Resources.PageUp
        Me.btnPageNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPageNext.Name = "btnPageNext"
        Me.btnPageNext.Size = New System.Drawing.Size(23, 22)
        Me.btnPageNext.Text = "صفحه بعد"
        '
        'ToolStripContainer2
        '
        Me.ToolStripContainer2.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer2.ContentPanel
        '
        Me.ToolStripContainer2.ContentPanel.Size = New System.Drawing.Size(1052, 1)
        Me.ToolStripContainer2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStripContainer2.LeftToolStripPanelVisible = False
        Me.ToolStripContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer2.Name = "ToolStripContainer2"
        Me.ToolStripContainer2.RightToolStripPanelVisible = False
        Me.ToolStripContainer2.Size = New System.Drawing.Size(1052, 26)
        Me.ToolStripContainer2.TabIndex = 5
        Me.ToolStripContainer2.Text = "ToolStripContainer2"
        '
        'ToolStripContainer2.TopToolStripPanel
        '
        Me.ToolStripContainer2.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'FactorPrintM
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1052, 741)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.ToolStripContainer2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 500)
        Me.Name = "FactorPrintM"
        Me.RootElement.ApplyShapeToControl = True
        Me.Text = "چاپ صورتحساب فروش كالا"
        Me.UseStandardNavigation = True
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStripContainer2.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer2.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer2.ResumeLayout(False)
        Me.ToolStripContainer2.PerformLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PrintDialog1 As PrintDialog

End Class
