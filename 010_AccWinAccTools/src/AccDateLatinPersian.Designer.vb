<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccDateLatinPersian
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DateValue1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Me.PerDate = New AccWin.AccTools.AccDateFull()
        Me.LatDate = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'PerDate
        '
        Me.PerDate.BackColor = System.Drawing.SystemColors.Control
        DateValue1.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        Me.PerDate.DateValue = DateValue1
        Me.PerDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.PerDate.GeorgianStr = "2007/01/25 10:19:21 ق.ظ"
        Me.PerDate.Location = New System.Drawing.Point(113, 0)
        Me.PerDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PerDate.Name = "PerDate"
        Me.PerDate.ReadOnly = False
        Me.PerDate.Size = New System.Drawing.Size(145, 30)
        Me.PerDate.TabIndex = 0
        '
        'LatDate
        '
        Me.LatDate.AllowDrop = True
        Me.LatDate.CustomFormat = "yy/mm/dd"
        Me.LatDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LatDate.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.LatDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.LatDate.Location = New System.Drawing.Point(0, 0)
        Me.LatDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LatDate.Name = "LatDate"
        Me.LatDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LatDate.RightToLeftLayout = True
        Me.LatDate.Size = New System.Drawing.Size(113, 27)
        Me.LatDate.TabIndex = 1
        '
        'AccDateLatinPersian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LatDate)
        Me.Controls.Add(Me.PerDate)
        Me.Font = New System.Drawing.Font("B Yekan", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "AccDateLatinPersian"
        Me.Size = New System.Drawing.Size(258, 30)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PerDate As AccDateFull
    Friend WithEvents LatDate As System.Windows.Forms.DateTimePicker
End Class
