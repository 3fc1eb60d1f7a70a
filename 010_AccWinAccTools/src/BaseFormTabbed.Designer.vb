<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseFormTabbed
    Inherits Telerik.WinControls.UI.RadTabbedForm

    'Form overrides dispose to clean up the component list.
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
        Me.RadThemeManager1 = New Telerik.WinControls.RadThemeManager()
        Me.Office2010BlueTheme1 = New Telerik.WinControls.Themes.Office2010BlueTheme()
        Me.RadTabbedFormControl1 = New Telerik.WinControls.UI.RadTabbedFormControl()
        Me.RadTabbedFormControlTab1 = New Telerik.WinControls.UI.RadTabbedFormControlTab()
        CType(Me.RadTabbedFormControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadTabbedFormControl1.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadTabbedFormControl1
        '
        Me.RadTabbedFormControl1.Controls.Add(Me.RadTabbedFormControlTab1)
        Me.RadTabbedFormControl1.Location = New System.Drawing.Point(0, 0)
        Me.RadTabbedFormControl1.Name = "RadTabbedFormControl1"
        Me.RadTabbedFormControl1.SelectedTab = Me.RadTabbedFormControlTab1
        Me.RadTabbedFormControl1.Size = New System.Drawing.Size(713, 437)
        Me.RadTabbedFormControl1.TabIndex = 0
        Me.RadTabbedFormControl1.Text = "فرم پایه"
        '
        'RadTabbedFormControlTab1
        '
        Me.RadTabbedFormControlTab1.Location = New System.Drawing.Point(1, 31)
        Me.RadTabbedFormControlTab1.Name = "RadTabbedFormControlTab1"
        Me.RadTabbedFormControlTab1.Size = New System.Drawing.Size(711, 405)
        Me.RadTabbedFormControlTab1.Text = "Tab 1"
        '
        'BaseFormTabbed
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 437)
        Me.Controls.Add(Me.RadTabbedFormControl1)
        Me.DoubleBuffered = False
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "BaseFormTabbed"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "فرم پایه"
        Me.ThemeName = "Office2010Blue"
        CType(Me.RadTabbedFormControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadTabbedFormControl1.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadThemeManager1 As Telerik.WinControls.RadThemeManager
    Friend WithEvents Office2010BlueTheme1 As Telerik.WinControls.Themes.Office2010BlueTheme
    Friend WithEvents RadTabbedFormControl1 As Telerik.WinControls.UI.RadTabbedFormControl
    Friend WithEvents RadTabbedFormControlTab1 As Telerik.WinControls.UI.RadTabbedFormControlTab
End Class
