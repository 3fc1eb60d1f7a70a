<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectDatasource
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectDatasource))
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnOk = New Telerik.WinControls.UI.RadButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtServerType = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.cbServer = New System.Windows.Forms.ComboBox()
        Me.btnTest = New Telerik.WinControls.UI.RadButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbSQLsa = New System.Windows.Forms.RadioButton()
        Me.rbWindowsUser = New System.Windows.Forms.RadioButton()
        Me.btnRefresh = New Telerik.WinControls.UI.RadButton()
        Me.rbSQLUser = New System.Windows.Forms.RadioButton()
        Me.txtSQLUser = New System.Windows.Forms.TextBox()
        Me.pnlKeys.SuspendLayout()
        CType(Me.btnOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlKeys.Controls.Add(Me.btnOk)
        Me.pnlKeys.Controls.Add(Me.Label1)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(0, 209)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(11, 13, 11, 13)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(26, 5, 26, 5)
        Me.pnlKeys.Size = New System.Drawing.Size(734, 50)
        Me.pnlKeys.TabIndex = 2
        '
        'btnOk
        '
        Me.btnOk.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.SystemColors.Control
        Me.btnOk.Image = My.Resources.Resources.Ok
        Me.btnOk.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOk.Location = New System.Drawing.Point(586, 5)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(11, 13, 11, 13)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(122, 40)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "&ت"
        Me.btnOk.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(363, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 25)
        Me.Label1.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Image = My.Resources.Resources.Cancel
        Me.btnCancel.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(26, 5)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(11, 13, 11, 13)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(122, 40)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&ا"
        Me.btnCancel.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(565, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 25)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "نوع بانک اطلاعاتی:"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(565, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 25)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "نام سرور:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(565, 171)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 25)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "رمز عبور:"
        '
        'txtServerType
        '
        Me.txtServerType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServerType.Enabled = False
        Me.txtServerType.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtServerType.Location = New System.Drawing.Point(10, 7)
        Me.txtServerType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtServerType.MaxLength = 100
        Me.txtServerType.Name = "txtServerType"
        Me.txtServerType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtServerType.Size = New System.Drawing.Size(552, 33)
        Me.txtServerType.TabIndex = 7
        Me.txtServerType.Text = "Microsoft SQL Server"
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(203, 167)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPassword.MaxLength = 50
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPassword.Size = New System.Drawing.Size(359, 33)
        Me.txtPassword.TabIndex = 9
        Me.txtPassword.Text = "1"
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'cbServer
        '
        Me.cbServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbServer.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbServer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbServer.FormattingEnabled = True
        Me.cbServer.Location = New System.Drawing.Point(49, 61)
        Me.cbServer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbServer.Name = "cbServer"
        Me.cbServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbServer.Size = New System.Drawing.Size(513, 33)
        Me.cbServer.TabIndex = 20
        '
        'btnTest
        '
        Me.btnTest.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnTest.Image = My.Resources.Resources.database_connect
        Me.btnTest.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTest.Location = New System.Drawing.Point(10, 163)
        Me.btnTest.Margin = New System.Windows.Forms.Padding(11, 13, 11, 13)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(161, 39)
        Me.btnTest.TabIndex = 21
        Me.btnTest.Text = "بررسی ارتبا&ط"
        Me.btnTest.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(565, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 25)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "کاربر:"
        '
        'rbSQLsa
        '
        Me.rbSQLsa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSQLsa.Checked = True
        Me.rbSQLsa.Location = New System.Drawing.Point(456, 117)
        Me.rbSQLsa.Name = "rbSQLsa"
        Me.rbSQLsa.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbSQLsa.Size = New System.Drawing.Size(98, 29)
        Me.rbSQLsa.TabIndex = 23
        Me.rbSQLsa.TabStop = True
        Me.rbSQLsa.Text = "sa سرور"
        Me.rbSQLsa.UseVisualStyleBackColor = True
        '
        'rbWindowsUser
        '
        Me.rbWindowsUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbWindowsUser.Location = New System.Drawing.Point(336, 117)
        Me.rbWindowsUser.Name = "rbWindowsUser"
        Me.rbWindowsUser.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbWindowsUser.Size = New System.Drawing.Size(98, 29)
        Me.rbWindowsUser.TabIndex = 24
        Me.rbWindowsUser.Text = "ویندوز"
        Me.rbWindowsUser.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.SystemColors.Control
        Me.btnRefresh.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnRefresh.Location = New System.Drawing.Point(10, 61)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(11, 13, 11, 13)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(32, 33)
        Me.btnRefresh.TabIndex = 25
        '
        'rbSQLUser
        '
        Me.rbSQLUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSQLUser.Location = New System.Drawing.Point(203, 117)
        Me.rbSQLUser.Name = "rbSQLUser"
        Me.rbSQLUser.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbSQLUser.Size = New System.Drawing.Size(111, 29)
        Me.rbSQLUser.TabIndex = 26
        Me.rbSQLUser.Text = "کاربر SQL:"
        Me.rbSQLUser.UseVisualStyleBackColor = True
        '
        'txtSQLUser
        '
        Me.txtSQLUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSQLUser.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQLUser.Location = New System.Drawing.Point(56, 117)
        Me.txtSQLUser.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSQLUser.MaxLength = 20
        Me.txtSQLUser.Name = "txtSQLUser"
        Me.txtSQLUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSQLUser.Size = New System.Drawing.Size(148, 33)
        Me.txtSQLUser.TabIndex = 27
        Me.txtSQLUser.Text = "sa"
        '
        'SelectDatasource
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(734, 259)
        Me.Controls.Add(Me.txtSQLUser)
        Me.Controls.Add(Me.rbSQLUser)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.rbWindowsUser)
        Me.Controls.Add(Me.rbSQLsa)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.cbServer)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtServerType)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pnlKeys)
        Me.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectDatasource"
        Me.RootElement.ApplyShapeToControl = True
        Me.Text = "انتخاب سرور بانک اطلاعاتی"
        Me.pnlKeys.ResumeLayout(False)
        Me.pnlKeys.PerformLayout()
        CType(Me.btnOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents btnOk As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtServerType As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents cbServer As System.Windows.Forms.ComboBox
    Friend WithEvents btnTest As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbSQLsa As System.Windows.Forms.RadioButton
    Friend WithEvents rbWindowsUser As System.Windows.Forms.RadioButton
    Friend WithEvents btnRefresh As Telerik.WinControls.UI.RadButton
    Friend WithEvents rbSQLUser As System.Windows.Forms.RadioButton
    Friend WithEvents txtSQLUser As System.Windows.Forms.TextBox
End Class
