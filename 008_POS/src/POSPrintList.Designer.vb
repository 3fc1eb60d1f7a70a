<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSPrintList
    Inherits AccWin.AccTools.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POSPrintList))
        Me.pnlPaper = New System.Windows.Forms.Panel
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tspHelp = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspInfo = New System.Windows.Forms.ToolStripStatusLabel
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnPrint = New System.Windows.Forms.ToolStripButton
        Me.btnCancel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnOptions = New System.Windows.Forms.ToolStripDropDownButton
        Me.miMargins = New System.Windows.Forms.ToolStripMenuItem
        Me.miInitialState = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoom = New System.Windows.Forms.ToolStripDropDownButton
        Me.miZoom30 = New System.Windows.Forms.ToolStripMenuItem
        Me.miZoom50 = New System.Windows.Forms.ToolStripMenuItem
        Me.miZoom75 = New System.Windows.Forms.ToolStripMenuItem
        Me.miZoom100 = New System.Windows.Forms.ToolStripMenuItem
        Me.miZoom150 = New System.Windows.Forms.ToolStripMenuItem
        Me.miZoom200 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtZoom = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.miFonts = New System.Windows.Forms.ToolStripDropDownButton
        Me.miFontTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.miFontCoName = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.miFontDetailTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.miFontDate = New System.Windows.Forms.ToolStripMenuItem
        Me.miFontNumber = New System.Windows.Forms.ToolStripMenuItem
        Me.miFontPrice = New System.Windows.Forms.ToolStripMenuItem
        Me.miFontSumLbl = New System.Windows.Forms.ToolStripMenuItem
        Me.miFontSum = New System.Windows.Forms.ToolStripMenuItem
        Me.miFontDescription = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripContainer2 = New System.Windows.Forms.ToolStripContainer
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
        Me.tspHelp.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me.btnOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miMargins, Me.miInitialState})
        Me.btnOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(84, 23)
        Me.btnOptions.Text = "تن&ظيمات"
        '
        'miMargins
        '
        Me.miMargins.Name = "miMargins"
        Me.miMargins.Size = New System.Drawing.Size(171, 24)
        Me.miMargins.Text = "حا&شيه‌ها"
        '
        'miInitialState
        '
        Me.miInitialState.Name = "miInitialState"
        Me.miInitialState.Size = New System.Drawing.Size(171, 24)
        Me.miInitialState.Text = "و&ضعيت اوليه"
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
        Me.miFonts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFontTitle, Me.miFontCoName, Me.ToolStripSeparator4, Me.miFontDetailTitle, Me.miFontDate, Me.miFontNumber, Me.miFontPrice, Me.miFontSumLbl, Me.miFontSum, Me.miFontDescription})
        Me.miFonts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.miFonts.Name = "miFonts"
        Me.miFonts.Size = New System.Drawing.Size(66, 23)
        Me.miFonts.Text = "قلم‌ها"
        '
        'miFontTitle
        '
        Me.miFontTitle.Image = CType(resources.GetObject("miFontTitle.Image"), System.Drawing.Image)
        Me.miFontTitle.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontTitle.Name = "miFontTitle"
        Me.miFontTitle.ShortcutKeyDisplayString = ""
        Me.miFontTitle.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.miFontTitle.Size = New System.Drawing.Size(304, 24)
        Me.miFontTitle.Text = "&1- عنوان گزارش"
        '
        'miFontCoName
        '
        Me.miFontCoName.Image = CType(resources.GetObject("miFontCoName.Image"), System.Drawing.Image)
        Me.miFontCoName.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontCoName.Name = "miFontCoName"
        Me.miFontCoName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.miFontCoName.Size = New System.Drawing.Size(304, 24)
        Me.miFontCoName.Text = "&2- نام شركت"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(301, 6)
        '
        'miFontDetailTitle
        '
        Me.miFontDetailTitle.Image = CType(resources.GetObject("miFontDetailTitle.Image"), System.Drawing.Image)
        Me.miFontDetailTitle.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontDetailTitle.Name = "miFontDetailTitle"
        Me.miFontDetailTitle.ShortcutKeyDisplayString = ""
        Me.miFontDetailTitle.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.miFontDetailTitle.Size = New System.Drawing.Size(304, 24)
        Me.miFontDetailTitle.Text = "&3- عناوين جدول كالاها"
        '
        'miFontDate
        '
        Me.miFontDate.Image = CType(resources.GetObject("miFontDate.Image"), System.Drawing.Image)
        Me.miFontDate.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontDate.Name = "miFontDate"
        Me.miFontDate.ShortcutKeyDisplayString = ""
        Me.miFontDate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.miFontDate.Size = New System.Drawing.Size(304, 24)
        Me.miFontDate.Text = "&4- تاريخ"
        '
        'miFontNumber
        '
        Me.miFontNumber.Image = CType(resources.GetObject("miFontNumber.Image"), System.Drawing.Image)
        Me.miFontNumber.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontNumber.Name = "miFontNumber"
        Me.miFontNumber.ShortcutKeyDisplayString = ""
        Me.miFontNumber.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.miFontNumber.Size = New System.Drawing.Size(304, 24)
        Me.miFontNumber.Text = "&5- شماره"
        '
        'miFontPrice
        '
        Me.miFontPrice.Image = CType(resources.GetObject("miFontPrice.Image"), System.Drawing.Image)
        Me.miFontPrice.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontPrice.Name = "miFontPrice"
        Me.miFontPrice.ShortcutKeyDisplayString = ""
        Me.miFontPrice.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
        Me.miFontPrice.Size = New System.Drawing.Size(304, 24)
        Me.miFontPrice.Text = "&6- مقدار"
        '
        'miFontSumLbl
        '
        Me.miFontSumLbl.Image = CType(resources.GetObject("miFontSumLbl.Image"), System.Drawing.Image)
        Me.miFontSumLbl.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontSumLbl.Name = "miFontSumLbl"
        Me.miFontSumLbl.ShortcutKeyDisplayString = ""
        Me.miFontSumLbl.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D7), System.Windows.Forms.Keys)
        Me.miFontSumLbl.Size = New System.Drawing.Size(304, 24)
        Me.miFontSumLbl.Text = "&7- عنوان جمع"
        '
        'miFontSum
        '
        Me.miFontSum.Image = CType(resources.GetObject("miFontSum.Image"), System.Drawing.Image)
        Me.miFontSum.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontSum.Name = "miFontSum"
        Me.miFontSum.ShortcutKeyDisplayString = ""
        Me.miFontSum.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D8), System.Windows.Forms.Keys)
        Me.miFontSum.Size = New System.Drawing.Size(304, 24)
        Me.miFontSum.Text = "&8- مقدار جمع"
        '
        'miFontDescription
        '
        Me.miFontDescription.Image = CType(resources.GetObject("miFontDescription.Image"), System.Drawing.Image)
        Me.miFontDescription.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.miFontDescription.Name = "miFontDescription"
        Me.miFontDescription.ShortcutKeyDisplayString = ""
        Me.miFontDescription.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D9), System.Windows.Forms.Keys)
        Me.miFontDescription.Size = New System.Drawing.Size(304, 24)
        Me.miFontDescription.Text = "&9- توضيحات چاپ"
        '
        'ToolStripContainer2
        '
        Me.ToolStripContainer2.BottomToolStripPanelVisible = False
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
        'POSPrintList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(805, 741)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.ToolStripContainer2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 500)
        Me.Name = "POSPrintList"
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
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tspHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents miMargins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miInitialState As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuZoom As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents miZoom30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miZoom50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miZoom75 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miZoom100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miZoom150 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miZoom200 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtZoom As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents miFonts As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents miFontTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontCoName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontDetailTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontPrice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripContainer2 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents tspInfo As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents pnlPaper As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miFontNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontSumLbl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontSum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontDescription As System.Windows.Forms.ToolStripMenuItem
End Class
