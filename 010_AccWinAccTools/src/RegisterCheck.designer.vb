<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegisterCheck
    Inherits BaseFormRad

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
        Me.components = New System.ComponentModel.Container()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnOk = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtComputerCode = New System.Windows.Forms.TextBox()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPasteRegisterCode = New Telerik.WinControls.UI.RadButton()
        Me.txtRegisterCode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnCopyComputerCode = New Telerik.WinControls.UI.RadButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.pnlKeys.SuspendLayout()
        CType(Me.btnOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.btnPasteRegisterCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCopyComputerCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pnlKeys.Controls.Add(Me.btnOk)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(3, 425)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(20, 3, 20, 3)
        Me.pnlKeys.Size = New System.Drawing.Size(746, 43)
        Me.pnlKeys.TabIndex = 0
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnOk.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOk.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Image = My.Resources.Resources.OkOver
        Me.btnOk.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOk.Location = New System.Drawing.Point(566, 3)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Padding = New System.Windows.Forms.Padding(5)
        Me.btnOk.Size = New System.Drawing.Size(160, 37)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "&تایید (ثبت)"
        Me.btnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.CancelOver
        Me.btnCancel.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(20, 3)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Padding = New System.Windows.Forms.Padding(5)
        Me.btnCancel.Size = New System.Drawing.Size(160, 37)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "بعداً اقدام می‌کنم"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(746, 32)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "با عذرخواهی بابت دقایقی که صرف ثبت برنامه می‌نمایید، خواهشمند است مراحل زیر را ا" &
    "نجام دهید."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(746, 56)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "ضمن تشکر از شما بابت استفاده از سیستم مکانیزه مالی آلفا، به منظور ایجاد امکان ر" &
    "عایت حقوق مشتریان عزیز و انجام پشتیبانی بهتر سیستم مورد استفاده، نیاز است تا برن" &
    "امه را ثبت نمایید."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.LinkArea = New System.Windows.Forms.LinkArea(37, 13)
        Me.Label5.Location = New System.Drawing.Point(3, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.Label5.Size = New System.Drawing.Size(746, 90)
        Me.Label5.TabIndex = 7
        Me.Label5.TabStop = True
        Me.Label5.Text = "1- «شماره کنترل» تولید شده زیر را به دفتر پشتیبانی اعلام نمایید." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2- شماره" &
    " دریافت شده از دفتر پشتیبانی نرم‌افزار را در قسمت «شماره ثبت» وارد نمایید." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3- کلید «تایید" &
    "» را بزنید."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.UseCompatibleTextRendering = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.Label6.Location = New System.Drawing.Point(3, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(746, 63)
        Me.Label6.TabIndex = 8
        Me.Label6.TabStop = True
        Me.Label6.Text = "در صورتیکه از سیستم در چند رایانه استفاده می‌نمایید (شبکه یا به صورت مستقل) لاز" &
    "م است روی همه رایانه‌ها عملیات ثبت را انجام دهید."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(3, 300)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label8.Size = New System.Drawing.Size(746, 36)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "09000000001   09000000002   09000000003 همکاران پشتیبانی                  0000004(" &
    "0900) آلفا"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Location = New System.Drawing.Point(649, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 36)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "شماره کنترل:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComputerCode
        '
        Me.txtComputerCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtComputerCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtComputerCode.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtComputerCode.Location = New System.Drawing.Point(389, 2)
        Me.txtComputerCode.MaxLength = 20
        Me.txtComputerCode.Name = "txtComputerCode"
        Me.txtComputerCode.ReadOnly = True
        Me.txtComputerCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComputerCode.Size = New System.Drawing.Size(260, 35)
        Me.txtComputerCode.TabIndex = 12
        Me.txtComputerCode.Text = "906FB2201"
        Me.txtComputerCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.Color.Gold
        Me.lblNote.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNote.Font = New System.Drawing.Font("B Titr", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblNote.ForeColor = System.Drawing.Color.Maroon
        Me.lblNote.Location = New System.Drawing.Point(3, 412)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(746, 13)
        Me.lblNote.TabIndex = 15
        Me.lblNote.Text = "برای ثبت این برنامه 30 روز دیگر فرصت دارید."
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnPasteRegisterCode)
        Me.Panel1.Controls.Add(Me.txtRegisterCode)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnCopyComputerCode)
        Me.Panel1.Controls.Add(Me.txtComputerCode)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 372)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel1.Size = New System.Drawing.Size(746, 40)
        Me.Panel1.TabIndex = 16
        '
        'btnPasteRegisterCode
        '
        Me.btnPasteRegisterCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPasteRegisterCode.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPasteRegisterCode.Image = My.Resources.Resources.page_paste
        Me.btnPasteRegisterCode.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPasteRegisterCode.Location = New System.Drawing.Point(2, 2)
        Me.btnPasteRegisterCode.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.btnPasteRegisterCode.Name = "btnPasteRegisterCode"
        Me.btnPasteRegisterCode.Padding = New System.Windows.Forms.Padding(5)
        Me.btnPasteRegisterCode.Size = New System.Drawing.Size(36, 36)
        Me.btnPasteRegisterCode.TabIndex = 16
        Me.btnPasteRegisterCode.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'txtRegisterCode
        '
        Me.txtRegisterCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtRegisterCode.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtRegisterCode.Location = New System.Drawing.Point(38, 2)
        Me.txtRegisterCode.MaxLength = 20
        Me.txtRegisterCode.Name = "txtRegisterCode"
        Me.txtRegisterCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRegisterCode.Size = New System.Drawing.Size(220, 35)
        Me.txtRegisterCode.TabIndex = 14
        Me.txtRegisterCode.Text = "912372373"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Location = New System.Drawing.Point(258, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 36)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "شماره ثبت:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCopyComputerCode
        '
        Me.btnCopyComputerCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCopyComputerCode.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyComputerCode.Image = My.Resources.Resources.blue_document_copy
        Me.btnCopyComputerCode.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCopyComputerCode.Location = New System.Drawing.Point(353, 2)
        Me.btnCopyComputerCode.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.btnCopyComputerCode.Name = "btnCopyComputerCode"
        Me.btnCopyComputerCode.Padding = New System.Windows.Forms.Padding(5)
        Me.btnCopyComputerCode.Size = New System.Drawing.Size(36, 36)
        Me.btnCopyComputerCode.TabIndex = 13
        Me.btnCopyComputerCode.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(3, 336)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(746, 36)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "(0900)0000005 بتا"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel1.ForeColor = System.Drawing.Color.Blue
        Me.LinkLabel1.LinkArea = New System.Windows.Forms.LinkArea(59, 13)
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(3, 244)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(746, 56)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "خواهشمند است، به منظور ارتباط به پشتیبانی در ابزارک گفتینو سایت پشتیبانی پیغام ق" &
    "رار دهید. در صورت وجود فوریت یا مشکل در ارتباط از طریق سایت، از شماره‌های زیر ا" &
    "ستفاده کنید."
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel1.UseCompatibleTextRendering = True
        '
        'RegisterCheck
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(752, 471)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.pnlKeys)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.MaximumSize = New System.Drawing.Size(760, 510)
        Me.MinimumSize = New System.Drawing.Size(760, 510)
        Me.Name = "RegisterCheck"
        Me.Opacity = 0.95R
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(760, 510)
        Me.ShowInTaskbar = False
        Me.Text = "  ثبت برنامه"
        Me.TopMost = True
        Me.pnlKeys.ResumeLayout(False)
        CType(Me.btnOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.btnPasteRegisterCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCopyComputerCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents btnOk As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtComputerCode As System.Windows.Forms.TextBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtRegisterCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend Shared WithEvents Processor1 As ROOT.CIMV2.Processor = New ROOT.CIMV2.Processor(New System.Management.ManagementPath("\root\CIMV2:Win32_Processor.DeviceID=""CPU0"""))
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCopyComputerCode As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPasteRegisterCode As Telerik.WinControls.UI.RadButton

End Class
