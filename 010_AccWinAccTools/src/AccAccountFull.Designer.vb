<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccAccountFull
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miDefineAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.miShowList = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDeleteText = New System.Windows.Forms.ToolStripMenuItem()
        Me.miClearAccTotal = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMoreInfo = New Telerik.WinControls.UI.RadButton()
        Me.txtRemaider = New DorraTia.AccRialLabel()
        Me.lblRemaider = New System.Windows.Forms.Label()
        Me.btnShowList = New Telerik.WinControls.UI.RadButton()
        Me.cbSellectType = New System.Windows.Forms.ComboBox()
        Me.btnClear = New Telerik.WinControls.UI.RadButton()
        Me.txtTitle = New AccAccount()
        Me.lblCode = New AccCodeText()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.btnMoreInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShowList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDefineAccount, Me.miShowList, Me.miDeleteText, Me.miClearAccTotal})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(290, 92)
        '
        'miDefineAccount
        '
        Me.miDefineAccount.Name = "miDefineAccount"
        Me.miDefineAccount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.miDefineAccount.ShortcutKeyDisplayString = ""
        Me.miDefineAccount.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.miDefineAccount.Size = New System.Drawing.Size(289, 22)
        Me.miDefineAccount.Text = "تعريف حساب"
        '
        'miShowList
        '
        Me.miShowList.Name = "miShowList"
        Me.miShowList.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.miShowList.Size = New System.Drawing.Size(289, 22)
        Me.miShowList.Text = "نمايش ليست حساب"
        '
        'miDeleteText
        '
        Me.miDeleteText.Name = "miDeleteText"
        Me.miDeleteText.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.miDeleteText.Size = New System.Drawing.Size(289, 22)
        Me.miDeleteText.Text = "حذف كل متن (حساب جديد)"
        '
        'miClearAccTotal
        '
        Me.miClearAccTotal.Name = "miClearAccTotal"
        Me.miClearAccTotal.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.miClearAccTotal.Size = New System.Drawing.Size(289, 22)
        Me.miClearAccTotal.Text = "حذف محدودیت انتخاب قبلی"
        '
        'btnMoreInfo
        '
        Me.btnMoreInfo.DisplayStyle = Telerik.WinControls.DisplayStyle.Image
        Me.btnMoreInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnMoreInfo.Image = My.Resources.Resources.Webcontrol_Advancededitorpart
        Me.btnMoreInfo.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMoreInfo.Location = New System.Drawing.Point(220, 0)
        Me.btnMoreInfo.Name = "btnMoreInfo"
        Me.btnMoreInfo.Size = New System.Drawing.Size(24, 27)
        Me.btnMoreInfo.TabIndex = 3
        Me.btnMoreInfo.TabStop = False
        '
        'txtRemaider
        '
        Me.txtRemaider.BackColor = System.Drawing.SystemColors.Control
        Me.txtRemaider.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtRemaider.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemaider.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtRemaider.Location = New System.Drawing.Point(0, 0)
        Me.txtRemaider.Name = "txtRemaider"
        Me.txtRemaider.ReadOnly = True
        Me.txtRemaider.Size = New System.Drawing.Size(70, 27)
        Me.txtRemaider.TabIndex = 5
        Me.txtRemaider.TabStop = False
        Me.txtRemaider.Text = "12,345"
        Me.txtRemaider.Value = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.txtRemaider.Visible = False
        '
        'lblRemaider
        '
        Me.lblRemaider.AutoSize = True
        Me.lblRemaider.BackColor = System.Drawing.SystemColors.Control
        Me.lblRemaider.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRemaider.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRemaider.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemaider.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblRemaider.Location = New System.Drawing.Point(70, 0)
        Me.lblRemaider.Name = "lblRemaider"
        Me.lblRemaider.Padding = New System.Windows.Forms.Padding(0, 2, 0, 3)
        Me.lblRemaider.Size = New System.Drawing.Size(49, 24)
        Me.lblRemaider.TabIndex = 4
        Me.lblRemaider.Text = "مانده:"
        Me.lblRemaider.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRemaider.Visible = False
        '
        'btnShowList
        '
        Me.btnShowList.DisplayStyle = Telerik.WinControls.DisplayStyle.Image
        Me.btnShowList.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnShowList.Image = My.Resources.Resources.edit_list
        Me.btnShowList.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnShowList.Location = New System.Drawing.Point(244, 0)
        Me.btnShowList.Name = "btnShowList"
        Me.btnShowList.Size = New System.Drawing.Size(24, 27)
        Me.btnShowList.TabIndex = 2
        Me.btnShowList.TabStop = False
        '
        'cbSellectType
        '
        Me.cbSellectType.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbSellectType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSellectType.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSellectType.FormattingEnabled = True
        Me.cbSellectType.Items.AddRange(New Object() {"حساب کامل", "معین", "تفصلی 1", "تفصیلی 2"})
        Me.cbSellectType.Location = New System.Drawing.Point(119, 0)
        Me.cbSellectType.Name = "cbSellectType"
        Me.cbSellectType.Size = New System.Drawing.Size(101, 26)
        Me.cbSellectType.TabIndex = 6
        Me.cbSellectType.TabStop = False
        Me.cbSellectType.Visible = False
        '
        'btnClear
        '
        Me.btnClear.DisplayStyle = Telerik.WinControls.DisplayStyle.Text
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnClear.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Image = My.Resources.Resources.action_refresh
        Me.btnClear.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(268, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(24, 27)
        Me.btnClear.TabIndex = 7
        Me.btnClear.TabStop = False
        Me.btnClear.Text = "X"
        '
        'txtTitle
        '
        Me.txtTitle.AccTotal = Nothing
        Me.txtTitle.AccType = -1
        Me.txtTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtTitle.CodeType = AccTypes.CodeTypes.AccCode
        Me.txtTitle.CommType = AccTypes.CommitteeType1.ctNone
        Me.txtTitle.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtTitle.ControlIDs = Nothing
        Me.txtTitle.Detail1IDs = Nothing
        Me.txtTitle.Detail2IDs = Nothing
        Me.txtTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.frmAccSelect = Nothing
        Me.txtTitle.InputType = AccAccount.AccountInputTypes.UpDown
        Me.txtTitle.Location = New System.Drawing.Point(322, 0)
        Me.txtTitle.MaxLength = 1000
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.SelectedRow = Nothing
        Me.txtTitle.SelectionLevel = 0
        Me.txtTitle.ShowList = True
        Me.txtTitle.Size = New System.Drawing.Size(113, 26)
        Me.txtTitle.TabIndex = 0
        Me.txtTitle.TotalIDs = Nothing
        '
        'lblCode
        '
        Me.lblCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCode.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.Location = New System.Drawing.Point(292, 0)
        Me.lblCode.MaxLength = 700
        Me.lblCode.MinimumSize = New System.Drawing.Size(30, 30)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.ReadOnly = My.MySettings.Default.CanChangeAccCode
        Me.lblCode.Size = New System.Drawing.Size(30, 30)
        Me.lblCode.TabIndex = 1
        Me.lblCode.TabStop = False
        '
        'AccAccountFull
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnShowList)
        Me.Controls.Add(Me.btnMoreInfo)
        Me.Controls.Add(Me.cbSellectType)
        Me.Controls.Add(Me.lblRemaider)
        Me.Controls.Add(Me.txtRemaider)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "AccAccountFull"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(435, 27)
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.btnMoreInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShowList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents lblCode As AccCodeText
    Public WithEvents txtTitle As AccAccount
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnMoreInfo As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtRemaider As DorraTia.AccRialLabel
    Friend WithEvents lblRemaider As System.Windows.Forms.Label
    Friend WithEvents miShowList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDeleteText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnShowList As Telerik.WinControls.UI.RadButton
    Friend WithEvents miClearAccTotal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbSellectType As System.Windows.Forms.ComboBox
    Friend WithEvents btnClear As Telerik.WinControls.UI.RadButton
    Friend WithEvents miDefineAccount As System.Windows.Forms.ToolStripMenuItem
End Class
