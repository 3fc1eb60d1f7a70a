Partial Class WarehouseInOutShow
    Inherits AccWin.AccTools.BaseFormKryp

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlUp = New System.Windows.Forms.Panel()
        Me.pnlMsg = New System.Windows.Forms.Panel()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbRefresh = New System.Windows.Forms.CheckBox()
        Me.txtSearch = New DorraTia.SearchBox()
        Me.lblCoName = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.lblToValue = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.lblFromValue = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.btnSaveList = New Telerik.WinControls.UI.RadButton()
        Me.grdMain = New AccWin.AccTools.azDataGridViw()
        Me.dgcSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgcWarehouseName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcPersonTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRequest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcRequest2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcTotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcVRequest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcVDatePer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcVUpdaterName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcUsedDocNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dsMain = New AccWinData.dsReports2()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.btnGroupOperation = New Telerik.WinControls.UI.RadDropDownButton()
        Me.btnPrintFactors = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnPrintFactorsPreview = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.RadMenuSeparatorItem1 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.btnDeleteSelected = New Telerik.WinControls.UI.RadMenuButtonItem()
        Me.btnShowDoc = New Telerik.WinControls.UI.RadButton()
        Me.btnSelect = New Telerik.WinControls.UI.RadButton()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnEnd = New Telerik.WinControls.UI.RadButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblVRem = New DorraTia.AccRialLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblVerify = New DorraTia.AccRialLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblRialSum = New DorraTia.AccRialLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTotalItem = New DorraTia.AccRialLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblSum = New DorraTia.AccRialLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmMain = New System.Windows.Forms.ContextMenu()
        Me.miShowDoc = New System.Windows.Forms.MenuItem()
        Me.miSelect = New System.Windows.Forms.MenuItem()
        Me.miSearch = New System.Windows.Forms.MenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblSelVRem = New DorraTia.AccRialLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lblSelVerify = New DorraTia.AccRialLabel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblSelRialSum = New DorraTia.AccRialLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblSelSum = New DorraTia.AccRialLabel()
        Me.lblSelCount = New DorraTia.AccRialLabel()
        Me.btnShowSelected = New Telerik.WinControls.UI.RadButton()
        Me.btnCloseSum = New Telerik.WinControls.UI.RadButton()
        Me.pnlSelectionSum = New System.Windows.Forms.Panel()
        Me.pnlUp.SuspendLayout
        Me.pnlMsg.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.pnlMain.SuspendLayout
        CType(Me.btnSaveList,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdMain,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dsMain,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlDown.SuspendLayout
        Me.Panel.SuspendLayout
        CType(Me.btnGroupOperation,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnShowDoc,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnSelect,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnSearch,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnPrint,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnEnd,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel2.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.GroupBox5.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.Panel3.SuspendLayout
        Me.GroupBox7.SuspendLayout
        Me.GroupBox6.SuspendLayout
        Me.GroupBox8.SuspendLayout
        Me.GroupBox4.SuspendLayout
        CType(Me.btnShowSelected,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnCloseSum,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlSelectionSum.SuspendLayout
        Me.SuspendLayout
        '
        'BasePalette
        '
        Me.BasePalette.Common.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom)  _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left)  _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right),ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BasePalette.Common.StateCommon.Content.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.BasePalette.Common.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Navy
        Me.BasePalette.Common.StateCommon.Content.ShortText.Color2 = System.Drawing.Color.Maroon
        Me.BasePalette.Common.StateCommon.Content.ShortText.ColorStyle = CType(13,ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.BasePalette.Common.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.BasePalette.Common.StateCommon.Content.ShortText.TextH = CType(1,ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.BasePalette.Common.StateCommon.Content.ShortText.TextV = CType(1,ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign)
        Me.BasePalette.Common.StateCommon.Content.ShortText.Trim = CType(3,ComponentFactory.Krypton.Toolkit.PaletteTextTrim)
        Me.BasePalette.GridStyles.GridCommon.StateCommon.BackStyle = CType(40,ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.BasePalette.GridStyles.GridCustom1.StateCommon.BackStyle = CType(40,ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.BasePalette.GridStyles.GridList.StateCommon.BackStyle = CType(40,ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.BasePalette.GridStyles.GridSheet.StateCommon.BackStyle = CType(40,ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.BasePalette.Ribbon.RibbonAppButton.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StatePressed.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StatePressed.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StatePressed.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StatePressed.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StatePressed.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppButton.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuDocs.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuDocs.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuDocs.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuDocs.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuDocs.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuDocsEntry.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuDocsTitle.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuInner.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuInner.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuInner.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuInner.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuInner.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuOuter.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuOuter.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuOuter.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuOuter.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonAppMenuOuter.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.DisabledDark = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.DisabledLight = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.GroupDialogDark = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.GroupDialogLight = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.GroupSeparatorDark = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.GroupSeparatorLight = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.MinimizeBarDarkColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.MinimizeBarLightColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.QATButtonDarkColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.QATButtonLightColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.TabSeparatorColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGeneral.TabSeparatorContextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateCheckedNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateCheckedNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateCheckedNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateCheckedNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateCheckedNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateContextCheckedNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateContextCheckedNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateContextCheckedNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateContextCheckedNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupArea.StateContextCheckedNormal.BackColor5 = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupButtonText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateCommon.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupButtonText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateDisabled.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupButtonText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateNormal.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupCheckBoxText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateCommon.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupCheckBoxText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateDisabled.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupCheckBoxText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateNormal.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBack.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedBorder.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBack.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedFrameBorder.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedText.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedText.StateContextNormal.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedText.StateContextTracking.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedText.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupCollapsedText.StateTracking.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupLabelText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateCommon.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupLabelText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateDisabled.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupLabelText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateNormal.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalBorder.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextNormal.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateContextTracking.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonGroupNormalTitle.StateTracking.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupRadioButtonText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateCommon.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupRadioButtonText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateDisabled.TextColor = System.Drawing.Color.Empty
        CType(Me.BasePalette.Ribbon.RibbonGroupRadioButtonText,ComponentFactory.Krypton.Toolkit.KryptonPaletteRibbonGroupBaseText).StateNormal.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATFullbar.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATFullbar.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATFullbar.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATFullbar.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATFullbar.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateActive.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateActive.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateActive.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateActive.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateActive.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateInactive.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateInactive.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateInactive.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateInactive.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATMinibar.StateInactive.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATOverflow.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATOverflow.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATOverflow.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATOverflow.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonQATOverflow.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.OverrideFocus.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.OverrideFocus.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.OverrideFocus.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.OverrideFocus.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.OverrideFocus.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.OverrideFocus.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedNormal.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCheckedTracking.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedNormal.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextCheckedTracking.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateContextTracking.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.BasePalette.Ribbon.RibbonTab.StateTracking.TextColor = System.Drawing.Color.Empty
        '
        'pnlUp
        '
        Me.pnlUp.BackColor = System.Drawing.Color.LightSlateGray
        Me.pnlUp.Controls.Add(Me.pnlMsg)
        Me.pnlUp.Controls.Add(Me.Panel1)
        Me.pnlUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlUp.Name = "pnlUp"
        Me.pnlUp.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlUp.Size = New System.Drawing.Size(792, 104)
        Me.pnlUp.TabIndex = 0
        '
        'pnlMsg
        '
        Me.pnlMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMsg.Controls.Add(Me.lblMsg)
        Me.pnlMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMsg.Location = New System.Drawing.Point(3, 63)
        Me.pnlMsg.Name = "pnlMsg"
        Me.pnlMsg.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlMsg.Size = New System.Drawing.Size(786, 38)
        Me.pnlMsg.TabIndex = 28
        Me.pnlMsg.Visible = false
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.Pink
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMsg.Font = New System.Drawing.Font("B Traffic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Navy
        Me.lblMsg.Location = New System.Drawing.Point(1, 1)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(782, 34)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.Text = "سیتبا نستیبال تاسیلب اتسیلب اتسیل بتالسیاتب سلیاتبل اتسیب سیب سیبhjjhgj"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.cbRefresh)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.lblCoName)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.lblFrom)
        Me.Panel1.Controls.Add(Me.lblToValue)
        Me.Panel1.Controls.Add(Me.lblTo)
        Me.Panel1.Controls.Add(Me.lblFromValue)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(786, 98)
        Me.Panel1.TabIndex = 1
        '
        'cbRefresh
        '
        Me.cbRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cbRefresh.AutoSize = true
        Me.cbRefresh.Image = My.Resources.Resources.action_refresh_blue
        Me.cbRefresh.Location = New System.Drawing.Point(643, 34)
        Me.cbRefresh.Name = "cbRefresh"
        Me.cbRefresh.Size = New System.Drawing.Size(136, 30)
        Me.cbRefresh.TabIndex = 30
        Me.cbRefresh.Text = "بازسازی خودکار"
        Me.cbRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cbRefresh.ThreeState = true
        Me.cbRefresh.UseVisualStyleBackColor = true
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.Beige
        Me.txtSearch.Location = New System.Drawing.Point(3, 30)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(170, 33)
        Me.txtSearch.TabIndex = 27
        '
        'lblCoName
        '
        Me.lblCoName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCoName.Font = New System.Drawing.Font("B Nazanin", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblCoName.ForeColor = System.Drawing.Color.Yellow
        Me.lblCoName.Location = New System.Drawing.Point(0, 40)
        Me.lblCoName.Name = "lblCoName"
        Me.lblCoName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCoName.Size = New System.Drawing.Size(782, 32)
        Me.lblCoName.TabIndex = 13
        Me.lblCoName.Text = "شركت ..."
        Me.lblCoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(782, 40)
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "لیست وارده / صادره كالا به تفكیك فرم"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFrom
        '
        Me.lblFrom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFrom.Font = New System.Drawing.Font("Segoe UI", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblFrom.ForeColor = System.Drawing.Color.White
        Me.lblFrom.Location = New System.Drawing.Point(255, 66)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFrom.Size = New System.Drawing.Size(67, 27)
        Me.lblFrom.TabIndex = 19
        Me.lblFrom.Text = "از تاریخ: "
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblToValue
        '
        Me.lblToValue.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblToValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblToValue.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblToValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblToValue.Location = New System.Drawing.Point(0, 66)
        Me.lblToValue.Name = "lblToValue"
        Me.lblToValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblToValue.Size = New System.Drawing.Size(109, 27)
        Me.lblToValue.TabIndex = 18
        Me.lblToValue.Text = "1488/12/33"
        Me.lblToValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTo
        '
        Me.lblTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTo.Font = New System.Drawing.Font("Segoe UI", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblTo.ForeColor = System.Drawing.Color.White
        Me.lblTo.Location = New System.Drawing.Point(97, 66)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(68, 27)
        Me.lblTo.TabIndex = 17
        Me.lblTo.Text = "تا تاریخ: "
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFromValue
        '
        Me.lblFromValue.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblFromValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFromValue.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblFromValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFromValue.Location = New System.Drawing.Point(159, 66)
        Me.lblFromValue.Name = "lblFromValue"
        Me.lblFromValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFromValue.Size = New System.Drawing.Size(102, 27)
        Me.lblFromValue.TabIndex = 15
        Me.lblFromValue.Text = "1488/12/33"
        Me.lblFromValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnSaveList)
        Me.pnlMain.Controls.Add(Me.grdMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 104)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(792, 173)
        Me.pnlMain.TabIndex = 0
        '
        'btnSaveList
        '
        Me.btnSaveList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.btnSaveList.Image = My.Resources.Resources.MS_Excel
        Me.btnSaveList.Location = New System.Drawing.Point(20, 2)
        Me.btnSaveList.Name = "btnSaveList"
        Me.btnSaveList.Visible = false
        Me.btnSaveList.Size = New System.Drawing.Size(24, 23)
        Me.btnSaveList.TabIndex = 20
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = false
        Me.grdMain.AllowUserToDeleteRows = false
        Me.grdMain.AutoGenerateColumns = false
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.grdMain.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("B Nazanin", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcSelected, Me.dgcWarehouseName, Me.dgcNumber, Me.dgcDate, Me.dgcPersonTitle, Me.dgcOrder, Me.dgcRequest, Me.dgcRequest2, Me.dgcPrice, Me.dgcTotalPrice, Me.dgcVRequest, Me.dgcVDatePer, Me.dgcVUpdaterName, Me.dgcUsedDocNumber, Me.dgcDescription})
        Me.grdMain.CurrentRowIndex = -1
        Me.grdMain.DataMember = "ViwAccWarehouse"
        Me.grdMain.DataSource = Me.dsMain
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.DoSaveSetting = true
        Me.grdMain.EnabledExport = true
        Me.grdMain.EnableHeadersVisualStyles = false
        Me.grdMain.HasIDField = false
        Me.grdMain.Location = New System.Drawing.Point(0, 0)
        Me.grdMain.MultiSelect = false
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = true
        Me.grdMain.RowHeadersVisible = false
        Me.grdMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMain.ShowCellToolTips = false
        Me.grdMain.Size = New System.Drawing.Size(792, 173)
        Me.grdMain.TabIndex = 0
        Me.grdMain.VirtualMode = true
        '
        'dgcSelected
        '
        Me.dgcSelected.DataPropertyName = "Selected"
        Me.dgcSelected.HeaderText = String.Empty
        Me.dgcSelected.Name = "dgcSelected"
        Me.dgcSelected.ReadOnly = true
        Me.dgcSelected.Width = 30
        '
        'dgcWarehouseName
        '
        Me.dgcWarehouseName.DataPropertyName = "WarehouseName"
        Me.dgcWarehouseName.HeaderText = "انبار"
        Me.dgcWarehouseName.Name = "dgcWarehouseName"
        Me.dgcWarehouseName.ReadOnly = true
        '
        'dgcNumber
        '
        Me.dgcNumber.DataPropertyName = "Number"
        Me.dgcNumber.HeaderText = "شماره"
        Me.dgcNumber.Name = "dgcNumber"
        Me.dgcNumber.ReadOnly = true
        Me.dgcNumber.Width = 70
        '
        'dgcDate
        '
        Me.dgcDate.DataPropertyName = "DatePer"
        Me.dgcDate.HeaderText = "تاریخ"
        Me.dgcDate.Name = "dgcDate"
        Me.dgcDate.ReadOnly = true
        Me.dgcDate.Width = 80
        '
        'dgcPersonTitle
        '
        Me.dgcPersonTitle.DataPropertyName = "PersonTitle"
        Me.dgcPersonTitle.HeaderText = "شـــــــرح"
        Me.dgcPersonTitle.Name = "dgcPersonTitle"
        Me.dgcPersonTitle.ReadOnly = true
        Me.dgcPersonTitle.Width = 120
        '
        'dgcOrder
        '
        Me.dgcOrder.DataPropertyName = "OrderTitle"
        Me.dgcOrder.HeaderText = "كالا"
        Me.dgcOrder.Name = "dgcOrder"
        Me.dgcOrder.ReadOnly = true
        Me.dgcOrder.Width = 110
        '
        'dgcRequest
        '
        Me.dgcRequest.DataPropertyName = "Request"
        DataGridViewCellStyle2.Format = "#,#0.##;(#,#0.##)"
        Me.dgcRequest.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgcRequest.HeaderText = "مقدار"
        Me.dgcRequest.Name = "dgcRequest"
        Me.dgcRequest.ReadOnly = true
        Me.dgcRequest.Width = 90
        '
        'dgcRequest2
        '
        Me.dgcRequest2.DataPropertyName = "Value2"
        DataGridViewCellStyle5.Format = "#,#0.##;(#,#0.##)"
        Me.dgcRequest2.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgcRequest2.HeaderText = "مقدار 2"
        Me.dgcRequest2.Name = "dgcRequest2"
        Me.dgcRequest2.ReadOnly = true
        Me.dgcRequest2.Width = 90
        '
        'dgcPrice
        '
        Me.dgcPrice.DataPropertyName = "NetPrice"
        DataGridViewCellStyle3.Format = "#,#;(#,#)"
        Me.dgcPrice.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgcPrice.HeaderText = "فی"
        Me.dgcPrice.Name = "dgcPrice"
        Me.dgcPrice.ReadOnly = true
        Me.dgcPrice.Width = 101
        '
        'dgcTotalPrice
        '
        Me.dgcTotalPrice.DataPropertyName = "TotalPrice"
        DataGridViewCellStyle4.Format = "#,#;(#,#)"
        Me.dgcTotalPrice.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgcTotalPrice.HeaderText = "مبلغ كل"
        Me.dgcTotalPrice.Name = "dgcTotalPrice"
        Me.dgcTotalPrice.ReadOnly = true
        Me.dgcTotalPrice.Width = 140
        '
        'dgcVRequest
        '
        Me.dgcVRequest.DataPropertyName = "VRequest"
        Me.dgcVRequest.HeaderText = "تحویل"
        Me.dgcVRequest.Name = "dgcVRequest"
        Me.dgcVRequest.ReadOnly = true
        '
        'dgcVDatePer
        '
        Me.dgcVDatePer.DataPropertyName = "VDatePer"
        Me.dgcVDatePer.HeaderText = "تاریخ تحویل"
        Me.dgcVDatePer.Name = "dgcVDatePer"
        Me.dgcVDatePer.ReadOnly = true
        Me.dgcVDatePer.Width = 120
        '
        'dgcVUpdaterName
        '
        Me.dgcVUpdaterName.DataPropertyName = "VUpdaterName"
        Me.dgcVUpdaterName.HeaderText = "تحویل دهنده"
        Me.dgcVUpdaterName.Name = "dgcVUpdaterName"
        Me.dgcVUpdaterName.ReadOnly = true
        Me.dgcVUpdaterName.Width = 150
        '
        'dgcUsedDocNumber
        '
        Me.dgcUsedDocNumber.DataPropertyName = "UsedDocNumber"
        Me.dgcUsedDocNumber.HeaderText = "سند حسابداری"
        Me.dgcUsedDocNumber.Name = "dgcUsedDocNumber"
        Me.dgcUsedDocNumber.ReadOnly = true
        Me.dgcUsedDocNumber.Width = 110
        '
        'dgcDescription
        '
        Me.dgcDescription.DataPropertyName = "Description"
        Me.dgcDescription.HeaderText = "توضیحات"
        Me.dgcDescription.Name = "dgcDescription"
        Me.dgcDescription.ReadOnly = true
        '
        'dsMain
        '
        Me.dsMain.DataSetName = "dsReports2"
        Me.dsMain.EnforceConstraints = false
        Me.dsMain.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlDown
        '
        Me.pnlDown.BackColor = System.Drawing.Color.LightSlateGray
        Me.pnlDown.Controls.Add(Me.Panel)
        Me.pnlDown.Controls.Add(Me.Panel2)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown.Location = New System.Drawing.Point(0, 277)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlDown.Size = New System.Drawing.Size(792, 113)
        Me.pnlDown.TabIndex = 0
        '
        'Panel
        '
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.btnGroupOperation)
        Me.Panel.Controls.Add(Me.btnShowDoc)
        Me.Panel.Controls.Add(Me.btnSelect)
        Me.Panel.Controls.Add(Me.btnSearch)
        Me.Panel.Controls.Add(Me.btnPrint)
        Me.Panel.Controls.Add(Me.btnEnd)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel.Location = New System.Drawing.Point(3, 75)
        Me.Panel.Name = "Panel"
        Me.Panel.Padding = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.Panel.Size = New System.Drawing.Size(786, 35)
        Me.Panel.TabIndex = 20
        '
        'btnGroupOperation
        '
        Me.btnGroupOperation.AutoSize = true
        Me.btnGroupOperation.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGroupOperation.DropDownDirection = Telerik.WinControls.UI.RadDirection.Up
        Me.btnGroupOperation.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold)
        Me.btnGroupOperation.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btnPrintFactors, Me.btnPrintFactorsPreview, Me.RadMenuSeparatorItem1, Me.btnDeleteSelected})
        Me.btnGroupOperation.Location = New System.Drawing.Point(244, 3)
        Me.btnGroupOperation.Name = "btnGroupOperation"
        Me.btnGroupOperation.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnGroupOperation.Size = New System.Drawing.Size(123, 27)
        Me.btnGroupOperation.SvgImageXml = Nothing
        Me.btnGroupOperation.TabIndex = 30
        Me.btnGroupOperation.Text = "عملیات گروهی"
        '
        'btnPrintFactors
        '
        Me.btnPrintFactors.BorderHighlightColor = System.Drawing.Color.Black
        Me.btnPrintFactors.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnPrintFactors.Name = "btnPrintFactors"
        Me.btnPrintFactors.Text = "چاپ فرم‌های انتخاب شده"
        Me.btnPrintFactors.UseCompatibleTextRendering = false
        Me.btnPrintFactors.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        '
        'btnPrintFactorsPreview
        '
        Me.btnPrintFactorsPreview.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnPrintFactorsPreview.Name = "btnPrintFactorsPreview"
        Me.btnPrintFactorsPreview.Text = "چاپ فرم‌های انتخاب شده با پیش نمایش"
        Me.btnPrintFactorsPreview.UseCompatibleTextRendering = false
        Me.btnPrintFactorsPreview.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        '
        'RadMenuSeparatorItem1
        '
        Me.RadMenuSeparatorItem1.Name = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.Text = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadMenuSeparatorItem1.UseCompatibleTextRendering = false
        Me.RadMenuSeparatorItem1.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        '
        'btnDeleteSelected
        '
        Me.btnDeleteSelected.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnDeleteSelected.Name = "btnDeleteSelected"
        Me.btnDeleteSelected.Text = "حذف انتخاب شده‌ها"
        Me.btnDeleteSelected.UseCompatibleTextRendering = false
        '
        'btnShowDoc
        '
        Me.btnShowDoc.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowDoc.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.btnShowDoc.Location = New System.Drawing.Point(367, 3)
        Me.btnShowDoc.Name = "btnShowDoc"
        Me.btnShowDoc.Size = New System.Drawing.Size(135, 25)
        Me.btnShowDoc.TabIndex = 13
        Me.btnShowDoc.Text = "Enter - سند"
        '
        'btnSelect
        '
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.Location = New System.Drawing.Point(502, 3)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(135, 25)
        Me.btnSelect.TabIndex = 12
        Me.btnSelect.Text = "Ins - انتخاب"
        '
        'btnSearch
        '
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSearch.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold)
        Me.btnSearch.Location = New System.Drawing.Point(637, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(135, 25)
        Me.btnSearch.TabIndex = 11
        Me.btnSearch.Text = "F2 - جستجو"
        '
        'btnPrint
        '
        Me.btnPrint.DisplayStyle = Telerik.WinControls.DisplayStyle.Image
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold)
        Me.btnPrint.Location = New System.Drawing.Point(69, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(58, 25)
        Me.btnPrint.TabIndex = 17
        Me.btnPrint.Text = "چ&اپ"
        '
        'btnEnd
        '
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEnd.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold)
        Me.btnEnd.Location = New System.Drawing.Point(10, 3)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(59, 25)
        Me.btnEnd.TabIndex = 18
        Me.btnEnd.Text = "پایا&ن"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lblTotalItem)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(786, 107)
        Me.Panel2.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.BackColor = System.Drawing.Color.LightSlateGray
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(31, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 23)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "مانده تحویل"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblVRem)
        Me.GroupBox3.Location = New System.Drawing.Point(1, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(120, 55)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = false
        '
        'lblVRem
        '
        Me.lblVRem.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblVRem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblVRem.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblVRem.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblVRem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVRem.Location = New System.Drawing.Point(3, 21)
        Me.lblVRem.Name = "lblVRem"
        Me.lblVRem.ReadOnly = true
        Me.lblVRem.Size = New System.Drawing.Size(114, 31)
        Me.lblVRem.TabIndex = 17
        Me.lblVRem.Text = "0"
        Me.lblVRem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.BackColor = System.Drawing.Color.LightSlateGray
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(159, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 23)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "تحویل"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblVerify)
        Me.GroupBox1.Location = New System.Drawing.Point(122, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 55)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = false
        '
        'lblVerify
        '
        Me.lblVerify.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblVerify.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblVerify.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblVerify.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblVerify.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerify.Location = New System.Drawing.Point(3, 21)
        Me.lblVerify.Name = "lblVerify"
        Me.lblVerify.ReadOnly = true
        Me.lblVerify.Size = New System.Drawing.Size(114, 31)
        Me.lblVerify.TabIndex = 17
        Me.lblVerify.Text = "0"
        Me.lblVerify.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.BackColor = System.Drawing.Color.LightSlateGray
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(305, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 23)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "مبلغ"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblRialSum)
        Me.GroupBox5.Location = New System.Drawing.Point(243, 9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(160, 55)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = false
        '
        'lblRialSum
        '
        Me.lblRialSum.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblRialSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblRialSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRialSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblRialSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRialSum.Location = New System.Drawing.Point(3, 21)
        Me.lblRialSum.Name = "lblRialSum"
        Me.lblRialSum.ReadOnly = true
        Me.lblRialSum.Size = New System.Drawing.Size(154, 31)
        Me.lblRialSum.TabIndex = 15
        Me.lblRialSum.Text = "0"
        Me.lblRialSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.BackColor = System.Drawing.Color.LightSlateGray
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(446, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 23)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "مقدار"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalItem
        '
        Me.lblTotalItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblTotalItem.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblTotalItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotalItem.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblTotalItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalItem.Location = New System.Drawing.Point(648, 39)
        Me.lblTotalItem.Name = "lblTotalItem"
        Me.lblTotalItem.ReadOnly = true
        Me.lblTotalItem.Size = New System.Drawing.Size(77, 31)
        Me.lblTotalItem.TabIndex = 16
        Me.lblTotalItem.Text = "0"
        Me.lblTotalItem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(730, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 27)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "تعداد:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblSum)
        Me.GroupBox2.Location = New System.Drawing.Point(404, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(120, 55)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = false
        '
        'lblSum
        '
        Me.lblSum.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSum.Location = New System.Drawing.Point(3, 21)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.ReadOnly = true
        Me.lblSum.Size = New System.Drawing.Size(114, 31)
        Me.lblSum.TabIndex = 17
        Me.lblSum.Text = "0"
        Me.lblSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(524, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 27)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "جمـع:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmMain
        '
        Me.cmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miShowDoc, Me.miSelect, Me.miSearch})
        '
        'miShowDoc
        '
        Me.miShowDoc.Index = 0
        Me.miShowDoc.Text = "نمایش سند"
        '
        'miSelect
        '
        Me.miSelect.Index = 1
        Me.miSelect.Text = "انتخاب برای عملیات بعدی"
        '
        'miSearch
        '
        Me.miSearch.Index = 2
        Me.miSearch.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.miSearch.Text = "جستجو"
        '
        'Timer1
        '
        Me.Timer1.Interval = 50000
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(2, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(590, 19)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "جمع انتخاب شده‌ها"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gold
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.GroupBox7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.GroupBox6)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.GroupBox8)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Controls.Add(Me.lblSelCount)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(2, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(590, 73)
        Me.Panel3.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = true
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Olive
        Me.Label7.Location = New System.Drawing.Point(41, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 23)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "مانده"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.lblSelVRem)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 10)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(120, 56)
        Me.GroupBox7.TabIndex = 26
        Me.GroupBox7.TabStop = false
        '
        'lblSelVRem
        '
        Me.lblSelVRem.BackColor = System.Drawing.Color.Gold
        Me.lblSelVRem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelVRem.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSelVRem.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblSelVRem.ForeColor = System.Drawing.Color.Black
        Me.lblSelVRem.Location = New System.Drawing.Point(3, 22)
        Me.lblSelVRem.Name = "lblSelVRem"
        Me.lblSelVRem.ReadOnly = true
        Me.lblSelVRem.Size = New System.Drawing.Size(114, 31)
        Me.lblSelVRem.TabIndex = 17
        Me.lblSelVRem.Text = "0"
        Me.lblSelVRem.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = true
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Olive
        Me.Label6.Location = New System.Drawing.Point(165, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 23)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "تحویل"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.lblSelVerify)
        Me.GroupBox6.Location = New System.Drawing.Point(129, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(120, 56)
        Me.GroupBox6.TabIndex = 24
        Me.GroupBox6.TabStop = false
        '
        'lblSelVerify
        '
        Me.lblSelVerify.BackColor = System.Drawing.Color.Gold
        Me.lblSelVerify.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelVerify.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSelVerify.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblSelVerify.ForeColor = System.Drawing.Color.Black
        Me.lblSelVerify.Location = New System.Drawing.Point(3, 22)
        Me.lblSelVerify.Name = "lblSelVerify"
        Me.lblSelVerify.ReadOnly = true
        Me.lblSelVerify.Size = New System.Drawing.Size(114, 31)
        Me.lblSelVerify.TabIndex = 17
        Me.lblSelVerify.Text = "0"
        Me.lblSelVerify.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = true
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Olive
        Me.Label18.Location = New System.Drawing.Point(310, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 23)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "مبلغ"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.lblSelRialSum)
        Me.GroupBox8.Location = New System.Drawing.Point(252, 11)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(160, 56)
        Me.GroupBox8.TabIndex = 22
        Me.GroupBox8.TabStop = false
        '
        'lblSelRialSum
        '
        Me.lblSelRialSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelRialSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelRialSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSelRialSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblSelRialSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelRialSum.Location = New System.Drawing.Point(3, 22)
        Me.lblSelRialSum.Name = "lblSelRialSum"
        Me.lblSelRialSum.ReadOnly = true
        Me.lblSelRialSum.Size = New System.Drawing.Size(154, 31)
        Me.lblSelRialSum.TabIndex = 15
        Me.lblSelRialSum.Text = "0"
        Me.lblSelRialSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = true
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Olive
        Me.Label2.Location = New System.Drawing.Point(451, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "مقدار"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Olive
        Me.Label13.Location = New System.Drawing.Point(535, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 27)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "جمـع:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.lblSelSum)
        Me.GroupBox4.Location = New System.Drawing.Point(415, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(120, 56)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = false
        '
        'lblSelSum
        '
        Me.lblSelSum.BackColor = System.Drawing.Color.Gold
        Me.lblSelSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSelSum.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblSelSum.ForeColor = System.Drawing.Color.Black
        Me.lblSelSum.Location = New System.Drawing.Point(3, 22)
        Me.lblSelSum.Name = "lblSelSum"
        Me.lblSelSum.ReadOnly = true
        Me.lblSelSum.Size = New System.Drawing.Size(114, 31)
        Me.lblSelSum.TabIndex = 17
        Me.lblSelSum.Text = "0"
        Me.lblSelSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblSelCount
        '
        Me.lblSelCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblSelCount.BackColor = System.Drawing.Color.Gold
        Me.lblSelCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSelCount.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.lblSelCount.ForeColor = System.Drawing.Color.Black
        Me.lblSelCount.Location = New System.Drawing.Point(530, 0)
        Me.lblSelCount.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSelCount.Name = "lblSelCount"
        Me.lblSelCount.ReadOnly = true
        Me.lblSelCount.Size = New System.Drawing.Size(60, 31)
        Me.lblSelCount.TabIndex = 19
        Me.lblSelCount.Text = "0"
        Me.lblSelCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblSelCount.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnShowSelected
        '
        Me.btnShowSelected.BackColor = System.Drawing.Color.Gold
        Me.btnShowSelected.Font = New System.Drawing.Font("Segoe UI", 8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,CType(178,Byte))
        Me.btnShowSelected.ForeColor = System.Drawing.Color.Navy
        Me.btnShowSelected.Location = New System.Drawing.Point(498, -1)
        Me.btnShowSelected.Name = "btnShowSelected"
        Me.btnShowSelected.Size = New System.Drawing.Size(93, 27)
        Me.btnShowSelected.TabIndex = 19
        Me.btnShowSelected.Text = "انتخاب شده‌ها"
        '
        'btnCloseSum
        '
        Me.btnCloseSum.ForeColor = System.Drawing.Color.White
        Me.btnCloseSum.Image = My.Resources.Resources.Cancel
        Me.btnCloseSum.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCloseSum.Location = New System.Drawing.Point(0, 0)
        Me.btnCloseSum.Name = "btnCloseSum"
        Me.btnCloseSum.Size = New System.Drawing.Size(23, 23)
        Me.btnCloseSum.TabIndex = 32
        '
        'pnlSelectionSum
        '
        Me.pnlSelectionSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlSelectionSum.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlSelectionSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelectionSum.Controls.Add(Me.btnCloseSum)
        Me.pnlSelectionSum.Controls.Add(Me.btnShowSelected)
        Me.pnlSelectionSum.Controls.Add(Me.Panel3)
        Me.pnlSelectionSum.Controls.Add(Me.Label5)
        Me.pnlSelectionSum.Location = New System.Drawing.Point(90, 264)
        Me.pnlSelectionSum.Name = "pnlSelectionSum"
        Me.pnlSelectionSum.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlSelectionSum.Size = New System.Drawing.Size(596, 98)
        Me.pnlSelectionSum.TabIndex = 18
        Me.pnlSelectionSum.Visible = false
        '
        'WarehouseInOutShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(792, 390)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.pnlSelectionSum)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlUp)
        Me.Controls.Add(Me.pnlDown)
        Me.MinimumSize = New System.Drawing.Size(700, 300)
        Me.Name = "WarehouseInOutShow"
        Me.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top)  _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right)  _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom),ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.StateCommon.Border.Rounding = 0
        Me.StateCommon.Border.Width = 0
        Me.Text = "نمایش رسیدها و حواله‌ها"
        Me.pnlUp.ResumeLayout(false)
        Me.pnlMsg.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.pnlMain.ResumeLayout(false)
        CType(Me.btnSaveList,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grdMain,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dsMain,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlDown.ResumeLayout(false)
        Me.Panel.ResumeLayout(false)
        Me.Panel.PerformLayout
        CType(Me.btnGroupOperation,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnShowDoc,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnSelect,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnSearch,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnPrint,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnEnd,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        Me.GroupBox7.ResumeLayout(false)
        Me.GroupBox7.PerformLayout
        Me.GroupBox6.ResumeLayout(false)
        Me.GroupBox6.PerformLayout
        Me.GroupBox8.ResumeLayout(false)
        Me.GroupBox8.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        Me.GroupBox4.PerformLayout
        CType(Me.btnShowSelected,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnCloseSum,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlSelectionSum.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

End Class
