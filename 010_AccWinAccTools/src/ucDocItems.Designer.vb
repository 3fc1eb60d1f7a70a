<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucDocItems
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents acAccTitle As Global.AccWin.AccTools.AccAccountFull
    Public WithEvents txtDescription As System.Windows.Forms.TextBox
    Public WithEvents pnlMain As System.Windows.Forms.Panel
    Public WithEvents txtCredit As Global.DorraTia.AccCurrency
    Public WithEvents txtDebit As Global.DorraTia.AccCurrency

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miReverceDates = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.miClearDescription = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlDescription = New System.Windows.Forms.Panel()
        Me.pnlProject = New System.Windows.Forms.Panel()
        Me.acProject = New AccWin.AccTools.AccAccountFull()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.pnlCostCenter = New System.Windows.Forms.Panel()
        Me.acCostCenter = New AccWin.AccTools.AccAccountFull()
        Me.lblCostCenter = New System.Windows.Forms.Label()
        Me.pnlAccTitle = New System.Windows.Forms.Panel()
        Me.acAccTitle = New AccWin.AccTools.AccAccountFull()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtShowOrder = New DorraTia.AccCurrency()
        Me.lblShowOrder = New System.Windows.Forms.Label()
        Me.txtDebit = New DorraTia.AccCurrency()
        Me.txtCredit = New DorraTia.AccCurrency()
        Me.pnlSelection = New System.Windows.Forms.Panel()
        Me.lblRelation = New System.Windows.Forms.Label()
        Me.cbSelect = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlDescription.SuspendLayout()
        Me.pnlProject.SuspendLayout()
        Me.pnlCostCenter.SuspendLayout()
        Me.pnlAccTitle.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnlSelection.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label1.Location = New System.Drawing.Point(227, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "حساب:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label2.Location = New System.Drawing.Point(227, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 33)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "شـرح:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDescription
        '
        Me.txtDescription.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtDescription.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.txtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescription.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDescription.ForeColor = System.Drawing.Color.Black
        Me.txtDescription.Location = New System.Drawing.Point(0, 0)
        Me.txtDescription.MaxLength = 2000
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(227, 30)
        Me.txtDescription.TabIndex = 3
        Me.txtDescription.WordWrap = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miReverceDates, Me.miCopy, Me.miPaste, Me.miCut, Me.miClearDescription})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(255, 114)
        '
        'miReverceDates
        '
        Me.miReverceDates.Name = "miReverceDates"
        Me.miReverceDates.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.miReverceDates.Size = New System.Drawing.Size(254, 22)
        Me.miReverceDates.Text = "معكوس سازي تاريخ"
        '
        'miCopy
        '
        Me.miCopy.Name = "miCopy"
        Me.miCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.miCopy.Size = New System.Drawing.Size(254, 22)
        Me.miCopy.Text = "كپي"
        '
        'miPaste
        '
        Me.miPaste.Name = "miPaste"
        Me.miPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.miPaste.Size = New System.Drawing.Size(254, 22)
        Me.miPaste.Text = "انتقال به اينجا"
        '
        'miCut
        '
        Me.miCut.Name = "miCut"
        Me.miCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.miCut.Size = New System.Drawing.Size(254, 22)
        Me.miCut.Text = "حذف بخش انتخاب شده"
        '
        'miClearDescription
        '
        Me.miClearDescription.Name = "miClearDescription"
        Me.miClearDescription.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.miClearDescription.Size = New System.Drawing.Size(254, 22)
        Me.miClearDescription.Text = "حذف همه متن شرح"
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain.Controls.Add(Me.Panel1)
        Me.pnlMain.Controls.Add(Me.Panel6)
        Me.pnlMain.Controls.Add(Me.pnlSelection)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(632, 135)
        Me.pnlMain.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlDescription)
        Me.Panel1.Controls.Add(Me.pnlProject)
        Me.Panel1.Controls.Add(Me.pnlCostCenter)
        Me.Panel1.Controls.Add(Me.pnlAccTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(310, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(298, 135)
        Me.Panel1.TabIndex = 15
        '
        'pnlDescription
        '
        Me.pnlDescription.Controls.Add(Me.txtDescription)
        Me.pnlDescription.Controls.Add(Me.Label2)
        Me.pnlDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDescription.Location = New System.Drawing.Point(0, 102)
        Me.pnlDescription.Name = "pnlDescription"
        Me.pnlDescription.Size = New System.Drawing.Size(298, 33)
        Me.pnlDescription.TabIndex = 3
        '
        'pnlProject
        '
        Me.pnlProject.Controls.Add(Me.acProject)
        Me.pnlProject.Controls.Add(Me.lblProject)
        Me.pnlProject.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlProject.Location = New System.Drawing.Point(0, 68)
        Me.pnlProject.Name = "pnlProject"
        Me.pnlProject.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.pnlProject.Size = New System.Drawing.Size(298, 34)
        Me.pnlProject.TabIndex = 1
        '
        'acProject
        '
        Me.acProject.AccTotal = Nothing
        Me.acProject.AccType = 22
        Me.acProject.AutohideButtons = False
        Me.acProject.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.acProject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.acProject.CodeType = AccWin.AccTools.AccTypes.CodeTypes.AccCode
        Me.acProject.CommType = AccWin.AccTools.AccTypes.CommitteeType1.ctNone
        Me.acProject.ControlIDs = Nothing
        Me.acProject.Detail1IDs = Nothing
        Me.acProject.Detail2IDs = Nothing
        Me.acProject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acProject.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold)
        Me.acProject.ForeColor = System.Drawing.Color.Black
        Me.acProject.Location = New System.Drawing.Point(0, 1)
        Me.acProject.Name = "acProject"
        Me.acProject.ReadOnly = False
        Me.acProject.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acProject.RemaiderLabel = "مانده:"
        Me.acProject.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acProject.SelectedRow = Nothing
        Me.acProject.SelectionLevel = 13
        Me.acProject.SelectLeaf = False
        Me.acProject.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Full
        Me.acProject.ShowList = True
        Me.acProject.ShowRemainder = False
        Me.acProject.ShowSellectType = False
        Me.acProject.Size = New System.Drawing.Size(227, 32)
        Me.acProject.TabIndex = 0
        Me.acProject.TotalIDs = Nothing
        '
        'lblProject
        '
        Me.lblProject.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblProject.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblProject.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lblProject.Location = New System.Drawing.Point(227, 1)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(71, 32)
        Me.lblProject.TabIndex = 4
        Me.lblProject.Text = "پروژه:"
        Me.lblProject.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlCostCenter
        '
        Me.pnlCostCenter.Controls.Add(Me.acCostCenter)
        Me.pnlCostCenter.Controls.Add(Me.lblCostCenter)
        Me.pnlCostCenter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCostCenter.Location = New System.Drawing.Point(0, 34)
        Me.pnlCostCenter.Name = "pnlCostCenter"
        Me.pnlCostCenter.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.pnlCostCenter.Size = New System.Drawing.Size(298, 34)
        Me.pnlCostCenter.TabIndex = 2
        '
        'acCostCenter
        '
        Me.acCostCenter.AccTotal = Nothing
        Me.acCostCenter.AccType = 21
        Me.acCostCenter.AutohideButtons = False
        Me.acCostCenter.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.acCostCenter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.acCostCenter.CodeType = AccWin.AccTools.AccTypes.CodeTypes.AccCode
        Me.acCostCenter.CommType = AccWin.AccTools.AccTypes.CommitteeType1.ctNone
        Me.acCostCenter.ControlIDs = Nothing
        Me.acCostCenter.Detail1IDs = Nothing
        Me.acCostCenter.Detail2IDs = Nothing
        Me.acCostCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acCostCenter.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold)
        Me.acCostCenter.ForeColor = System.Drawing.Color.Black
        Me.acCostCenter.Location = New System.Drawing.Point(0, 1)
        Me.acCostCenter.Name = "acCostCenter"
        Me.acCostCenter.ReadOnly = False
        Me.acCostCenter.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acCostCenter.RemaiderLabel = "مانده:"
        Me.acCostCenter.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acCostCenter.SelectedRow = Nothing
        Me.acCostCenter.SelectionLevel = 13
        Me.acCostCenter.SelectLeaf = False
        Me.acCostCenter.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Full
        Me.acCostCenter.ShowList = True
        Me.acCostCenter.ShowRemainder = False
        Me.acCostCenter.ShowSellectType = False
        Me.acCostCenter.Size = New System.Drawing.Size(227, 32)
        Me.acCostCenter.TabIndex = 0
        Me.acCostCenter.TotalIDs = Nothing
        '
        'lblCostCenter
        '
        Me.lblCostCenter.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCostCenter.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCostCenter.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lblCostCenter.Location = New System.Drawing.Point(227, 1)
        Me.lblCostCenter.Name = "lblCostCenter"
        Me.lblCostCenter.Size = New System.Drawing.Size(71, 32)
        Me.lblCostCenter.TabIndex = 6
        Me.lblCostCenter.Text = "مرکز هزینه:"
        Me.lblCostCenter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlAccTitle
        '
        Me.pnlAccTitle.Controls.Add(Me.acAccTitle)
        Me.pnlAccTitle.Controls.Add(Me.Label1)
        Me.pnlAccTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAccTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlAccTitle.Name = "pnlAccTitle"
        Me.pnlAccTitle.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.pnlAccTitle.Size = New System.Drawing.Size(298, 34)
        Me.pnlAccTitle.TabIndex = 0
        '
        'acAccTitle
        '
        Me.acAccTitle.AccTotal = Nothing
        Me.acAccTitle.AccType = -1
        Me.acAccTitle.AutohideButtons = False
        Me.acAccTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.acAccTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.acAccTitle.CodeType = AccWin.AccTools.AccTypes.CodeTypes.AccCode
        Me.acAccTitle.CommType = AccWin.AccTools.AccTypes.CommitteeType1.ctNone
        Me.acAccTitle.ControlIDs = Nothing
        Me.acAccTitle.Detail1IDs = Nothing
        Me.acAccTitle.Detail2IDs = Nothing
        Me.acAccTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acAccTitle.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acAccTitle.ForeColor = System.Drawing.Color.Black
        Me.acAccTitle.Location = New System.Drawing.Point(0, 1)
        Me.acAccTitle.Name = "acAccTitle"
        Me.acAccTitle.ReadOnly = False
        Me.acAccTitle.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acAccTitle.RemaiderLabel = "مانده:"
        Me.acAccTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acAccTitle.SelectedRow = Nothing
        Me.acAccTitle.SelectionLevel = 0
        Me.acAccTitle.SelectLeaf = True
        Me.acAccTitle.SellectType = AccWin.AccTools.AccTypes.AccSellectType.Full
        Me.acAccTitle.ShowList = True
        Me.acAccTitle.ShowRemainder = False
        Me.acAccTitle.ShowSellectType = False
        Me.acAccTitle.Size = New System.Drawing.Size(227, 32)
        Me.acAccTitle.TabIndex = 1
        Me.acAccTitle.TotalIDs = Nothing
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtShowOrder)
        Me.Panel6.Controls.Add(Me.lblShowOrder)
        Me.Panel6.Controls.Add(Me.txtDebit)
        Me.Panel6.Controls.Add(Me.txtCredit)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(310, 135)
        Me.Panel6.TabIndex = 4
        '
        'txtShowOrder
        '
        Me.txtShowOrder.AllowNegative = False
        Me.txtShowOrder.AllowThousands = False
        Me.txtShowOrder.BackColor = System.Drawing.SystemColors.Window
        Me.txtShowOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtShowOrder.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtShowOrder.Location = New System.Drawing.Point(156, 38)
        Me.txtShowOrder.MaxLength = 5
        Me.txtShowOrder.Name = "txtShowOrder"
        Me.txtShowOrder.Size = New System.Drawing.Size(79, 30)
        Me.txtShowOrder.TabIndex = 11
        Me.txtShowOrder.Text = "0"
        Me.txtShowOrder.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShowOrder.Visible = False
        '
        'lblShowOrder
        '
        Me.lblShowOrder.AutoSize = True
        Me.lblShowOrder.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblShowOrder.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lblShowOrder.Location = New System.Drawing.Point(238, 42)
        Me.lblShowOrder.Name = "lblShowOrder"
        Me.lblShowOrder.Size = New System.Drawing.Size(41, 23)
        Me.lblShowOrder.TabIndex = 10
        Me.lblShowOrder.Text = "ترتیب:"
        Me.lblShowOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblShowOrder.Visible = False
        '
        'txtDebit
        '
        Me.txtDebit.AllowNegative = False
        Me.txtDebit.AllowThousands = True
        Me.txtDebit.BackColor = System.Drawing.Color.GhostWhite
        Me.txtDebit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDebit.Font = New System.Drawing.Font("B Titr", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDebit.Location = New System.Drawing.Point(156, 4)
        Me.txtDebit.MaxLength = 20
        Me.txtDebit.Name = "txtDebit"
        Me.txtDebit.Size = New System.Drawing.Size(150, 34)
        Me.txtDebit.TabIndex = 8
        Me.txtDebit.Text = "0"
        Me.txtDebit.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtCredit
        '
        Me.txtCredit.AllowNegative = False
        Me.txtCredit.AllowThousands = True
        Me.txtCredit.BackColor = System.Drawing.Color.GhostWhite
        Me.txtCredit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCredit.Font = New System.Drawing.Font("B Titr", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtCredit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCredit.Location = New System.Drawing.Point(3, 4)
        Me.txtCredit.MaxLength = 20
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.Size = New System.Drawing.Size(150, 34)
        Me.txtCredit.TabIndex = 9
        Me.txtCredit.Text = "0"
        Me.txtCredit.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'pnlSelection
        '
        Me.pnlSelection.Controls.Add(Me.lblRelation)
        Me.pnlSelection.Controls.Add(Me.cbSelect)
        Me.pnlSelection.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSelection.Location = New System.Drawing.Point(608, 0)
        Me.pnlSelection.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlSelection.Name = "pnlSelection"
        Me.pnlSelection.Size = New System.Drawing.Size(24, 135)
        Me.pnlSelection.TabIndex = 14
        '
        'lblRelation
        '
        Me.lblRelation.BackColor = System.Drawing.Color.Lavender
        Me.lblRelation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRelation.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblRelation.Location = New System.Drawing.Point(0, 0)
        Me.lblRelation.Name = "lblRelation"
        Me.lblRelation.Size = New System.Drawing.Size(24, 112)
        Me.lblRelation.TabIndex = 0
        Me.lblRelation.Text = "22"
        Me.lblRelation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRelation.Visible = False
        '
        'cbSelect
        '
        Me.cbSelect.BackColor = System.Drawing.Color.Lavender
        Me.cbSelect.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbSelect.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cbSelect.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbSelect.Location = New System.Drawing.Point(0, 112)
        Me.cbSelect.Name = "cbSelect"
        Me.cbSelect.Size = New System.Drawing.Size(24, 23)
        Me.cbSelect.TabIndex = 1
        Me.cbSelect.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Location = New System.Drawing.Point(0, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(632, 1)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Label3"
        '
        'ucDocItems
        '
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Name = "ucDocItems"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(632, 135)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlDescription.ResumeLayout(False)
        Me.pnlDescription.PerformLayout()
        Me.pnlProject.ResumeLayout(False)
        Me.pnlCostCenter.ResumeLayout(False)
        Me.pnlAccTitle.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pnlSelection.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbSelect As System.Windows.Forms.CheckBox
    Friend WithEvents pnlSelection As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents miReverceDates As ToolStripMenuItem
    Friend WithEvents miCopy As ToolStripMenuItem
    Friend WithEvents miPaste As ToolStripMenuItem
    Friend WithEvents miClearDescription As ToolStripMenuItem
    Friend WithEvents miCut As ToolStripMenuItem
    Public WithEvents lblCostCenter As Label
    Public WithEvents lblProject As Label
    Public WithEvents acProject As AccAccountFull
    Public WithEvents acCostCenter As AccAccountFull
    Friend WithEvents Panel1 As Panel
    Friend WithEvents pnlDescription As Panel
    Friend WithEvents pnlCostCenter As Panel
    Friend WithEvents pnlProject As Panel
    Friend WithEvents pnlAccTitle As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label3 As Label
    Public WithEvents txtShowOrder As DorraTia.AccCurrency
    Public WithEvents lblShowOrder As Label
    Friend WithEvents lblRelation As Label
End Class
