<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrinterOptions
    Inherits BaseFormRad

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents btnOk As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Public WithEvents rbA4Portrait As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents rbA4Landscape As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents rbA3Portrait As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents gbPaperType As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents Panel2 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents Panel3 As Telerik.WinControls.UI.RadPanel
    Public WithEvents gbPrintRegion As Telerik.WinControls.UI.RadGroupBox
    Public WithEvents rbPrintUnselected As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents rbPrintSelected As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents rbPrintAll As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents txtPageFrom As DorraTia.azNumericUpDown
    Public WithEvents txtPageTo As DorraTia.azNumericUpDown
    Friend WithEvents Label6 As Telerik.WinControls.UI.RadLabel
    Public WithEvents gbPrintPages As Telerik.WinControls.UI.RadGroupBox
    Public WithEvents gbSortOn As Telerik.WinControls.UI.RadGroupBox
    Public WithEvents rbSortAsGrid As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents rbSortAsDefault As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents gbPrintType As Telerik.WinControls.UI.RadGroupBox
    Public WithEvents rbPrintOn As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents rbPreview As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents cbPrinterList As System.Windows.Forms.ComboBox
    Public WithEvents rbPageSelected As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents gbAppearance As Telerik.WinControls.UI.RadGroupBox
    Public WithEvents cbUseAlternate As Telerik.WinControls.UI.RadCheckBox
    Public WithEvents cbMultiLine As Telerik.WinControls.UI.RadCheckBox
    Public WithEvents cbPrintDate As Telerik.WinControls.UI.RadCheckBox
    Public WithEvents rbA5Landscape As Telerik.WinControls.UI.RadRadioButton
    Public WithEvents rbA5Portrait As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents lblNote As Telerik.WinControls.UI.RadLabel
    Public WithEvents rbPageAll As Telerik.WinControls.UI.RadRadioButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbPaperType = New Telerik.WinControls.UI.RadGroupBox()
        Me.rbA3Portrait = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbA4Landscape = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbA4Portrait = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbA5Landscape = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbA5Portrait = New Telerik.WinControls.UI.RadRadioButton()
        Me.Panel1 = New Telerik.WinControls.UI.RadPanel()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnOk = New Telerik.WinControls.UI.RadButton()
        Me.Panel2 = New Telerik.WinControls.UI.RadPanel()
        Me.lblNote = New Telerik.WinControls.UI.RadLabel()
        Me.gbAppearance = New Telerik.WinControls.UI.RadGroupBox()
        Me.cbPrintDate = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbMultiLine = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbUseAlternate = New Telerik.WinControls.UI.RadCheckBox()
        Me.gbPrintRegion = New Telerik.WinControls.UI.RadGroupBox()
        Me.rbPrintUnselected = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbPrintSelected = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbPrintAll = New Telerik.WinControls.UI.RadRadioButton()
        Me.gbSortOn = New Telerik.WinControls.UI.RadGroupBox()
        Me.rbSortAsGrid = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbSortAsDefault = New Telerik.WinControls.UI.RadRadioButton()
        Me.gbPrintPages = New Telerik.WinControls.UI.RadGroupBox()
        Me.txtPageTo = New DorraTia.azNumericUpDown()
        Me.Label6 = New Telerik.WinControls.UI.RadLabel()
        Me.txtPageFrom = New DorraTia.azNumericUpDown()
        Me.rbPageSelected = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbPageAll = New Telerik.WinControls.UI.RadRadioButton()
        Me.gbPrintType = New Telerik.WinControls.UI.RadGroupBox()
        Me.cbPrinterList = New System.Windows.Forms.ComboBox()
        Me.rbPrintOn = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbPreview = New Telerik.WinControls.UI.RadRadioButton()
        Me.Panel3 = New Telerik.WinControls.UI.RadPanel()
        CType(Me.gbPaperType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPaperType.SuspendLayout()
        CType(Me.rbA3Portrait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbA4Landscape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbA4Portrait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbA5Landscape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbA5Portrait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.lblNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbAppearance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAppearance.SuspendLayout()
        CType(Me.cbPrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbMultiLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbUseAlternate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbPrintRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPrintRegion.SuspendLayout()
        CType(Me.rbPrintUnselected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbPrintSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbPrintAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbSortOn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSortOn.SuspendLayout()
        CType(Me.rbSortAsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbSortAsDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbPrintPages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPrintPages.SuspendLayout()
        CType(Me.txtPageTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbPageSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbPageAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbPrintType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPrintType.SuspendLayout()
        CType(Me.rbPrintOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbPaperType
        '
        Me.gbPaperType.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gbPaperType.Controls.Add(Me.rbA3Portrait)
        Me.gbPaperType.Controls.Add(Me.rbA4Landscape)
        Me.gbPaperType.Controls.Add(Me.rbA4Portrait)
        Me.gbPaperType.Controls.Add(Me.rbA5Landscape)
        Me.gbPaperType.Controls.Add(Me.rbA5Portrait)
        Me.gbPaperType.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbPaperType.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbPaperType.HeaderText = "  نوع كاغذ  "
        Me.gbPaperType.Location = New System.Drawing.Point(3, 164)
        Me.gbPaperType.Name = "gbPaperType"
        Me.gbPaperType.Padding = New System.Windows.Forms.Padding(0, 25, 25, 0)
        Me.gbPaperType.Size = New System.Drawing.Size(533, 60)
        Me.gbPaperType.TabIndex = 2
        Me.gbPaperType.TabStop = False
        Me.gbPaperType.Text = "  نوع كاغذ  "
        '
        'rbA3Portrait
        '
        Me.rbA3Portrait.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbA3Portrait.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbA3Portrait.Location = New System.Drawing.Point(66, 25)
        Me.rbA3Portrait.Name = "rbA3Portrait"
        Me.rbA3Portrait.Size = New System.Drawing.Size(94, 35)
        Me.rbA3Portrait.TabIndex = 2
        Me.rbA3Portrait.Text = "A3 عمودی"
        '
        'rbA4Landscape
        '
        Me.rbA4Landscape.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbA4Landscape.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbA4Landscape.Location = New System.Drawing.Point(160, 25)
        Me.rbA4Landscape.Name = "rbA4Landscape"
        Me.rbA4Landscape.Size = New System.Drawing.Size(80, 35)
        Me.rbA4Landscape.TabIndex = 1
        Me.rbA4Landscape.Text = "A4 افقی"
        '
        'rbA4Portrait
        '
        Me.rbA4Portrait.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbA4Portrait.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbA4Portrait.Location = New System.Drawing.Point(240, 25)
        Me.rbA4Portrait.Name = "rbA4Portrait"
        Me.rbA4Portrait.Size = New System.Drawing.Size(94, 35)
        Me.rbA4Portrait.TabIndex = 0
        Me.rbA4Portrait.Text = "A4 عمودی"
        '
        'rbA5Landscape
        '
        Me.rbA5Landscape.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbA5Landscape.Enabled = False
        Me.rbA5Landscape.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbA5Landscape.Location = New System.Drawing.Point(334, 25)
        Me.rbA5Landscape.Name = "rbA5Landscape"
        Me.rbA5Landscape.Size = New System.Drawing.Size(80, 35)
        Me.rbA5Landscape.TabIndex = 4
        Me.rbA5Landscape.Text = "A5 افقی"
        '
        'rbA5Portrait
        '
        Me.rbA5Portrait.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbA5Portrait.Enabled = False
        Me.rbA5Portrait.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbA5Portrait.Location = New System.Drawing.Point(414, 25)
        Me.rbA5Portrait.Name = "rbA5Portrait"
        Me.rbA5Portrait.Size = New System.Drawing.Size(94, 35)
        Me.rbA5Portrait.TabIndex = 3
        Me.rbA5Portrait.Text = "A5 عمودی"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 468)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(50, 3, 50, 3)
        Me.Panel1.Size = New System.Drawing.Size(533, 40)
        Me.Panel1.TabIndex = 5
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.CancelOver
        Me.btnCancel.Location = New System.Drawing.Point(50, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnCancel.Size = New System.Drawing.Size(105, 34)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "ا&نصراف"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnOk
        '
        Me.btnOk.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOk.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Image = My.Resources.Resources.OkOver
        Me.btnOk.Location = New System.Drawing.Point(378, 3)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnOk.Size = New System.Drawing.Size(105, 34)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "ت&ایید"
        Me.btnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblNote)
        Me.Panel2.Controls.Add(Me.gbAppearance)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.gbPrintRegion)
        Me.Panel2.Controls.Add(Me.gbSortOn)
        Me.Panel2.Controls.Add(Me.gbPaperType)
        Me.Panel2.Controls.Add(Me.gbPrintPages)
        Me.Panel2.Controls.Add(Me.gbPrintType)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel2.Size = New System.Drawing.Size(539, 511)
        Me.Panel2.TabIndex = 0
        '
        'lblNote
        '
        Me.lblNote.AutoSize = False
        Me.lblNote.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblNote.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblNote.Location = New System.Drawing.Point(3, 458)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Padding = New System.Windows.Forms.Padding(3)
        Me.lblNote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblNote.Size = New System.Drawing.Size(533, 10)
        Me.lblNote.TabIndex = 7
        Me.lblNote.Text = "توجه: انتخاب همزمان «استفاده از زمینه متفاوت برای سطرهای زوج و فرد» و «نمایش ردی" &
    "ف در صفحه» مشکلاتی دارد. لذا گزینه مذکور از انتخاب خارج شده است. "
        Me.lblNote.Visible = False
        '
        'gbAppearance
        '
        Me.gbAppearance.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gbAppearance.Controls.Add(Me.cbPrintDate)
        Me.gbAppearance.Controls.Add(Me.cbMultiLine)
        Me.gbAppearance.Controls.Add(Me.cbUseAlternate)
        Me.gbAppearance.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbAppearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbAppearance.HeaderText = "  شكـل  "
        Me.gbAppearance.Location = New System.Drawing.Point(3, 344)
        Me.gbAppearance.Name = "gbAppearance"
        Me.gbAppearance.Padding = New System.Windows.Forms.Padding(0, 25, 25, 0)
        Me.gbAppearance.Size = New System.Drawing.Size(533, 113)
        Me.gbAppearance.TabIndex = 6
        Me.gbAppearance.TabStop = False
        Me.gbAppearance.Text = "  شكـل  "
        '
        'cbPrintDate
        '
        Me.cbPrintDate.AutoSize = False
        Me.cbPrintDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPrintDate.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PrintOprion_cbPrintDate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbPrintDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbPrintDate.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPrintDate.Location = New System.Drawing.Point(0, 81)
        Me.cbPrintDate.Name = "cbPrintDate"
        Me.cbPrintDate.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.cbPrintDate.Size = New System.Drawing.Size(508, 28)
        Me.cbPrintDate.TabIndex = 2
        Me.cbPrintDate.Text = "تاریخ گزارش چاپ شود"
        Me.cbPrintDate.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbMultiLine
        '
        Me.cbMultiLine.AutoSize = False
        Me.cbMultiLine.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMultiLine.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PrintOprion_cbMultiLine", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbMultiLine.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbMultiLine.Enabled = False
        Me.cbMultiLine.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMultiLine.Location = New System.Drawing.Point(0, 53)
        Me.cbMultiLine.Name = "cbMultiLine"
        Me.cbMultiLine.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.cbMultiLine.Size = New System.Drawing.Size(508, 28)
        Me.cbMultiLine.TabIndex = 1
        Me.cbMultiLine.Text = "شرح‌ها چند خطی چاپ شوند (در صورت نیاز)"
        Me.cbMultiLine.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbUseAlternate
        '
        Me.cbUseAlternate.AutoSize = False
        Me.cbUseAlternate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUseAlternate.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PrintOprion_cbUseAlternate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbUseAlternate.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbUseAlternate.Enabled = False
        Me.cbUseAlternate.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUseAlternate.Location = New System.Drawing.Point(0, 25)
        Me.cbUseAlternate.Name = "cbUseAlternate"
        Me.cbUseAlternate.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.cbUseAlternate.Size = New System.Drawing.Size(508, 28)
        Me.cbUseAlternate.TabIndex = 0
        Me.cbUseAlternate.Text = "استفاده از زمینه متفاوت برای سطرهای زوج و فرد"
        Me.cbUseAlternate.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'gbPrintRegion
        '
        Me.gbPrintRegion.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gbPrintRegion.Controls.Add(Me.rbPrintUnselected)
        Me.gbPrintRegion.Controls.Add(Me.rbPrintSelected)
        Me.gbPrintRegion.Controls.Add(Me.rbPrintAll)
        Me.gbPrintRegion.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbPrintRegion.Enabled = False
        Me.gbPrintRegion.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbPrintRegion.HeaderText = "  محدوده  "
        Me.gbPrintRegion.Location = New System.Drawing.Point(3, 284)
        Me.gbPrintRegion.Name = "gbPrintRegion"
        Me.gbPrintRegion.Padding = New System.Windows.Forms.Padding(0, 25, 25, 0)
        Me.gbPrintRegion.Size = New System.Drawing.Size(533, 60)
        Me.gbPrintRegion.TabIndex = 4
        Me.gbPrintRegion.TabStop = False
        Me.gbPrintRegion.Text = "  محدوده  "
        '
        'rbPrintUnselected
        '
        Me.rbPrintUnselected.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbPrintUnselected.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbPrintUnselected.Location = New System.Drawing.Point(160, 25)
        Me.rbPrintUnselected.Name = "rbPrintUnselected"
        Me.rbPrintUnselected.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.rbPrintUnselected.Size = New System.Drawing.Size(141, 35)
        Me.rbPrintUnselected.TabIndex = 2
        Me.rbPrintUnselected.Text = "انتخاب نشده‌ها"
        '
        'rbPrintSelected
        '
        Me.rbPrintSelected.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbPrintSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbPrintSelected.Location = New System.Drawing.Point(301, 25)
        Me.rbPrintSelected.Name = "rbPrintSelected"
        Me.rbPrintSelected.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.rbPrintSelected.Size = New System.Drawing.Size(136, 35)
        Me.rbPrintSelected.TabIndex = 1
        Me.rbPrintSelected.Text = "انتخاب شده‌ها"
        '
        'rbPrintAll
        '
        Me.rbPrintAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbPrintAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbPrintAll.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbPrintAll.Location = New System.Drawing.Point(437, 25)
        Me.rbPrintAll.Name = "rbPrintAll"
        Me.rbPrintAll.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.rbPrintAll.Size = New System.Drawing.Size(71, 35)
        Me.rbPrintAll.TabIndex = 0
        Me.rbPrintAll.Text = "همه"
        Me.rbPrintAll.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'gbSortOn
        '
        Me.gbSortOn.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gbSortOn.Controls.Add(Me.rbSortAsGrid)
        Me.gbSortOn.Controls.Add(Me.rbSortAsDefault)
        Me.gbSortOn.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbSortOn.Enabled = False
        Me.gbSortOn.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbSortOn.HeaderText = "  ترتیب  "
        Me.gbSortOn.Location = New System.Drawing.Point(3, 224)
        Me.gbSortOn.Name = "gbSortOn"
        Me.gbSortOn.Padding = New System.Windows.Forms.Padding(0, 25, 25, 0)
        Me.gbSortOn.Size = New System.Drawing.Size(533, 60)
        Me.gbSortOn.TabIndex = 3
        Me.gbSortOn.TabStop = False
        Me.gbSortOn.Text = "  ترتیب  "
        '
        'rbSortAsGrid
        '
        Me.rbSortAsGrid.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbSortAsGrid.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbSortAsGrid.Location = New System.Drawing.Point(282, 25)
        Me.rbSortAsGrid.Name = "rbSortAsGrid"
        Me.rbSortAsGrid.Size = New System.Drawing.Size(134, 35)
        Me.rbSortAsGrid.TabIndex = 1
        Me.rbSortAsGrid.Text = "نمایش داده شده"
        '
        'rbSortAsDefault
        '
        Me.rbSortAsDefault.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbSortAsDefault.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbSortAsDefault.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbSortAsDefault.Location = New System.Drawing.Point(416, 25)
        Me.rbSortAsDefault.Name = "rbSortAsDefault"
        Me.rbSortAsDefault.Size = New System.Drawing.Size(92, 35)
        Me.rbSortAsDefault.TabIndex = 0
        Me.rbSortAsDefault.Text = "پیش فرض"
        Me.rbSortAsDefault.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'gbPrintPages
        '
        Me.gbPrintPages.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gbPrintPages.Controls.Add(Me.txtPageTo)
        Me.gbPrintPages.Controls.Add(Me.Label6)
        Me.gbPrintPages.Controls.Add(Me.txtPageFrom)
        Me.gbPrintPages.Controls.Add(Me.rbPageSelected)
        Me.gbPrintPages.Controls.Add(Me.rbPageAll)
        Me.gbPrintPages.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbPrintPages.Enabled = False
        Me.gbPrintPages.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbPrintPages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbPrintPages.HeaderText = "  صفحات  "
        Me.gbPrintPages.Location = New System.Drawing.Point(3, 96)
        Me.gbPrintPages.Name = "gbPrintPages"
        Me.gbPrintPages.Padding = New System.Windows.Forms.Padding(0, 25, 25, 0)
        Me.gbPrintPages.Size = New System.Drawing.Size(533, 68)
        Me.gbPrintPages.TabIndex = 1
        Me.gbPrintPages.TabStop = False
        Me.gbPrintPages.Text = "  صفحات  "
        '
        'txtPageTo
        '
        Me.txtPageTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtPageTo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageTo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtPageTo.Location = New System.Drawing.Point(164, 25)
        Me.txtPageTo.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtPageTo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtPageTo.Name = "txtPageTo"
        Me.txtPageTo.Size = New System.Drawing.Size(72, 29)
        Me.txtPageTo.TabIndex = 4
        Me.txtPageTo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(236, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(35, 43)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "الی:"
        '
        'txtPageFrom
        '
        Me.txtPageFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtPageFrom.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageFrom.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtPageFrom.Location = New System.Drawing.Point(271, 25)
        Me.txtPageFrom.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.txtPageFrom.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtPageFrom.Name = "txtPageFrom"
        Me.txtPageFrom.Size = New System.Drawing.Size(72, 29)
        Me.txtPageFrom.TabIndex = 2
        Me.txtPageFrom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'rbPageSelected
        '
        Me.rbPageSelected.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbPageSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbPageSelected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbPageSelected.Location = New System.Drawing.Point(343, 25)
        Me.rbPageSelected.Name = "rbPageSelected"
        Me.rbPageSelected.Size = New System.Drawing.Size(84, 43)
        Me.rbPageSelected.TabIndex = 1
        Me.rbPageSelected.Text = "از صفحه:"
        '
        'rbPageAll
        '
        Me.rbPageAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbPageAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbPageAll.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.rbPageAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbPageAll.Location = New System.Drawing.Point(427, 25)
        Me.rbPageAll.Name = "rbPageAll"
        Me.rbPageAll.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.rbPageAll.Size = New System.Drawing.Size(81, 43)
        Me.rbPageAll.TabIndex = 0
        Me.rbPageAll.Text = "همه"
        Me.rbPageAll.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'gbPrintType
        '
        Me.gbPrintType.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gbPrintType.Controls.Add(Me.cbPrinterList)
        Me.gbPrintType.Controls.Add(Me.rbPrintOn)
        Me.gbPrintType.Controls.Add(Me.rbPreview)
        Me.gbPrintType.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbPrintType.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbPrintType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbPrintType.HeaderText = " روش چاپ "
        Me.gbPrintType.Location = New System.Drawing.Point(3, 3)
        Me.gbPrintType.Margin = New System.Windows.Forms.Padding(0)
        Me.gbPrintType.Name = "gbPrintType"
        Me.gbPrintType.Padding = New System.Windows.Forms.Padding(0, 25, 25, 0)
        Me.gbPrintType.Size = New System.Drawing.Size(533, 93)
        Me.gbPrintType.TabIndex = 0
        Me.gbPrintType.TabStop = False
        Me.gbPrintType.Text = " روش چاپ "
        '
        'cbPrinterList
        '
        Me.cbPrinterList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbPrinterList.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPrinterList.Location = New System.Drawing.Point(3, 48)
        Me.cbPrinterList.MaxDropDownItems = 12
        Me.cbPrinterList.Name = "cbPrinterList"
        Me.cbPrinterList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbPrinterList.Size = New System.Drawing.Size(384, 29)
        Me.cbPrinterList.TabIndex = 2
        '
        'rbPrintOn
        '
        Me.rbPrintOn.AutoSize = False
        Me.rbPrintOn.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbPrintOn.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPrintOn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbPrintOn.Location = New System.Drawing.Point(0, 50)
        Me.rbPrintOn.Name = "rbPrintOn"
        Me.rbPrintOn.Size = New System.Drawing.Size(508, 25)
        Me.rbPrintOn.TabIndex = 1
        Me.rbPrintOn.Text = "چاپ در چاپگر:"
        '
        'rbPreview
        '
        Me.rbPreview.AutoSize = False
        Me.rbPreview.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbPreview.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbPreview.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbPreview.Location = New System.Drawing.Point(0, 25)
        Me.rbPreview.Name = "rbPreview"
        Me.rbPreview.Size = New System.Drawing.Size(508, 25)
        Me.rbPreview.TabIndex = 0
        Me.rbPreview.Text = "پیش‌نمایش"
        Me.rbPreview.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(539, 511)
        Me.Panel3.TabIndex = 2
        '
        'PrinterOptions
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(541, 513)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 650)
        Me.MinimizeBox = False
        Me.Name = "PrinterOptions"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(600, 650)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "تنظیمات چاپ"
        CType(Me.gbPaperType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPaperType.ResumeLayout(False)
        Me.gbPaperType.PerformLayout()
        CType(Me.rbA3Portrait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbA4Landscape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbA4Portrait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbA5Landscape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbA5Portrait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.lblNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbAppearance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAppearance.ResumeLayout(False)
        CType(Me.cbPrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbMultiLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbUseAlternate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbPrintRegion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPrintRegion.ResumeLayout(False)
        Me.gbPrintRegion.PerformLayout()
        CType(Me.rbPrintUnselected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbPrintSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbPrintAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbSortOn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSortOn.ResumeLayout(False)
        Me.gbSortOn.PerformLayout()
        CType(Me.rbSortAsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbSortAsDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbPrintPages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPrintPages.ResumeLayout(False)
        Me.gbPrintPages.PerformLayout()
        CType(Me.txtPageTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbPageSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbPageAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbPrintType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPrintType.ResumeLayout(False)
        CType(Me.rbPrintOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
