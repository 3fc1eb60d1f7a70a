Partial Class frmSaveFile
    Inherits BaseFormRad

    'Form overrides dispose to clean up the component list.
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

    Private WithEvents tvFolders As New TreeView
    Private WithEvents lvFiles As New ListView
    Private lblName As New Label
    Private txtName As New TextBox
    Private lblType As New Label
    Private cmbType As New ComboBox
    Private WithEvents btnSave As New Button
    Private WithEvents btnCancel As New Button
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'tvFolders
        '
        Me.tvFolders.Location = New System.Drawing.Point(10, 10)
        Me.tvFolders.Size = New System.Drawing.Size(200, 300)
        Me.tvFolders.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tvFolders.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        '
        'lvFiles
        '
        Me.lvFiles.Location = New System.Drawing.Point(220, 10)
        Me.lvFiles.Size = New System.Drawing.Size(450, 300)
        Me.lvFiles.View = System.Windows.Forms.View.Details
        Me.lvFiles.FullRowSelect = True
        Me.lvFiles.GridLines = True
        Me.lvFiles.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lvFiles.Columns.Add("نام فایل", 250)
        Me.lvFiles.Columns.Add("تاریخ آخرین تغییر", 120)
        Me.lvFiles.Columns.Add("حجم", 80)
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(10, 320)
        Me.lblName.Text = "نام فایل:"
        Me.lblName.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(80, 317)
        Me.txtName.Size = New System.Drawing.Size(200, 23)
        Me.txtName.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(10, 350)
        Me.lblType.Text = "نوع فایل:"
        Me.lblType.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        '
        'cmbType
        '
        Me.cmbType.Location = New System.Drawing.Point(80, 347)
        Me.cmbType.Size = New System.Drawing.Size(200, 23)
        Me.cmbType.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmbType.Items.AddRange(New Object() {"متن (*.txt)|*.txt",
                                             "اکسل (*.xlsx)|*.xlsx", "تمام فایل‌ها (*.*)|*.*"})
        Me.cmbType.SelectedIndex = Me.FilterIndex
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(80, 380)
        Me.btnSave.Size = New System.Drawing.Size(100, 25)
        Me.btnSave.Text = "ذخیره"
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(190, 380)
        Me.btnCancel.Size = New System.Drawing.Size(100, 25)
        Me.btnCancel.Text = "انصراف"
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 9.0!)

        Me.ClientSize = New System.Drawing.Size(680, 420)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.tvFolders, Me.lvFiles, Me.lblName, Me.txtName,
                                                               Me.lblType, Me.cmbType, Me.btnSave, Me.btnCancel})

        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.BackColor = System.Drawing.Color.White
        Me.Text = If(String.IsNullOrEmpty(Me.TitleText), "ذخیره فایل", Me.TitleText)

        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
