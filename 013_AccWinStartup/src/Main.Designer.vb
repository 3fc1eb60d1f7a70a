<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
	Inherits AccWin.AccTools.BaseFormRad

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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
		Dim RadListDataItem1 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
		Dim RadListDataItem2 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
		Dim RadListDataItem3 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
		Me.pnlMain = New System.Windows.Forms.Panel()
		Me.pnlKeys = New System.Windows.Forms.Panel()
		Me.pnlKeys2 = New System.Windows.Forms.Panel()
		Me.btnNew = New Telerik.WinControls.UI.RadButton()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.btnSelectDBServer = New Telerik.WinControls.UI.RadButton()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.btnRefresh = New Telerik.WinControls.UI.RadButton()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.btnDelete = New Telerik.WinControls.UI.RadButton()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.btnSort = New Telerik.WinControls.UI.RadButton()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.btnCancel = New Telerik.WinControls.UI.RadButton()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.cbYears = New System.Windows.Forms.ComboBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.ttipMain = New System.Windows.Forms.ToolTip(Me.components)
		Me.lstYears = New Telerik.WinControls.UI.RadListControl()
		Me.cbUse64bit = New System.Windows.Forms.CheckBox()
		Me.VisualStudio2012DarkTheme1 = New Telerik.WinControls.Themes.VisualStudio2012DarkTheme()
		Me.lblErrors = New System.Windows.Forms.Label()
		Me.lblSep = New System.Windows.Forms.Label()
		Me.pnlKeys.SuspendLayout()
		Me.pnlKeys2.SuspendLayout()
		CType(Me.btnNew, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.btnSelectDBServer, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.btnSort, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		CType(Me.lstYears, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'pnlMain
		'
		Me.pnlMain.AutoScroll = True
		Me.pnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnlMain.Location = New System.Drawing.Point(5, 37)
		Me.pnlMain.Margin = New System.Windows.Forms.Padding(6, 57, 6, 6)
		Me.pnlMain.Name = "pnlMain"
		Me.pnlMain.Padding = New System.Windows.Forms.Padding(8, 4, 8, 4)
		Me.pnlMain.Size = New System.Drawing.Size(733, 408)
		Me.pnlMain.TabIndex = 0
		'
		'pnlKeys
		'
		Me.pnlKeys.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(235, Byte), Integer))
		Me.pnlKeys.Controls.Add(Me.pnlKeys2)
		Me.pnlKeys.Controls.Add(Me.Panel1)
		Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnlKeys.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.pnlKeys.Location = New System.Drawing.Point(5, 535)
		Me.pnlKeys.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
		Me.pnlKeys.Name = "pnlKeys"
		Me.pnlKeys.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
		Me.pnlKeys.Size = New System.Drawing.Size(833, 55)
		Me.pnlKeys.TabIndex = 1
		'
		'pnlKeys2
		'
		Me.pnlKeys2.Controls.Add(Me.btnNew)
		Me.pnlKeys2.Controls.Add(Me.Label1)
		Me.pnlKeys2.Controls.Add(Me.Label7)
		Me.pnlKeys2.Controls.Add(Me.btnSelectDBServer)
		Me.pnlKeys2.Controls.Add(Me.Label6)
		Me.pnlKeys2.Controls.Add(Me.btnRefresh)
		Me.pnlKeys2.Controls.Add(Me.Label5)
		Me.pnlKeys2.Controls.Add(Me.btnDelete)
		Me.pnlKeys2.Controls.Add(Me.Label8)
		Me.pnlKeys2.Controls.Add(Me.btnSort)
		Me.pnlKeys2.Controls.Add(Me.Label4)
		Me.pnlKeys2.Controls.Add(Me.btnCancel)
		Me.pnlKeys2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnlKeys2.Location = New System.Drawing.Point(4, 3)
		Me.pnlKeys2.Name = "pnlKeys2"
		Me.pnlKeys2.Padding = New System.Windows.Forms.Padding(5)
		Me.pnlKeys2.Size = New System.Drawing.Size(815, 49)
		Me.pnlKeys2.TabIndex = 14
		'
		'btnNew
		'
		Me.btnNew.Dock = System.Windows.Forms.DockStyle.Left
		Me.btnNew.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnNew.Image = My.Resources.Resources.server_add
		Me.btnNew.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
		Me.btnNew.Location = New System.Drawing.Point(641, 5)
		Me.btnNew.Margin = New System.Windows.Forms.Padding(6)
		Me.btnNew.Name = "btnNew"
		Me.btnNew.Padding = New System.Windows.Forms.Padding(1)
		Me.btnNew.Size = New System.Drawing.Size(140, 39)
		Me.btnNew.TabIndex = 3
		Me.btnNew.Text = "ايجاد واحد ج&ديد"
		Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(165, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(0, 25)
		Me.Label1.TabIndex = 1
		'
		'Label7
		'
		Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label7.Location = New System.Drawing.Point(635, 5)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(6, 39)
		Me.Label7.TabIndex = 12
		Me.Label7.UseMnemonic = False
		'
		'btnSelectDBServer
		'
		Me.btnSelectDBServer.Dock = System.Windows.Forms.DockStyle.Left
		Me.btnSelectDBServer.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnSelectDBServer.Image = My.Resources.Resources.mail_server_setting
		Me.btnSelectDBServer.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
		Me.btnSelectDBServer.Location = New System.Drawing.Point(510, 5)
		Me.btnSelectDBServer.Margin = New System.Windows.Forms.Padding(6)
		Me.btnSelectDBServer.Name = "btnSelectDBServer"
		Me.btnSelectDBServer.Padding = New System.Windows.Forms.Padding(1)
		Me.btnSelectDBServer.Size = New System.Drawing.Size(125, 39)
		Me.btnSelectDBServer.TabIndex = 7
		Me.btnSelectDBServer.Text = "&انتخاب سرور"
		Me.btnSelectDBServer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		'
		'Label6
		'
		Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label6.Location = New System.Drawing.Point(504, 5)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(6, 39)
		Me.Label6.TabIndex = 11
		Me.Label6.UseMnemonic = False
		'
		'btnRefresh
		'
		Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Left
		Me.btnRefresh.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
		Me.btnRefresh.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
		Me.btnRefresh.Location = New System.Drawing.Point(379, 5)
		Me.btnRefresh.Margin = New System.Windows.Forms.Padding(6)
		Me.btnRefresh.Name = "btnRefresh"
		Me.btnRefresh.Padding = New System.Windows.Forms.Padding(1)
		Me.btnRefresh.Size = New System.Drawing.Size(125, 39)
		Me.btnRefresh.TabIndex = 6
		Me.btnRefresh.Text = "باز&سازی"
		Me.btnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		'
		'Label5
		'
		Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label5.Location = New System.Drawing.Point(373, 5)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(6, 39)
		Me.Label5.TabIndex = 10
		Me.Label5.UseMnemonic = False
		'
		'btnDelete
		'
		Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Left
		Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnDelete.Image = My.Resources.Resources.server_delete
		Me.btnDelete.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
		Me.btnDelete.Location = New System.Drawing.Point(248, 5)
		Me.btnDelete.Margin = New System.Windows.Forms.Padding(6)
		Me.btnDelete.Name = "btnDelete"
		Me.btnDelete.Padding = New System.Windows.Forms.Padding(1)
		Me.btnDelete.Size = New System.Drawing.Size(125, 39)
		Me.btnDelete.TabIndex = 4
		Me.btnDelete.Text = "ح&ذف واحد"
		Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.btnDelete.Visible = False
		'
		'Label8
		'
		Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label8.Location = New System.Drawing.Point(242, 5)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(6, 39)
		Me.Label8.TabIndex = 13
		Me.Label8.UseMnemonic = False
		'
		'btnSort
		'
		Me.btnSort.Dock = System.Windows.Forms.DockStyle.Left
		Me.btnSort.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnSort.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
		Me.btnSort.Location = New System.Drawing.Point(101, 5)
		Me.btnSort.Margin = New System.Windows.Forms.Padding(6)
		Me.btnSort.Name = "btnSort"
		Me.btnSort.Padding = New System.Windows.Forms.Padding(1)
		Me.btnSort.Size = New System.Drawing.Size(141, 39)
		Me.btnSort.TabIndex = 14
		Me.btnSort.Text = "به &ترتیب نام انگلیسی"
		Me.btnSort.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		'
		'Label4
		'
		Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label4.Location = New System.Drawing.Point(95, 5)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(6, 39)
		Me.Label4.TabIndex = 9
		Me.Label4.UseMnemonic = False
		'
		'btnCancel
		'
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
		Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnCancel.Image = My.Resources.Resources.IC_Cancel
		Me.btnCancel.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
		Me.btnCancel.Location = New System.Drawing.Point(5, 5)
		Me.btnCancel.Margin = New System.Windows.Forms.Padding(6)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Padding = New System.Windows.Forms.Padding(1)
		Me.btnCancel.Size = New System.Drawing.Size(90, 39)
		Me.btnCancel.TabIndex = 0
		Me.btnCancel.Text = "&خـــروج"
		Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.cbYears)
		Me.Panel1.Controls.Add(Me.Label3)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
		Me.Panel1.Location = New System.Drawing.Point(819, 3)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(10, 49)
		Me.Panel1.TabIndex = 8
		Me.Panel1.Visible = False
		'
		'cbYears
		'
		Me.cbYears.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(235, Byte), Integer))
		Me.cbYears.Dock = System.Windows.Forms.DockStyle.Top
		Me.cbYears.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbYears.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cbYears.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.cbYears.Location = New System.Drawing.Point(0, 23)
		Me.cbYears.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbYears.Name = "cbYears"
		Me.cbYears.Size = New System.Drawing.Size(10, 29)
		Me.cbYears.Sorted = True
		Me.cbYears.TabIndex = 2
		Me.cbYears.Visible = False
		'
		'Label3
		'
		Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.Label3.Location = New System.Drawing.Point(0, 0)
		Me.Label3.Name = "Label3"
		Me.Label3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
		Me.Label3.Size = New System.Drawing.Size(10, 23)
		Me.Label3.TabIndex = 5
		Me.Label3.Text = "سال مالی:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label3.Visible = False
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(235, Byte), Integer))
		Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label2.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Navy
		Me.Label2.Location = New System.Drawing.Point(5, 0)
		Me.Label2.Name = "Label2"
		Me.Label2.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
		Me.Label2.Size = New System.Drawing.Size(833, 37)
		Me.Label2.TabIndex = 0
		Me.Label2.Text = "انتخاب شركت/واحد حسابداری"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ttipMain
		'
		Me.ttipMain.AutomaticDelay = 5000
		Me.ttipMain.AutoPopDelay = 20000
		Me.ttipMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ttipMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.ttipMain.InitialDelay = 1000
		Me.ttipMain.IsBalloon = True
		Me.ttipMain.ReshowDelay = 1000
		Me.ttipMain.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
		Me.ttipMain.ToolTipTitle = "راهنما:"
		'
		'lstYears
		'
		Me.lstYears.AutoScroll = True
		Me.lstYears.AutoSizeItems = True
		Me.lstYears.BackgroundImage = My.Resources.Resources.database_server1
		Me.lstYears.Dock = System.Windows.Forms.DockStyle.Right
		Me.lstYears.EnableAlternatingItemColor = True
		Me.lstYears.EnableKineticScrolling = True
		Me.lstYears.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.lstYears.FormattingEnabled = False
		Me.lstYears.ItemHeight = 25
		RadListDataItem1.Text = "1399"
		RadListDataItem2.Text = "1400"
		RadListDataItem3.Text = "1401"
		Me.lstYears.Items.Add(RadListDataItem1)
		Me.lstYears.Items.Add(RadListDataItem2)
		Me.lstYears.Items.Add(RadListDataItem3)
		Me.lstYears.Location = New System.Drawing.Point(738, 37)
		Me.lstYears.Name = "lstYears"
		Me.lstYears.ShowItemToolTips = False
		Me.lstYears.Size = New System.Drawing.Size(100, 408)
		Me.lstYears.SortStyle = Telerik.WinControls.Enumerations.SortStyle.None
		Me.lstYears.TabIndex = 0
		Me.lstYears.ThemeName = "Fluent"
		'
		'cbUse64bit
		'
		Me.cbUse64bit.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(235, Byte), Integer))
		Me.cbUse64bit.Checked = My.MySettings.Default.Use64bit
		Me.cbUse64bit.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbUse64bit.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Use64bit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
		Me.cbUse64bit.Location = New System.Drawing.Point(12, 11)
		Me.cbUse64bit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cbUse64bit.Name = "cbUse64bit"
		Me.cbUse64bit.Size = New System.Drawing.Size(97, 29)
		Me.cbUse64bit.TabIndex = 2
		Me.cbUse64bit.Text = "64 بیت"
		Me.cbUse64bit.UseVisualStyleBackColor = False
		Me.cbUse64bit.Visible = False
		'
		'lblErrors
		'
		Me.lblErrors.BackColor = System.Drawing.SystemColors.Info
		Me.lblErrors.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lblErrors.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.lblErrors.ForeColor = System.Drawing.SystemColors.InfoText
		Me.lblErrors.Location = New System.Drawing.Point(5, 450)
		Me.lblErrors.Name = "lblErrors"
		Me.lblErrors.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
		Me.lblErrors.Size = New System.Drawing.Size(833, 85)
		Me.lblErrors.TabIndex = 6
		Me.lblErrors.Text = resources.GetString("lblErrors.Text")
		Me.lblErrors.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblErrors.Visible = False
		'
		'lblSep
		'
		Me.lblSep.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lblSep.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.lblSep.Location = New System.Drawing.Point(5, 445)
		Me.lblSep.Name = "lblSep"
		Me.lblSep.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
		Me.lblSep.Size = New System.Drawing.Size(833, 5)
		Me.lblSep.TabIndex = 7
		Me.lblSep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblSep.Visible = False
		'
		'Main
		'
		Me.AcceptButton = Nothing
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(235, Byte), Integer))
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(843, 590)
		Me.ControlBox = False
		Me.Controls.Add(Me.pnlMain)
		Me.Controls.Add(Me.lstYears)
		Me.Controls.Add(Me.cbUse64bit)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.lblSep)
		Me.Controls.Add(Me.lblErrors)
		Me.Controls.Add(Me.pnlKeys)
		Me.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Margin = New System.Windows.Forms.Padding(6)
		Me.Name = "Main"
		Me.Opacity = 0.98R
		Me.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
		Me.RootElement.ApplyShapeToControl = True
		Me.Text = ""
		Me.pnlKeys.ResumeLayout(False)
		Me.pnlKeys2.ResumeLayout(False)
		Me.pnlKeys2.PerformLayout()
		CType(Me.btnNew, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.btnSelectDBServer, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.btnSort, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		CType(Me.lstYears, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents pnlMain As System.Windows.Forms.Panel
	Friend WithEvents pnlKeys As System.Windows.Forms.Panel
	Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents btnNew As Telerik.WinControls.UI.RadButton
	Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
	Friend WithEvents cbYears As System.Windows.Forms.ComboBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents btnRefresh As Telerik.WinControls.UI.RadButton
	Friend WithEvents btnSelectDBServer As Telerik.WinControls.UI.RadButton
	Friend WithEvents ttipMain As System.Windows.Forms.ToolTip
	Friend WithEvents cbUse64bit As System.Windows.Forms.CheckBox
    Friend WithEvents lstYears As Telerik.WinControls.UI.RadListControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlKeys2 As System.Windows.Forms.Panel
    Friend WithEvents btnSort As Telerik.WinControls.UI.RadButton
    Friend WithEvents BasePalette As ComponentFactory.Krypton.Toolkit.KryptonPalette
    Friend WithEvents VisualStudio2012DarkTheme1 As Telerik.WinControls.Themes.VisualStudio2012DarkTheme
	Friend WithEvents lblErrors As Label
	Friend WithEvents lblSep As Label
End Class
