<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectCoAndYear
    Inherits BaseFormRad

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
        Me.pnlMain = New Telerik.WinControls.UI.RadPanel()
        Me.pnlKeys = New Telerik.WinControls.UI.RadPanel()
        Me.btnSelectDBServer = New Telerik.WinControls.UI.RadButton()
        Me.btnRefresh = New Telerik.WinControls.UI.RadButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.lblTitle = New System.Windows.Forms.Label()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlKeys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKeys.SuspendLayout()
        CType(Me.btnSelectDBServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.AutoScroll = True
        Me.pnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(5, 51)
        Me.pnlMain.Margin = New System.Windows.Forms.Padding(6, 70, 6, 7)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.pnlMain.Size = New System.Drawing.Size(730, 481)
        Me.pnlMain.TabIndex = 0
        '
        'pnlKeys
        '
        Me.pnlKeys.AutoSize = True
        Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pnlKeys.Controls.Add(Me.btnSelectDBServer)
        Me.pnlKeys.Controls.Add(Me.btnRefresh)
        Me.pnlKeys.Controls.Add(Me.Label1)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Font = New System.Drawing.Font("B Nazanin", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlKeys.Location = New System.Drawing.Point(5, 532)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(50, 5, 50, 5)
        Me.pnlKeys.Size = New System.Drawing.Size(730, 50)
        Me.pnlKeys.TabIndex = 1
        '
        'btnSelectDBServer
        '
        Me.btnSelectDBServer.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelectDBServer.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSelectDBServer.Image = My.Resources.Resources.database_connect
        Me.btnSelectDBServer.Location = New System.Drawing.Point(460, 5)
        Me.btnSelectDBServer.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.btnSelectDBServer.Name = "btnSelectDBServer"
        Me.btnSelectDBServer.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btnSelectDBServer.Size = New System.Drawing.Size(110, 40)
        Me.btnSelectDBServer.TabIndex = 7
        Me.btnSelectDBServer.Text = "انتخاب سرور"
        Me.btnSelectDBServer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnRefresh.Image = My.Resources.Resources.action_refresh
        Me.btnRefresh.Location = New System.Drawing.Point(570, 5)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btnRefresh.Size = New System.Drawing.Size(110, 40)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "بازسازي"
        Me.btnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(234, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 31)
        Me.Label1.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.Image = My.Resources.Resources.IC_Cancel
        Me.btnCancel.Location = New System.Drawing.Point(50, 5)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btnCancel.Size = New System.Drawing.Size(110, 40)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "ا&نصـراف"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.ForeColor = System.Drawing.Color.Navy
        Me.lblTitle.Location = New System.Drawing.Point(5, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(730, 46)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "انتخاب شركت/واحد حسابداري"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectCoAndYear
        '
        Me.AcceptButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(740, 587)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pnlKeys)
        Me.Font = New System.Drawing.Font("B Nazanin", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.Name = "SelectCoAndYear"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.RightToLeftLayout = True
        Me.RootElement.ApplyShapeToControl = True
        Me.Text = ""
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlKeys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKeys.ResumeLayout(False)
        Me.pnlKeys.PerformLayout()
        CType(Me.btnSelectDBServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlMain As Telerik.WinControls.UI.RadPanel
    Friend WithEvents pnlKeys As Telerik.WinControls.UI.RadPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSelectDBServer As Telerik.WinControls.UI.RadButton
End Class
