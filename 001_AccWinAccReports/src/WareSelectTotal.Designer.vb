Imports AccWin.AccTools

Partial Class WareSelectTotal
    Inherits BaseForm

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlKeys As Panel
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnOk As Button
    Friend WithEvents acAccount As AccTools.AccAccountFull
    Friend WithEvents Label8 As Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WareSelectTotal))
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.acAccount = New AccWin.AccTools.AccAccountFull()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlKeys.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlKeys.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKeys.Controls.Add(Me.btnOk)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(5, 74)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(30, 1, 30, 2)
        Me.pnlKeys.Size = New System.Drawing.Size(593, 38)
        Me.pnlKeys.TabIndex = 2
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.Control
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOk.Location = New System.Drawing.Point(478, 1)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(81, 31)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "&تایید"
        Me.btnOk.UseVisualStyleBackColor = False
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
        'acAccount
        '
        Me.acAccount.AccTotal = Nothing
        Me.acAccount.AccType = -1
        Me.acAccount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.acAccount.BackColor = System.Drawing.SystemColors.Control
        Me.acAccount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acAccount.CodeType = AccWin.AccTools.AccTypes.CodeTypes.Avali
        Me.acAccount.CommType = AccWin.AccTools.AccTypes.CommitteeType1.Normal
        Me.acAccount.ControlIDs = Nothing
        Me.acAccount.Detail1IDs = Nothing
        Me.acAccount.Detail2IDs = Nothing
        Me.acAccount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acAccount.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.acAccount.Location = New System.Drawing.Point(4, 19)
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
        Me.acAccount.Size = New System.Drawing.Size(508, 27)
        Me.acAccount.TabIndex = 1
        Me.acAccount.TotalIDs = Nothing
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(510, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 27)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "حساب کل انبار:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WareSelectTotal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(603, 114)
        Me.Controls.Add(Me.acAccount)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.pnlKeys)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WareSelectTotal"
        Me.Padding = New System.Windows.Forms.Padding(5, 0, 5, 2)
        Me.Text = "انتخاب حساب كل انبار"
        Me.pnlKeys.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
