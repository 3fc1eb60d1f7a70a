Partial Class POSPrint
    Inherits AccWin.AccTools.BaseForm

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POSPrint))
		Me.pnlPaper = New System.Windows.Forms.Panel()
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
		Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
		Me.tspHelp = New System.Windows.Forms.ToolStripStatusLabel()
		Me.tspInfo = New System.Windows.Forms.ToolStripStatusLabel()
		Me.pnlMain = New System.Windows.Forms.Panel()
		Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
		Me.btnPrint = New System.Windows.Forms.ToolStripButton()
		Me.btnCancel = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.btnOptions = New System.Windows.Forms.ToolStripDropDownButton()
		Me.miMargins = New System.Windows.Forms.ToolStripMenuItem()
		Me.miInitialState = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuZoom = New System.Windows.Forms.ToolStripDropDownButton()
		Me.miZoom30 = New System.Windows.Forms.ToolStripMenuItem()
		Me.miZoom50 = New System.Windows.Forms.ToolStripMenuItem()
		Me.miZoom75 = New System.Windows.Forms.ToolStripMenuItem()
		Me.miZoom100 = New System.Windows.Forms.ToolStripMenuItem()
		Me.miZoom150 = New System.Windows.Forms.ToolStripMenuItem()
		Me.miZoom200 = New System.Windows.Forms.ToolStripMenuItem()
		Me.txtZoom = New System.Windows.Forms.ToolStripTextBox()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.btnSave = New System.Windows.Forms.ToolStripButton()
		Me.miFonts = New System.Windows.Forms.ToolStripDropDownButton()
		Me.miFontLable = New System.Windows.Forms.ToolStripMenuItem()
		Me.miFontValue = New System.Windows.Forms.ToolStripMenuItem()
		Me.miFontSellerName = New System.Windows.Forms.ToolStripMenuItem()
		Me.miFontBuyerName = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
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
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
		Me.miFontNote1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.miFontNote2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.miFontNote3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.miFontNoteEnd = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripContainer2 = New System.Windows.Forms.ToolStripContainer()
		Me.miInitialState2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.StatusStrip1.SuspendLayout()
		Me.pnlMain.SuspendLayout()
		Me.ToolStrip1.SuspendLayout()
		Me.ToolStripContainer2.TopToolStripPanel.SuspendLayout()
		Me.ToolStripContainer2.SuspendLayout()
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
		Me.StatusStrip1.Location = New System.Drawing.Point(0, 719)
		Me.StatusStrip1.Name = "StatusStrip1"
		Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
		Me.StatusStrip1.Size = New System.Drawing.Size(805, 22)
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
		Me.tspHelp.Size = New System.Drawing.Size(739, 17)
		Me.tspHelp.Spring = True
		Me.tspHelp.Text = "راهنما"
		'
		'tspInfo
		'
		Me.tspInfo.Name = "tspInfo"
		Me.tspInfo.Size = New System.Drawing.Size(51, 17)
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
		Me.pnlMain.Size = New System.Drawing.Size(805, 693)
		Me.pnlMain.TabIndex = 3
		'
		'ToolStrip1
		'
		Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
		Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPrint, Me.btnCancel, Me.ToolStripSeparator1, Me.btnOptions, Me.mnuZoom, Me.ToolStripSeparator2, Me.btnSave, Me.miFonts})
		Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
		Me.ToolStrip1.Name = "ToolStrip1"
		Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
		Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.ToolStrip1.Size = New System.Drawing.Size(805, 26)
		Me.ToolStrip1.Stretch = True
		Me.ToolStrip1.TabIndex = 5
		Me.ToolStrip1.Text = "نوار عمليات"
		'
		'btnPrint
		'
		Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnPrint.Name = "btnPrint"
		Me.btnPrint.Size = New System.Drawing.Size(45, 23)
		Me.btnPrint.Text = "چ&اپ"
		'
		'btnCancel
		'
		Me.btnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(66, 23)
		Me.btnCancel.Text = "ا&نصراف"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 26)
		'
		'btnOptions
		'
		Me.btnOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miMargins, Me.miInitialState, Me.miInitialState2})
		Me.btnOptions.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnOptions.Name = "btnOptions"
		Me.btnOptions.Size = New System.Drawing.Size(84, 23)
		Me.btnOptions.Text = "تن&ظيمات"
		'
		'miMargins
		'
		Me.miMargins.Name = "miMargins"
		Me.miMargins.Size = New System.Drawing.Size(186, 24)
		Me.miMargins.Text = "حا&شيه‌ها"
		'
		'miInitialState
		'
		Me.miInitialState.Name = "miInitialState"
		Me.miInitialState.Size = New System.Drawing.Size(186, 24)
		Me.miInitialState.Text = "وضعيت اوليه &1"
		'
		'mnuZoom
		'
		Me.mnuZoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miZoom30, Me.miZoom50, Me.miZoom75, Me.miZoom100, Me.miZoom150, Me.miZoom200, Me.txtZoom})
		Me.mnuZoom.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.mnuZoom.Name = "mnuZoom"
		Me.mnuZoom.Size = New System.Drawing.Size(96, 23)
		Me.mnuZoom.Text = "بزر&گنمايي"
		'
		'miZoom30
		'
		Me.miZoom30.Name = "miZoom30"
		Me.miZoom30.Size = New System.Drawing.Size(160, 24)
		Me.miZoom30.Text = "&30%"
		'
		'miZoom50
		'
		Me.miZoom50.Name = "miZoom50"
		Me.miZoom50.Size = New System.Drawing.Size(160, 24)
		Me.miZoom50.Text = "&50%"
		'
		'miZoom75
		'
		Me.miZoom75.Name = "miZoom75"
		Me.miZoom75.Size = New System.Drawing.Size(160, 24)
		Me.miZoom75.Text = "&75%"
		'
		'miZoom100
		'
		Me.miZoom100.Checked = True
		Me.miZoom100.CheckState = System.Windows.Forms.CheckState.Checked
		Me.miZoom100.Name = "miZoom100"
		Me.miZoom100.Size = New System.Drawing.Size(160, 24)
		Me.miZoom100.Text = "&100%"
		'
		'miZoom150
		'
		Me.miZoom150.Name = "miZoom150"
		Me.miZoom150.Size = New System.Drawing.Size(160, 24)
		Me.miZoom150.Text = "15&0%"
		'
		'miZoom200
		'
		Me.miZoom200.Name = "miZoom200"
		Me.miZoom200.Size = New System.Drawing.Size(160, 24)
		Me.miZoom200.Text = "&200%"
		'
		'txtZoom
		'
		Me.txtZoom.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtZoom.Name = "txtZoom"
		Me.txtZoom.Size = New System.Drawing.Size(100, 27)
		Me.txtZoom.Text = "100%"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 26)
		'
		'btnSave
		'
		Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(57, 23)
		Me.btnSave.Text = "&ذخيره"
		'
		'miFonts
		'
		Me.miFonts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFontLable, Me.miFontValue, Me.miFontSellerName, Me.miFontBuyerName, Me.ToolStripSeparator4, Me.miFontSummaryText, Me.miFontSummaryDigit, Me.miFontPayableText, Me.miFontPayableDigit, Me.miFontPayableAlphabet, Me.miFontDescriptionlbl, Me.miFontDescription, Me.ToolStripSeparator3, Me.miFontDetailTitle, Me.miFontDetailText, Me.miFontDetailDigit, Me.ToolStripSeparator5, Me.miFontNote1, Me.miFontNote2, Me.miFontNote3, Me.miFontNoteEnd})
		Me.miFonts.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.miFonts.Name = "miFonts"
		Me.miFonts.Size = New System.Drawing.Size(66, 23)
		Me.miFonts.Text = "&قلم‌ها"
		'
		'miFontLable
		'
		Me.miFontLable.Image = CType(resources.GetObject("miFontLable.Image"), System.Drawing.Image)
		Me.miFontLable.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontLable.Name = "miFontLable"
		Me.miFontLable.ShortcutKeyDisplayString = "ع+Ctrl"
		Me.miFontLable.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
		Me.miFontLable.Size = New System.Drawing.Size(316, 24)
		Me.miFontLable.Text = "&عناوين مقادير"
		'
		'miFontValue
		'
		Me.miFontValue.Image = CType(resources.GetObject("miFontValue.Image"), System.Drawing.Image)
		Me.miFontValue.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontValue.Name = "miFontValue"
		Me.miFontValue.ShortcutKeyDisplayString = "م+Ctrl"
		Me.miFontValue.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
		Me.miFontValue.Size = New System.Drawing.Size(316, 24)
		Me.miFontValue.Text = "م&قادير"
		'
		'miFontSellerName
		'
		Me.miFontSellerName.Image = CType(resources.GetObject("miFontSellerName.Image"), System.Drawing.Image)
		Me.miFontSellerName.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontSellerName.Name = "miFontSellerName"
		Me.miFontSellerName.ShortcutKeyDisplayString = "س+Ctrl"
		Me.miFontSellerName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
		Me.miFontSellerName.Size = New System.Drawing.Size(316, 24)
		Me.miFontSellerName.Text = "ا&سم فروشنده"
		'
		'miFontBuyerName
		'
		Me.miFontBuyerName.Image = CType(resources.GetObject("miFontBuyerName.Image"), System.Drawing.Image)
		Me.miFontBuyerName.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontBuyerName.Name = "miFontBuyerName"
		Me.miFontBuyerName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
		Me.miFontBuyerName.Size = New System.Drawing.Size(316, 24)
		Me.miFontBuyerName.Text = "&4 اسم خريدار"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(313, 6)
		'
		'miFontSummaryText
		'
		Me.miFontSummaryText.Image = CType(resources.GetObject("miFontSummaryText.Image"), System.Drawing.Image)
		Me.miFontSummaryText.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontSummaryText.Name = "miFontSummaryText"
		Me.miFontSummaryText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
		Me.miFontSummaryText.Size = New System.Drawing.Size(316, 24)
		Me.miFontSummaryText.Text = "&5 متن جمع و تخفيف"
		'
		'miFontSummaryDigit
		'
		Me.miFontSummaryDigit.Image = CType(resources.GetObject("miFontSummaryDigit.Image"), System.Drawing.Image)
		Me.miFontSummaryDigit.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontSummaryDigit.Name = "miFontSummaryDigit"
		Me.miFontSummaryDigit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
		Me.miFontSummaryDigit.Size = New System.Drawing.Size(316, 24)
		Me.miFontSummaryDigit.Text = "&6 مقدار جمع و تخفيف"
		'
		'miFontPayableText
		'
		Me.miFontPayableText.Image = CType(resources.GetObject("miFontPayableText.Image"), System.Drawing.Image)
		Me.miFontPayableText.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontPayableText.Name = "miFontPayableText"
		Me.miFontPayableText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D7), System.Windows.Forms.Keys)
		Me.miFontPayableText.Size = New System.Drawing.Size(316, 24)
		Me.miFontPayableText.Text = "&7 متن قابل پرداخت"
		'
		'miFontPayableDigit
		'
		Me.miFontPayableDigit.Image = CType(resources.GetObject("miFontPayableDigit.Image"), System.Drawing.Image)
		Me.miFontPayableDigit.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontPayableDigit.Name = "miFontPayableDigit"
		Me.miFontPayableDigit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D8), System.Windows.Forms.Keys)
		Me.miFontPayableDigit.Size = New System.Drawing.Size(316, 24)
		Me.miFontPayableDigit.Text = "&8 مقدار قابل پرداخت"
		'
		'miFontPayableAlphabet
		'
		Me.miFontPayableAlphabet.Image = CType(resources.GetObject("miFontPayableAlphabet.Image"), System.Drawing.Image)
		Me.miFontPayableAlphabet.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontPayableAlphabet.Name = "miFontPayableAlphabet"
		Me.miFontPayableAlphabet.ShortcutKeyDisplayString = ""
		Me.miFontPayableAlphabet.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D9), System.Windows.Forms.Keys)
		Me.miFontPayableAlphabet.Size = New System.Drawing.Size(316, 24)
		Me.miFontPayableAlphabet.Text = "&9 قابل پرداخت به حروف"
		'
		'miFontDescriptionlbl
		'
		Me.miFontDescriptionlbl.Image = CType(resources.GetObject("miFontDescriptionlbl.Image"), System.Drawing.Image)
		Me.miFontDescriptionlbl.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontDescriptionlbl.Name = "miFontDescriptionlbl"
		Me.miFontDescriptionlbl.ShortcutKeyDisplayString = ""
		Me.miFontDescriptionlbl.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D0), System.Windows.Forms.Keys)
		Me.miFontDescriptionlbl.Size = New System.Drawing.Size(316, 24)
		Me.miFontDescriptionlbl.Text = "&0- عنوان توضيحات"
		'
		'miFontDescription
		'
		Me.miFontDescription.Image = CType(resources.GetObject("miFontDescription.Image"), System.Drawing.Image)
		Me.miFontDescription.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontDescription.Name = "miFontDescription"
		Me.miFontDescription.ShortcutKeyDisplayString = "ض+Ctrl"
		Me.miFontDescription.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
		Me.miFontDescription.Size = New System.Drawing.Size(316, 24)
		Me.miFontDescription.Text = "تو&ضيحات"
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(313, 6)
		'
		'miFontDetailTitle
		'
		Me.miFontDetailTitle.Image = CType(resources.GetObject("miFontDetailTitle.Image"), System.Drawing.Image)
		Me.miFontDetailTitle.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontDetailTitle.Name = "miFontDetailTitle"
		Me.miFontDetailTitle.ShortcutKeyDisplayString = "د+Ctrl"
		Me.miFontDetailTitle.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
		Me.miFontDetailTitle.Size = New System.Drawing.Size(316, 24)
		Me.miFontDetailTitle.Text = "عناوين ج&دول كالاها"
		'
		'miFontDetailText
		'
		Me.miFontDetailText.Image = CType(resources.GetObject("miFontDetailText.Image"), System.Drawing.Image)
		Me.miFontDetailText.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontDetailText.Name = "miFontDetailText"
		Me.miFontDetailText.ShortcutKeyDisplayString = "خ+Ctrl"
		Me.miFontDetailText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.miFontDetailText.Size = New System.Drawing.Size(316, 24)
		Me.miFontDetailText.Text = "متون دا&خل جدول كالاها"
		'
		'miFontDetailDigit
		'
		Me.miFontDetailDigit.Image = CType(resources.GetObject("miFontDetailDigit.Image"), System.Drawing.Image)
		Me.miFontDetailDigit.ImageTransparentColor = System.Drawing.Color.Fuchsia
		Me.miFontDetailDigit.Name = "miFontDetailDigit"
		Me.miFontDetailDigit.ShortcutKeyDisplayString = "ل+Ctrl"
		Me.miFontDetailDigit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
		Me.miFontDetailDigit.Size = New System.Drawing.Size(316, 24)
		Me.miFontDetailDigit.Text = "اعداد داخل جدول كا&لاها"
		'
		'ToolStripSeparator5
		'
		Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
		Me.ToolStripSeparator5.Size = New System.Drawing.Size(313, 6)
		'
		'miFontNote1
		'
		Me.miFontNote1.Name = "miFontNote1"
		Me.miFontNote1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
		Me.miFontNote1.Size = New System.Drawing.Size(316, 24)
		Me.miFontNote1.Text = "متن &1"
		'
		'miFontNote2
		'
		Me.miFontNote2.Name = "miFontNote2"
		Me.miFontNote2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
		Me.miFontNote2.Size = New System.Drawing.Size(316, 24)
		Me.miFontNote2.Text = "متن &2"
		'
		'miFontNote3
		'
		Me.miFontNote3.Name = "miFontNote3"
		Me.miFontNote3.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
		Me.miFontNote3.Size = New System.Drawing.Size(316, 24)
		Me.miFontNote3.Text = "متن &3"
		'
		'miFontNoteEnd
		'
		Me.miFontNoteEnd.Name = "miFontNoteEnd"
		Me.miFontNoteEnd.ShortcutKeyDisplayString = "ت+Ctrl"
		Me.miFontNoteEnd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
		Me.miFontNoteEnd.Size = New System.Drawing.Size(316, 24)
		Me.miFontNoteEnd.Text = "متن ان&تهايي"
		'
		'ToolStripContainer2
		'
		Me.ToolStripContainer2.BottomToolStripPanelVisible = False
		'
		'ToolStripContainer2.ContentPanel
		'
		Me.ToolStripContainer2.ContentPanel.Size = New System.Drawing.Size(805, 0)
		Me.ToolStripContainer2.Dock = System.Windows.Forms.DockStyle.Top
		Me.ToolStripContainer2.LeftToolStripPanelVisible = False
		Me.ToolStripContainer2.Location = New System.Drawing.Point(0, 0)
		Me.ToolStripContainer2.Name = "ToolStripContainer2"
		Me.ToolStripContainer2.RightToolStripPanelVisible = False
		Me.ToolStripContainer2.Size = New System.Drawing.Size(805, 26)
		Me.ToolStripContainer2.TabIndex = 5
		Me.ToolStripContainer2.Text = "ToolStripContainer2"
		'
		'ToolStripContainer2.TopToolStripPanel
		'
		Me.ToolStripContainer2.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
		'
		'miInitialState2
		'
		Me.miInitialState2.Name = "miInitialState2"
		Me.miInitialState2.Size = New System.Drawing.Size(186, 24)
		Me.miInitialState2.Text = "وضعيت اوليه &2"
		'
		'POSPrint
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.Color.LightSteelBlue
		Me.ClientSize = New System.Drawing.Size(805, 741)
		Me.Controls.Add(Me.pnlMain)
		Me.Controls.Add(Me.ToolStripContainer2)
		Me.Controls.Add(Me.StatusStrip1)
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(700, 500)
		Me.Name = "POSPrint"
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
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents PrintDialog1 As PrintDialog
	Friend WithEvents PrintDocument1 As Printing.PrintDocument
	Friend WithEvents StatusStrip1 As StatusStrip
	Friend WithEvents tspHelp As ToolStripStatusLabel
	Friend WithEvents pnlMain As Panel
	Friend WithEvents ToolStrip1 As ToolStrip
	Friend WithEvents btnPrint As ToolStripButton
	Friend WithEvents btnCancel As ToolStripButton
	Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
	Friend WithEvents btnOptions As ToolStripDropDownButton
	Friend WithEvents miMargins As ToolStripMenuItem
	Friend WithEvents miInitialState As ToolStripMenuItem
End Class
