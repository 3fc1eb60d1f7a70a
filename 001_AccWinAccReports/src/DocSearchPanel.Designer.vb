<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DocSearchPanel
    Inherits AccWin.AccTools.BaseFormRad

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate2 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocSearchPanel))
        Me.btnPrevDay = New Telerik.WinControls.UI.RadButton()
        Me.btnNextDay = New Telerik.WinControls.UI.RadButton()
        Me.btnDateAll = New Telerik.WinControls.UI.RadButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label = New System.Windows.Forms.Label()
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
        Me.txtDateTo = New AccWin.AccTools.AccDateFull()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnShow = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.txtNumberTo = New DorraTia.azNumericUpDown()
        Me.txtNumberFrom = New DorraTia.azNumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnDateCopyTo = New Telerik.WinControls.UI.RadButton()
        Me.btnDateCopyFrom = New Telerik.WinControls.UI.RadButton()
        Me.GroupBox = New System.Windows.Forms.GroupBox()
        Me.btnNumberAll = New Telerik.WinControls.UI.RadButton()
        Me.btnNumberNext = New Telerik.WinControls.UI.RadButton()
        Me.btnNumberPrev = New Telerik.WinControls.UI.RadButton()
        Me.btnNumberCopyTo = New Telerik.WinControls.UI.RadButton()
        Me.btnNumberCopyFrom = New Telerik.WinControls.UI.RadButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbInitial = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbEnd = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbPermanent = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbNormal = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbNote = New Telerik.WinControls.UI.RadCheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnUserAll = New Telerik.WinControls.UI.RadButton()
        Me.btnUserNext = New Telerik.WinControls.UI.RadButton()
        Me.btnUserPrev = New Telerik.WinControls.UI.RadButton()
        Me.txtUserTo = New DorraTia.azNumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnUserCopyTo = New Telerik.WinControls.UI.RadButton()
        Me.btnUserCopyFrom = New Telerik.WinControls.UI.RadButton()
        Me.txtUserFrom = New DorraTia.azNumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtDocDescription = New System.Windows.Forms.TextBox()
        Me.cbDocDescription = New Telerik.WinControls.UI.RadCheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.txtAccDescription = New System.Windows.Forms.TextBox()
        Me.cbAccDescription = New Telerik.WinControls.UI.RadCheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtItemDescription = New System.Windows.Forms.TextBox()
        Me.cbItemDescription = New Telerik.WinControls.UI.RadCheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnDebitAll = New Telerik.WinControls.UI.RadButton()
        Me.btnDebitNext = New Telerik.WinControls.UI.RadButton()
        Me.btnDebitPrev = New Telerik.WinControls.UI.RadButton()
        Me.txtValueTo = New DorraTia.AccCurrency()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnDebitCopyTo = New Telerik.WinControls.UI.RadButton()
        Me.btnDebitCopyFrom = New Telerik.WinControls.UI.RadButton()
        Me.txtValueFrom = New DorraTia.AccCurrency()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrint = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.btnPrevDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNextDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDateAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKeys.SuspendLayout()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.btnDateCopyTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDateCopyFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox.SuspendLayout()
        CType(Me.btnNumberAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNumberNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNumberPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNumberCopyTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNumberCopyFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.cbInitial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPermanent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.btnUserAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUserNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUserPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUserCopyTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUserCopyFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cbDocDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel.SuspendLayout()
        CType(Me.cbAccDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.cbItemDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.btnDebitAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDebitNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDebitPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDebitCopyTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDebitCopyFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmMain.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrevDay
        '
        Me.btnPrevDay.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrevDay.Font = New System.Drawing.Font("B Yekan", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrevDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnPrevDay.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPrevDay.Location = New System.Drawing.Point(159, 27)
        Me.btnPrevDay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPrevDay.Name = "btnPrevDay"
        Me.btnPrevDay.Size = New System.Drawing.Size(39, 38)
        Me.btnPrevDay.TabIndex = 3
        Me.btnPrevDay.Text = "-"
        '
        'btnNextDay
        '
        Me.btnNextDay.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNextDay.Font = New System.Drawing.Font("B Yekan", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNextDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnNextDay.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNextDay.Location = New System.Drawing.Point(120, 27)
        Me.btnNextDay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNextDay.Name = "btnNextDay"
        Me.btnNextDay.Size = New System.Drawing.Size(39, 38)
        Me.btnNextDay.TabIndex = 4
        Me.btnNextDay.Text = "+"
        '
        'btnDateAll
        '
        Me.btnDateAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDateAll.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnDateAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDateAll.Location = New System.Drawing.Point(60, 27)
        Me.btnDateAll.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDateAll.Name = "btnDateAll"
        Me.btnDateAll.Size = New System.Drawing.Size(60, 38)
        Me.btnDateAll.TabIndex = 5
        Me.btnDateAll.Text = "همه"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(654, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 38)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "از:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label
        '
        Me.Label.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.Location = New System.Drawing.Point(372, 27)
        Me.Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(30, 38)
        Me.Label.TabIndex = 8
        Me.Label.Text = "تا:"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateFrom
        '
        Me.txtDateFrom.BackColor = System.Drawing.SystemColors.Control
        PersianDate1.GeorgianStr = "2006/02/17"
        PersianDate1.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate1.Ticks = CType(632757312000000000, Long)
        Me.txtDateFrom.DateValue = PersianDate1
        Me.txtDateFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateFrom.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtDateFrom.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtDateFrom.GeorgianStr = "2006/02/17"
        Me.txtDateFrom.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateFrom.IsShamsi = True
        Me.txtDateFrom.Location = New System.Drawing.Point(480, 27)
        Me.txtDateFrom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDateFrom.Mask = "00/00/00"
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.ReadOnly = False
        Me.txtDateFrom.Size = New System.Drawing.Size(174, 38)
        Me.txtDateFrom.TabIndex = 1
        '
        'txtDateTo
        '
        Me.txtDateTo.BackColor = System.Drawing.SystemColors.Control
        PersianDate2.GeorgianStr = "2006/02/17"
        PersianDate2.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate2.Ticks = CType(632757312000000000, Long)
        Me.txtDateTo.DateValue = PersianDate2
        Me.txtDateTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateTo.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtDateTo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtDateTo.GeorgianStr = "2006/02/17"
        Me.txtDateTo.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateTo.IsShamsi = True
        Me.txtDateTo.Location = New System.Drawing.Point(198, 27)
        Me.txtDateTo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDateTo.Mask = "00/00/00"
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.ReadOnly = False
        Me.txtDateTo.Size = New System.Drawing.Size(174, 38)
        Me.txtDateTo.TabIndex = 2
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlKeys.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnShow)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(6, 454)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(30, 2, 30, 2)
        Me.pnlKeys.Size = New System.Drawing.Size(708, 40)
        Me.pnlKeys.TabIndex = 9
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrint.Location = New System.Drawing.Point(397, 2)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(135, 32)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "F11 - چ&اپ"
        '
        'btnShow
        '
        Me.btnShow.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnShow.Location = New System.Drawing.Point(532, 2)
        Me.btnShow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(142, 32)
        Me.btnShow.TabIndex = 0
        Me.btnShow.Text = "F10 - ن&مایش"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(30, 2)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(114, 32)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "انصراف"
        '
        'txtNumberTo
        '
        Me.txtNumberTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtNumberTo.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtNumberTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNumberTo.Location = New System.Drawing.Point(197, 27)
        Me.txtNumberTo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNumberTo.Name = "txtNumberTo"
        Me.txtNumberTo.Size = New System.Drawing.Size(175, 38)
        Me.txtNumberTo.TabIndex = 3
        '
        'txtNumberFrom
        '
        Me.txtNumberFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtNumberFrom.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtNumberFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNumberFrom.Location = New System.Drawing.Point(480, 27)
        Me.txtNumberFrom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNumberFrom.Name = "txtNumberFrom"
        Me.txtNumberFrom.Size = New System.Drawing.Size(174, 38)
        Me.txtNumberFrom.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(372, 27)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 38)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "تا:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(654, 27)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 38)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "از:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnDateAll)
        Me.GroupBox1.Controls.Add(Me.btnNextDay)
        Me.GroupBox1.Controls.Add(Me.btnPrevDay)
        Me.GroupBox1.Controls.Add(Me.txtDateTo)
        Me.GroupBox1.Controls.Add(Me.Label)
        Me.GroupBox1.Controls.Add(Me.btnDateCopyTo)
        Me.GroupBox1.Controls.Add(Me.btnDateCopyFrom)
        Me.GroupBox1.Controls.Add(Me.txtDateFrom)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 70)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(708, 70)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "تاریخ"
        '
        'btnDateCopyTo
        '
        Me.btnDateCopyTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDateCopyTo.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDateCopyTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDateCopyTo.Image = My.Resources.Resources.IC_Next
        Me.btnDateCopyTo.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDateCopyTo.Location = New System.Drawing.Point(402, 27)
        Me.btnDateCopyTo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDateCopyTo.Name = "btnDateCopyTo"
        Me.btnDateCopyTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnDateCopyTo.Size = New System.Drawing.Size(39, 38)
        Me.btnDateCopyTo.TabIndex = 6
        '
        'btnDateCopyFrom
        '
        Me.btnDateCopyFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDateCopyFrom.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDateCopyFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDateCopyFrom.Image = My.Resources.Resources.IC_Previous
        Me.btnDateCopyFrom.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDateCopyFrom.Location = New System.Drawing.Point(441, 27)
        Me.btnDateCopyFrom.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDateCopyFrom.Name = "btnDateCopyFrom"
        Me.btnDateCopyFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnDateCopyFrom.Size = New System.Drawing.Size(39, 38)
        Me.btnDateCopyFrom.TabIndex = 7
        '
        'GroupBox
        '
        Me.GroupBox.Controls.Add(Me.btnNumberAll)
        Me.GroupBox.Controls.Add(Me.btnNumberNext)
        Me.GroupBox.Controls.Add(Me.btnNumberPrev)
        Me.GroupBox.Controls.Add(Me.txtNumberTo)
        Me.GroupBox.Controls.Add(Me.Label3)
        Me.GroupBox.Controls.Add(Me.btnNumberCopyTo)
        Me.GroupBox.Controls.Add(Me.btnNumberCopyFrom)
        Me.GroupBox.Controls.Add(Me.txtNumberFrom)
        Me.GroupBox.Controls.Add(Me.Label4)
        Me.GroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox.Name = "GroupBox"
        Me.GroupBox.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox.Size = New System.Drawing.Size(708, 70)
        Me.GroupBox.TabIndex = 3
        Me.GroupBox.TabStop = False
        Me.GroupBox.Text = "شماره سند"
        '
        'btnNumberAll
        '
        Me.btnNumberAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNumberAll.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumberAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNumberAll.Location = New System.Drawing.Point(59, 27)
        Me.btnNumberAll.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNumberAll.Name = "btnNumberAll"
        Me.btnNumberAll.Size = New System.Drawing.Size(60, 38)
        Me.btnNumberAll.TabIndex = 6
        Me.btnNumberAll.Text = "همه"
        '
        'btnNumberNext
        '
        Me.btnNumberNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNumberNext.Font = New System.Drawing.Font("B Yekan", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNumberNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnNumberNext.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNumberNext.Location = New System.Drawing.Point(119, 27)
        Me.btnNumberNext.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNumberNext.Name = "btnNumberNext"
        Me.btnNumberNext.Size = New System.Drawing.Size(39, 38)
        Me.btnNumberNext.TabIndex = 5
        Me.btnNumberNext.Text = "+"
        '
        'btnNumberPrev
        '
        Me.btnNumberPrev.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNumberPrev.Font = New System.Drawing.Font("B Yekan", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNumberPrev.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnNumberPrev.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNumberPrev.Location = New System.Drawing.Point(158, 27)
        Me.btnNumberPrev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNumberPrev.Name = "btnNumberPrev"
        Me.btnNumberPrev.Size = New System.Drawing.Size(39, 38)
        Me.btnNumberPrev.TabIndex = 4
        Me.btnNumberPrev.Text = "-"
        '
        'btnNumberCopyTo
        '
        Me.btnNumberCopyTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNumberCopyTo.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNumberCopyTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNumberCopyTo.Image = My.Resources.Resources.IC_Next
        Me.btnNumberCopyTo.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNumberCopyTo.Location = New System.Drawing.Point(402, 27)
        Me.btnNumberCopyTo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNumberCopyTo.Name = "btnNumberCopyTo"
        Me.btnNumberCopyTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnNumberCopyTo.Size = New System.Drawing.Size(39, 38)
        Me.btnNumberCopyTo.TabIndex = 7
        '
        'btnNumberCopyFrom
        '
        Me.btnNumberCopyFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNumberCopyFrom.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNumberCopyFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNumberCopyFrom.Image = My.Resources.Resources.IC_Previous
        Me.btnNumberCopyFrom.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNumberCopyFrom.Location = New System.Drawing.Point(441, 27)
        Me.btnNumberCopyFrom.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNumberCopyFrom.Name = "btnNumberCopyFrom"
        Me.btnNumberCopyFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnNumberCopyFrom.Size = New System.Drawing.Size(39, 38)
        Me.btnNumberCopyFrom.TabIndex = 8
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbInitial)
        Me.GroupBox3.Controls.Add(Me.cbEnd)
        Me.GroupBox3.Controls.Add(Me.cbPermanent)
        Me.GroupBox3.Controls.Add(Me.cbNormal)
        Me.GroupBox3.Controls.Add(Me.cbNote)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 210)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Size = New System.Drawing.Size(708, 60)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "نوع"
        '
        'cbInitial
        '
        Me.cbInitial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbInitial.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbInitial.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.cbInitial.Location = New System.Drawing.Point(273, 27)
        Me.cbInitial.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbInitial.Name = "cbInitial"
        Me.cbInitial.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.cbInitial.Size = New System.Drawing.Size(93, 25)
        Me.cbInitial.TabIndex = 3
        Me.cbInitial.Text = "افتتاحیه"
        Me.cbInitial.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbEnd
        '
        Me.cbEnd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbEnd.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbEnd.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.cbEnd.Location = New System.Drawing.Point(366, 27)
        Me.cbEnd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbEnd.Name = "cbEnd"
        Me.cbEnd.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.cbEnd.Size = New System.Drawing.Size(94, 25)
        Me.cbEnd.TabIndex = 4
        Me.cbEnd.Text = "اختتامیه"
        Me.cbEnd.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbPermanent
        '
        Me.cbPermanent.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbPermanent.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.cbPermanent.Location = New System.Drawing.Point(460, 27)
        Me.cbPermanent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbPermanent.Name = "cbPermanent"
        Me.cbPermanent.Size = New System.Drawing.Size(67, 25)
        Me.cbPermanent.TabIndex = 0
        Me.cbPermanent.Text = "قطعی"
        '
        'cbNormal
        '
        Me.cbNormal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNormal.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbNormal.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.cbNormal.Location = New System.Drawing.Point(527, 27)
        Me.cbNormal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbNormal.Name = "cbNormal"
        Me.cbNormal.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.cbNormal.Size = New System.Drawing.Size(76, 25)
        Me.cbNormal.TabIndex = 1
        Me.cbNormal.Text = "عادی"
        Me.cbNormal.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbNote
        '
        Me.cbNote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbNote.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.cbNote.Location = New System.Drawing.Point(603, 27)
        Me.cbNote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbNote.Name = "cbNote"
        Me.cbNote.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.cbNote.Size = New System.Drawing.Size(101, 25)
        Me.cbNote.TabIndex = 0
        Me.cbNote.Text = "یادداشت"
        Me.cbNote.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnUserAll)
        Me.GroupBox4.Controls.Add(Me.btnUserNext)
        Me.GroupBox4.Controls.Add(Me.btnUserPrev)
        Me.GroupBox4.Controls.Add(Me.txtUserTo)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.btnUserCopyTo)
        Me.GroupBox4.Controls.Add(Me.btnUserCopyFrom)
        Me.GroupBox4.Controls.Add(Me.txtUserFrom)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 140)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox4.Size = New System.Drawing.Size(708, 70)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "شماره دستی"
        '
        'btnUserAll
        '
        Me.btnUserAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUserAll.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnUserAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUserAll.Location = New System.Drawing.Point(58, 27)
        Me.btnUserAll.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUserAll.Name = "btnUserAll"
        Me.btnUserAll.Size = New System.Drawing.Size(60, 38)
        Me.btnUserAll.TabIndex = 6
        Me.btnUserAll.Text = "همه"
        '
        'btnUserNext
        '
        Me.btnUserNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUserNext.Font = New System.Drawing.Font("B Yekan", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnUserNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnUserNext.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUserNext.Location = New System.Drawing.Point(118, 27)
        Me.btnUserNext.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUserNext.Name = "btnUserNext"
        Me.btnUserNext.Size = New System.Drawing.Size(39, 38)
        Me.btnUserNext.TabIndex = 5
        Me.btnUserNext.Text = "+"
        '
        'btnUserPrev
        '
        Me.btnUserPrev.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUserPrev.Font = New System.Drawing.Font("B Yekan", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnUserPrev.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnUserPrev.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUserPrev.Location = New System.Drawing.Point(157, 27)
        Me.btnUserPrev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUserPrev.Name = "btnUserPrev"
        Me.btnUserPrev.Size = New System.Drawing.Size(39, 38)
        Me.btnUserPrev.TabIndex = 4
        Me.btnUserPrev.Text = "-"
        '
        'txtUserTo
        '
        Me.txtUserTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtUserTo.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtUserTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtUserTo.Location = New System.Drawing.Point(196, 27)
        Me.txtUserTo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtUserTo.Name = "txtUserTo"
        Me.txtUserTo.Size = New System.Drawing.Size(175, 38)
        Me.txtUserTo.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(371, 27)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 38)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "تا:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnUserCopyTo
        '
        Me.btnUserCopyTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUserCopyTo.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnUserCopyTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUserCopyTo.Image = My.Resources.Resources.IC_Next
        Me.btnUserCopyTo.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUserCopyTo.Location = New System.Drawing.Point(401, 27)
        Me.btnUserCopyTo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUserCopyTo.Name = "btnUserCopyTo"
        Me.btnUserCopyTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnUserCopyTo.Size = New System.Drawing.Size(39, 38)
        Me.btnUserCopyTo.TabIndex = 7
        '
        'btnUserCopyFrom
        '
        Me.btnUserCopyFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUserCopyFrom.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnUserCopyFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUserCopyFrom.Image = My.Resources.Resources.IC_Previous
        Me.btnUserCopyFrom.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUserCopyFrom.Location = New System.Drawing.Point(440, 27)
        Me.btnUserCopyFrom.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUserCopyFrom.Name = "btnUserCopyFrom"
        Me.btnUserCopyFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnUserCopyFrom.Size = New System.Drawing.Size(39, 38)
        Me.btnUserCopyFrom.TabIndex = 8
        '
        'txtUserFrom
        '
        Me.txtUserFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtUserFrom.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtUserFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtUserFrom.Location = New System.Drawing.Point(479, 27)
        Me.txtUserFrom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtUserFrom.Name = "txtUserFrom"
        Me.txtUserFrom.Size = New System.Drawing.Size(175, 38)
        Me.txtUserFrom.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(654, 27)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 38)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "از:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtDocDescription)
        Me.Panel1.Controls.Add(Me.cbDocDescription)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(6, 270)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel1.Size = New System.Drawing.Size(708, 35)
        Me.Panel1.TabIndex = 2
        '
        'txtDocDescription
        '
        Me.txtDocDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDocDescription.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocDescription.Location = New System.Drawing.Point(73, 3)
        Me.txtDocDescription.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDocDescription.Name = "txtDocDescription"
        Me.txtDocDescription.Size = New System.Drawing.Size(504, 29)
        Me.txtDocDescription.TabIndex = 1
        '
        'cbDocDescription
        '
        Me.cbDocDescription.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbDocDescription.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.cbDocDescription.Location = New System.Drawing.Point(3, 3)
        Me.cbDocDescription.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbDocDescription.Name = "cbDocDescription"
        Me.cbDocDescription.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbDocDescription.Size = New System.Drawing.Size(70, 25)
        Me.cbDocDescription.TabIndex = 0
        Me.cbDocDescription.Text = "از ابتدا"
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(577, 3)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 29)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "توضیحات سند:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel
        '
        Me.Panel.Controls.Add(Me.txtAccDescription)
        Me.Panel.Controls.Add(Me.cbAccDescription)
        Me.Panel.Controls.Add(Me.Label9)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel.Location = New System.Drawing.Point(6, 305)
        Me.Panel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel.Name = "Panel"
        Me.Panel.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel.Size = New System.Drawing.Size(708, 35)
        Me.Panel.TabIndex = 1
        '
        'txtAccDescription
        '
        Me.txtAccDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAccDescription.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtAccDescription.Location = New System.Drawing.Point(73, 3)
        Me.txtAccDescription.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAccDescription.Name = "txtAccDescription"
        Me.txtAccDescription.Size = New System.Drawing.Size(504, 29)
        Me.txtAccDescription.TabIndex = 1
        '
        'cbAccDescription
        '
        Me.cbAccDescription.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbAccDescription.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.cbAccDescription.Location = New System.Drawing.Point(3, 3)
        Me.cbAccDescription.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbAccDescription.Name = "cbAccDescription"
        Me.cbAccDescription.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbAccDescription.Size = New System.Drawing.Size(70, 25)
        Me.cbAccDescription.TabIndex = 0
        Me.cbAccDescription.Text = "از ابتدا"
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(577, 3)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 29)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "شـرح حسـاب:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtItemDescription)
        Me.Panel3.Controls.Add(Me.cbItemDescription)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(6, 340)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel3.Size = New System.Drawing.Size(708, 35)
        Me.Panel3.TabIndex = 0
        '
        'txtItemDescription
        '
        Me.txtItemDescription.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtItemDescription.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtItemDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtItemDescription.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtItemDescription.Location = New System.Drawing.Point(73, 3)
        Me.txtItemDescription.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.txtItemDescription.Size = New System.Drawing.Size(504, 29)
        Me.txtItemDescription.TabIndex = 1
        '
        'cbItemDescription
        '
        Me.cbItemDescription.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbItemDescription.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.cbItemDescription.Location = New System.Drawing.Point(3, 3)
        Me.cbItemDescription.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbItemDescription.Name = "cbItemDescription"
        Me.cbItemDescription.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.cbItemDescription.Size = New System.Drawing.Size(70, 25)
        Me.cbItemDescription.TabIndex = 0
        Me.cbItemDescription.Text = "از ابتدا"
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(577, 3)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 29)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "شــرح بــند:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnDebitAll)
        Me.GroupBox5.Controls.Add(Me.btnDebitNext)
        Me.GroupBox5.Controls.Add(Me.btnDebitPrev)
        Me.GroupBox5.Controls.Add(Me.txtValueTo)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.btnDebitCopyTo)
        Me.GroupBox5.Controls.Add(Me.btnDebitCopyFrom)
        Me.GroupBox5.Controls.Add(Me.txtValueFrom)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 375)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Size = New System.Drawing.Size(708, 70)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "مبلغ"
        '
        'btnDebitAll
        '
        Me.btnDebitAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDebitAll.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnDebitAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDebitAll.Location = New System.Drawing.Point(8, 27)
        Me.btnDebitAll.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDebitAll.Name = "btnDebitAll"
        Me.btnDebitAll.Size = New System.Drawing.Size(60, 38)
        Me.btnDebitAll.TabIndex = 6
        Me.btnDebitAll.Text = "همه"
        '
        'btnDebitNext
        '
        Me.btnDebitNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDebitNext.Font = New System.Drawing.Font("B Yekan", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnDebitNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnDebitNext.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDebitNext.Location = New System.Drawing.Point(68, 27)
        Me.btnDebitNext.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDebitNext.Name = "btnDebitNext"
        Me.btnDebitNext.Size = New System.Drawing.Size(39, 38)
        Me.btnDebitNext.TabIndex = 5
        Me.btnDebitNext.Text = "+"
        '
        'btnDebitPrev
        '
        Me.btnDebitPrev.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDebitPrev.Font = New System.Drawing.Font("B Yekan", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btnDebitPrev.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnDebitPrev.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDebitPrev.Location = New System.Drawing.Point(107, 27)
        Me.btnDebitPrev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDebitPrev.Name = "btnDebitPrev"
        Me.btnDebitPrev.Size = New System.Drawing.Size(39, 38)
        Me.btnDebitPrev.TabIndex = 4
        Me.btnDebitPrev.Text = "-"
        '
        'txtValueTo
        '
        Me.txtValueTo.AllowNegative = False
        Me.txtValueTo.AllowThousands = True
        Me.txtValueTo.BackColor = System.Drawing.SystemColors.Window
        Me.txtValueTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtValueTo.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtValueTo.Location = New System.Drawing.Point(146, 27)
        Me.txtValueTo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtValueTo.MaxLength = 15
        Me.txtValueTo.Name = "txtValueTo"
        Me.txtValueTo.Size = New System.Drawing.Size(200, 38)
        Me.txtValueTo.TabIndex = 3
        Me.txtValueTo.Text = "0"
        Me.txtValueTo.Value = New Decimal(0, 0, 0, False, 0)
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(346, 27)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 38)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "تا:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDebitCopyTo
        '
        Me.btnDebitCopyTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDebitCopyTo.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDebitCopyTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDebitCopyTo.Image = CType(resources.GetObject("btnDebitCopyTo.Image"), System.Drawing.Image)
        Me.btnDebitCopyTo.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDebitCopyTo.Location = New System.Drawing.Point(376, 27)
        Me.btnDebitCopyTo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDebitCopyTo.Name = "btnDebitCopyTo"
        Me.btnDebitCopyTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnDebitCopyTo.Size = New System.Drawing.Size(39, 38)
        Me.btnDebitCopyTo.TabIndex = 7
        '
        'btnDebitCopyFrom
        '
        Me.btnDebitCopyFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDebitCopyFrom.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDebitCopyFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDebitCopyFrom.Image = My.Resources.Resources.IC_Previous
        Me.btnDebitCopyFrom.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDebitCopyFrom.Location = New System.Drawing.Point(415, 27)
        Me.btnDebitCopyFrom.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDebitCopyFrom.Name = "btnDebitCopyFrom"
        Me.btnDebitCopyFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnDebitCopyFrom.Size = New System.Drawing.Size(39, 38)
        Me.btnDebitCopyFrom.TabIndex = 8
        '
        'txtValueFrom
        '
        Me.txtValueFrom.AllowNegative = False
        Me.txtValueFrom.AllowThousands = True
        Me.txtValueFrom.BackColor = System.Drawing.SystemColors.Window
        Me.txtValueFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtValueFrom.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtValueFrom.Location = New System.Drawing.Point(454, 27)
        Me.txtValueFrom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtValueFrom.MaxLength = 15
        Me.txtValueFrom.Name = "txtValueFrom"
        Me.txtValueFrom.Size = New System.Drawing.Size(200, 38)
        Me.txtValueFrom.TabIndex = 1
        Me.txtValueFrom.Text = "0"
        Me.txtValueFrom.Value = New Decimal(0, 0, 0, False, 0)
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(654, 27)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 38)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "از:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmMain
        '
        Me.cmMain.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miShow, Me.miPrint})
        Me.cmMain.Name = "ContextMenuStrip1"
        Me.cmMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmMain.Size = New System.Drawing.Size(139, 48)
        Me.cmMain.Text = "fc"
        '
        'miShow
        '
        Me.miShow.Name = "miShow"
        Me.miShow.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.miShow.Size = New System.Drawing.Size(138, 22)
        Me.miShow.Text = "نمایش"
        '
        'miPrint
        '
        Me.miPrint.Name = "miPrint"
        Me.miPrint.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.miPrint.Size = New System.Drawing.Size(138, 22)
        Me.miPrint.Text = "چاپ"
        '
        'DocSearchPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(720, 500)
        Me.ContextMenuStrip = Me.cmMain
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.pnlKeys)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(736, 661)
        Me.MinimizeBox = False
        Me.Name = "DocSearchPanel"
        Me.Padding = New System.Windows.Forms.Padding(6, 0, 6, 6)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(736, 661)
        Me.Text = "  جستجو در اسناد"
        CType(Me.btnPrevDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNextDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDateAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKeys.ResumeLayout(False)
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.btnDateCopyTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDateCopyFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox.ResumeLayout(False)
        CType(Me.btnNumberAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNumberNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNumberPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNumberCopyTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNumberCopyFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.cbInitial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbPermanent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.btnUserAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUserNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUserPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUserCopyTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUserCopyFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cbDocDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        CType(Me.cbAccDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.cbItemDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.btnDebitAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDebitNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDebitPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDebitCopyTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDebitCopyFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmMain.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmMain As ContextMenuStrip
    Friend WithEvents btnPrevDay As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDateCopyFrom As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNextDay As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDateAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDateCopyTo As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Label As Label
    Friend WithEvents txtDateFrom As AccWin.AccTools.AccDateFull
    Friend WithEvents txtDateTo As AccWin.AccTools.AccDateFull
    Friend WithEvents pnlKeys As Panel
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnShow As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtNumberTo As DorraTia.azNumericUpDown
    Friend WithEvents txtNumberFrom As DorraTia.azNumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox As GroupBox
    Friend WithEvents btnNumberAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNumberNext As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNumberPrev As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNumberCopyTo As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNumberCopyFrom As Telerik.WinControls.UI.RadButton
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents btnUserAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnUserNext As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnUserPrev As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnUserCopyTo As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnUserCopyFrom As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtUserTo As DorraTia.azNumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtUserFrom As DorraTia.azNumericUpDown
    Friend WithEvents cbNote As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbNormal As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbInitial As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cbEnd As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents cbDocDescription As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtDocDescription As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Panel As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cbItemDescription As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtItemDescription As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents btnDebitAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDebitNext As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDebitPrev As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDebitCopyTo As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDebitCopyFrom As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label7 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents cbAccDescription As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtAccDescription As TextBox
    Friend WithEvents txtValueTo As DorraTia.AccCurrency
    Friend WithEvents txtValueFrom As DorraTia.AccCurrency
    Friend WithEvents cbPermanent As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents miShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPrint As System.Windows.Forms.ToolStripMenuItem
End Class
