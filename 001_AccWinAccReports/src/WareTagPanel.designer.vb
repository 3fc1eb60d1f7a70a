<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WareTagPanel
    Inherits AccWin.AccTools.BaseForm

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
    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents miPrint As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cmMain = New System.Windows.Forms.ContextMenu()
        Me.miPrint = New System.Windows.Forms.MenuItem()
        Me.acAccount = New AccWin.AccTools.AccAccountFull()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlKeys.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlKeys.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(5, 77)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(30, 1, 30, 2)
        Me.pnlKeys.Size = New System.Drawing.Size(593, 38)
        Me.pnlKeys.TabIndex = 2
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrint.Location = New System.Drawing.Point(455, 1)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(104, 31)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "F11 - چ&اپ"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(30, 1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 31)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "ا&نصراف"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'cmMain
        '
        Me.cmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miPrint})
        '
        'miPrint
        '
        Me.miPrint.Index = 0
        Me.miPrint.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.miPrint.Text = "چ&اپ"
        '
        'acAccount
        '
        Me.acAccount.AccTotal = Nothing
        Me.acAccount.AccType = -1
        Me.acAccount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.acAccount.BackColor = System.Drawing.SystemColors.Control
        Me.acAccount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acAccount.CodeType = AccWin.AccTools.AccTypes.CodeTypes.AccountFull
        Me.acAccount.CommType = AccWin.AccTools.AccTypes.CommitteeType1.[Nothing]
        Me.acAccount.ControlIDs = Nothing
        Me.acAccount.Detail1IDs = Nothing
        Me.acAccount.Detail2IDs = Nothing
        Me.acAccount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acAccount.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.acAccount.Location = New System.Drawing.Point(4, 27)
        Me.acAccount.Name = "acAccount"
        Me.acAccount.ReadOnly = False
        Me.acAccount.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acAccount.RemaiderLabel = "مانده:"
        Me.acAccount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acAccount.SelectedRow = Nothing
        Me.acAccount.SelectionLevel = 0
        Me.acAccount.SelectLeaf = False
        Me.acAccount.ShowList = True
        Me.acAccount.ShowRemainder = False
        Me.acAccount.Size = New System.Drawing.Size(539, 27)
        Me.acAccount.TabIndex = 1
        Me.acAccount.TotalIDs = Nothing
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(539, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 27)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "انبار:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WareTagPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(603, 117)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.acAccount)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.pnlKeys)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WareTagPanel"
        Me.Padding = New System.Windows.Forms.Padding(5, 0, 5, 2)
        Me.Text = "چاپ تگ انبارگردانی"
        Me.pnlKeys.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents cmMain As System.Windows.Forms.ContextMenu
    Friend WithEvents acAccount As AccWin.AccTools.AccAccountFull
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
