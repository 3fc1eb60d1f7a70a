Partial Class AccGetCodeDescription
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

    Public WithEvents lblCode As AccCodeText

    Public WithEvents txtTitle As AccGetDescription
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnMoreInfo As System.Windows.Forms.Button
    Friend WithEvents miDefineAccount As System.Windows.Forms.ToolStripMenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miDefineAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMoreInfo = New System.Windows.Forms.Button()
        Me.txtTitle = New AccWin.AccTools.AccGetDescription()
        Me.lblCode = New AccWin.AccTools.AccCodeText()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDefineAccount})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(155, 26)
        '
        'miDefineAccount
        '
        Me.miDefineAccount.Name = "miDefineAccount"
        Me.miDefineAccount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.miDefineAccount.ShortcutKeyDisplayString = ""
        Me.miDefineAccount.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.miDefineAccount.Size = New System.Drawing.Size(154, 22)
        Me.miDefineAccount.Text = "تعريف حساب"
        '
        'btnMoreInfo
        '
        Me.btnMoreInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnMoreInfo.Image = My.Resources.Resources.Webcontrol_Advancededitorpart
        Me.btnMoreInfo.Location = New System.Drawing.Point(0, 0)
        Me.btnMoreInfo.Name = "btnMoreInfo"
        Me.btnMoreInfo.Size = New System.Drawing.Size(24, 30)
        Me.btnMoreInfo.TabIndex = 2
        Me.btnMoreInfo.TabStop = False
        Me.btnMoreInfo.Text = "..."
        Me.btnMoreInfo.UseVisualStyleBackColor = True
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtTitle.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtTitle.InputType = AccWin.AccTools.AccGetDescription.AccountInputTypes.UpDown
        Me.txtTitle.Location = New System.Drawing.Point(54, 0)
        Me.txtTitle.MaxLength = 1000
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.SelectedRow = Nothing
        Me.txtTitle.Size = New System.Drawing.Size(315, 30)
        Me.txtTitle.TabIndex = 0
        '
        'lblCode
        '
        Me.lblCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCode.Font = New System.Drawing.Font("B Koodak", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCode.Location = New System.Drawing.Point(24, 0)
        Me.lblCode.MaxLength = 100
        Me.lblCode.MinimumSize = New System.Drawing.Size(30, 30)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.ReadOnly = My.MySettings.Default.CanChangeAccCode
        Me.lblCode.Size = New System.Drawing.Size(30, 30)
        Me.lblCode.TabIndex = 1
        Me.lblCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AccGetCodeDescription
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.btnMoreInfo)
        Me.Name = "AccGetCodeDescription"
        Me.Size = New System.Drawing.Size(369, 30)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
