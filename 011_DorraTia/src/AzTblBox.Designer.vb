<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AzTblBox
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AzTblBox))
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.lblMsg = New System.Windows.Forms.RichTextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.lblTemp = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grdMain = New Telerik.WinControls.UI.RadGridView()
        Me.btnExcel = New Telerik.WinControls.UI.RadButton()
        Me.btnExitApplication = New System.Windows.Forms.Button()
        Me.btnCopyClipboard = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.lblIcon = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMain.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMsg
        '
        Me.lblMsg.AutoWordSelection = True
        Me.lblMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMsg.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(3, 33)
        Me.lblMsg.Margin = New System.Windows.Forms.Padding(0, 0, 50, 0)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMsg.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.lblMsg.ShowSelectionMargin = True
        Me.lblMsg.Size = New System.Drawing.Size(538, 67)
        Me.lblMsg.TabIndex = 2
        Me.lblMsg.Text = ""
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("B Nazanin", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Indigo
        Me.lblTitle.Location = New System.Drawing.Point(3, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(602, 33)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "توجه كنيد"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "MSGerror.ico")
        Me.ImageList1.Images.SetKeyName(1, "MSGINFO.ICO")
        Me.ImageList1.Images.SetKeyName(2, "MSGquestion.ico")
        Me.ImageList1.Images.SetKeyName(3, "MSGwarning.ico")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btn2)
        Me.Panel1.Controls.Add(Me.btn3)
        Me.Panel1.Controls.Add(Me.btn1)
        Me.Panel1.Controls.Add(Me.lblTemp)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 390)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(602, 47)
        Me.Panel1.TabIndex = 0
        '
        'btn2
        '
        Me.btn2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn2.FlatAppearance.BorderSize = 2
        Me.btn2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.btn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2.Location = New System.Drawing.Point(115, 7)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(371, 40)
        Me.btn2.TabIndex = 1
        Me.btn2.Text = "&خير"
        Me.btn2.UseVisualStyleBackColor = False
        '
        'btn3
        '
        Me.btn3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn3.FlatAppearance.BorderSize = 2
        Me.btn3.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.btn3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3.Location = New System.Drawing.Point(28, 7)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(80, 40)
        Me.btn3.TabIndex = 2
        Me.btn3.Text = "ا&نصراف"
        Me.btn3.UseVisualStyleBackColor = False
        '
        'btn1
        '
        Me.btn1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn1.FlatAppearance.BorderSize = 2
        Me.btn1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.btn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1.Location = New System.Drawing.Point(494, 7)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(80, 40)
        Me.btn1.TabIndex = 0
        Me.btn1.Text = "بل&ه"
        Me.btn1.UseVisualStyleBackColor = False
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTemp.Location = New System.Drawing.Point(65, 6)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(451, 90)
        Me.lblTemp.TabIndex = 3
        Me.lblTemp.Text = "lblTemp sdsd sd sd  sd sd gs gdf gddfg gdfg dfg" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "lkjlk" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "kljl"
        Me.lblTemp.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "گزارش خطا"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Location = New System.Drawing.Point(3, 389)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(602, 1)
        Me.Label1.TabIndex = 8
        '
        'grdMain
        '
        Me.grdMain.AutoScroll = True
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMain.Location = New System.Drawing.Point(3, 100)
        '
        'grdMain
        '
        Me.grdMain.MasterTemplate.AllowAddNewRow = False
        Me.grdMain.MasterTemplate.AllowDeleteRow = False
        Me.grdMain.MasterTemplate.AllowEditRow = False
        Me.grdMain.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        Me.grdMain.MasterTemplate.EnableAlternatingRowColor = True
        Me.grdMain.MasterTemplate.EnableGrouping = False
        Me.grdMain.MasterTemplate.ShowColumnHeaders = False
        Me.grdMain.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.grdMain.Name = "grdMain"
        Me.grdMain.Size = New System.Drawing.Size(538, 289)
        Me.grdMain.TabIndex = 9
        '
        'btnExcel
        '
        Me.btnExcel.AutoSize = True
        Me.btnExcel.Image = My.Resources.export_excel
        Me.btnExcel.Location = New System.Drawing.Point(541, 100)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(34, 34)
        Me.btnExcel.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnExcel, "ذخیره جدول در اکسل")
        Me.btnExcel.Visible = False
        '
        'btnExitApplication
        '
        Me.btnExitApplication.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnExitApplication.FlatAppearance.BorderSize = 0
        Me.btnExitApplication.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnExitApplication.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnExitApplication.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.btnExitApplication.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExitApplication.Image = My.Resources.IC_Cancel
        Me.btnExitApplication.Location = New System.Drawing.Point(56, 3)
        Me.btnExitApplication.Name = "btnExitApplication"
        Me.btnExitApplication.Size = New System.Drawing.Size(27, 27)
        Me.btnExitApplication.TabIndex = 7
        Me.btnExitApplication.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnExitApplication, "خروج بدون شرط از برنامه" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(فقط در مواردي كه خطا‌هاي متوالي بي پايان نمايش داده مي‌شود، " & _
                "استفاده شود)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "برای استفاده کلید Shift را نگه دارید و سپس کلیک کنید.")
        Me.btnExitApplication.UseVisualStyleBackColor = True
        '
        'btnCopyClipboard
        '
        Me.btnCopyClipboard.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCopyClipboard.FlatAppearance.BorderSize = 0
        Me.btnCopyClipboard.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCopyClipboard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCopyClipboard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.btnCopyClipboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopyClipboard.Image = My.Resources.ClipboardCopy
        Me.btnCopyClipboard.Location = New System.Drawing.Point(31, 3)
        Me.btnCopyClipboard.Name = "btnCopyClipboard"
        Me.btnCopyClipboard.Size = New System.Drawing.Size(27, 27)
        Me.btnCopyClipboard.TabIndex = 6
        Me.btnCopyClipboard.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnCopyClipboard, "كپي از محتويات اين صفحه" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(براي انتقال به NotePad يا برنامه‌هاي ديگر)")
        Me.btnCopyClipboard.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Image = My.Resources.DeleteHS
        Me.btnClose.Location = New System.Drawing.Point(584, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(26, 26)
        Me.btnClose.TabIndex = 4
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnClose, "بست اين صفحه" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(معادل «انصراف»، «خير»، «پايان»، «تاييد»، " & _
                "... بسته به مورد)")
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = True
        Me.btnPrint.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnPrint.FlatAppearance.BorderSize = 0
        Me.btnPrint.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Image = My.Resources.PrintHS
        Me.btnPrint.Location = New System.Drawing.Point(6, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(27, 27)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnPrint, "چاپ محتويات اين صفحه" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(براي ارسال يا فكس به پشتيباني سيستم)")
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'lblIcon
        '
        Me.lblIcon.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblIcon.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblIcon.ImageKey = "MSGquestion.ico"
        Me.lblIcon.ImageList = Me.ImageList1
        Me.lblIcon.Location = New System.Drawing.Point(541, 33)
        Me.lblIcon.Name = "lblIcon"
        Me.lblIcon.Size = New System.Drawing.Size(64, 356)
        Me.lblIcon.TabIndex = 1
        '
        'AzTblBox
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(610, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.grdMain)
        Me.Controls.Add(Me.btnExitApplication)
        Me.Controls.Add(Me.btnCopyClipboard)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.lblIcon)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(315, 150)
        Me.Name = "AzTblBox"
        Me.Padding = New System.Windows.Forms.Padding(3, 0, 5, 3)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.grdMain.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExcel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMsg As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblIcon As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents lblTemp As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnCopyClipboard As System.Windows.Forms.Button
    Friend WithEvents btnExitApplication As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grdMain As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnExcel As Telerik.WinControls.UI.RadButton
End Class
