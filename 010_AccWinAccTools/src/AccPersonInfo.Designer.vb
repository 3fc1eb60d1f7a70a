<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccPersonInfo
    Inherits BaseFormRad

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dsMain = New AccWinData.dsAccounts()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtTel1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnUpdate = New Telerik.WinControls.UI.RadButton()
        Me.pnlEdit = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lblMaxCredit = New DorraTia.AccRialLabel()
        Me.btnNoCreditControl = New Telerik.WinControls.UI.RadButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMaxCredit = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtBranch = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtDiscontPercent = New DorraTia.AccCurrency()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.txtWeb = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.txtMelliID = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFinancialCode = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtCodeSabt = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtCodePosti = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtTel2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.acVizitor = New AccAccountFull()
        Me.txtVizitorPercent = New DorraTia.AccCurrency()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.pnlGroupType = New System.Windows.Forms.Panel()
        Me.cbOperation = New System.Windows.Forms.ComboBox()
        Me.rbOtherGroup = New System.Windows.Forms.RadioButton()
        Me.rbDelegate = New System.Windows.Forms.RadioButton()
        Me.rbCommerical = New System.Windows.Forms.RadioButton()
        Me.rbGuild = New System.Windows.Forms.RadioButton()
        Me.rbIdustrial = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pnlCompanyType = New System.Windows.Forms.Panel()
        Me.rbOther = New System.Windows.Forms.RadioButton()
        Me.rbSemiPrivate = New System.Windows.Forms.RadioButton()
        Me.rbPrivate = New System.Windows.Forms.RadioButton()
        Me.rbState = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.pnlRealOrCompany = New System.Windows.Forms.Panel()
        Me.rbCompany = New System.Windows.Forms.RadioButton()
        Me.rbReal = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pnlCountry = New System.Windows.Forms.Panel()
        Me.cbCountry = New System.Windows.Forms.ComboBox()
        Me.rbCountry = New System.Windows.Forms.RadioButton()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.rbIran = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.cmMain = New System.Windows.Forms.ContextMenu()
        Me.miUpdate = New System.Windows.Forms.MenuItem()
        Me.miEnd = New System.Windows.Forms.MenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.btnShowImages = New Telerik.WinControls.UI.RadButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEdit.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.btnNoCreditControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.pnlGroupType.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlCompanyType.SuspendLayout()
        Me.pnlRealOrCompany.SuspendLayout()
        Me.pnlCountry.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.btnShowImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsMain
        '
        Me.dsMain.DataSetName = "dsAccounts"
        Me.dsMain.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Location = New System.Drawing.Point(500, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "آدرس:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(3, 2)
        Me.txtAddress.MaxLength = 250
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(497, 33)
        Me.txtAddress.TabIndex = 1
        '
        'txtTel1
        '
        Me.txtTel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTel1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtTel1.Location = New System.Drawing.Point(3, 2)
        Me.txtTel1.MaxLength = 250
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTel1.Size = New System.Drawing.Size(497, 33)
        Me.txtTel1.TabIndex = 2
        Me.txtTel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Location = New System.Drawing.Point(500, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 32)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "تلفن اول:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescription
        '
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(3, 2)
        Me.txtDescription.MaxLength = 2000
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(497, 56)
        Me.txtDescription.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(500, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 56)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "توضیحات:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.OkOver
        Me.btnCancel.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(30, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 34)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "پایا&ن"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnUpdate.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnUpdate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpdate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUpdate.Location = New System.Drawing.Point(497, 3)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(90, 34)
        Me.btnUpdate.TabIndex = 0
        Me.btnUpdate.Text = "&تایید"
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnUpdate.Visible = False
        '
        'pnlEdit
        '
        Me.pnlEdit.AutoScroll = True
        Me.pnlEdit.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.pnlEdit.BackColor = System.Drawing.Color.LightYellow
        Me.pnlEdit.Controls.Add(Me.Panel16)
        Me.pnlEdit.Controls.Add(Me.Panel15)
        Me.pnlEdit.Controls.Add(Me.Panel6)
        Me.pnlEdit.Controls.Add(Me.Panel17)
        Me.pnlEdit.Controls.Add(Me.Panel14)
        Me.pnlEdit.Controls.Add(Me.Panel13)
        Me.pnlEdit.Controls.Add(Me.Panel3)
        Me.pnlEdit.Controls.Add(Me.Panel9)
        Me.pnlEdit.Controls.Add(Me.Panel12)
        Me.pnlEdit.Controls.Add(Me.Panel7)
        Me.pnlEdit.Controls.Add(Me.Panel11)
        Me.pnlEdit.Controls.Add(Me.Panel10)
        Me.pnlEdit.Controls.Add(Me.Panel8)
        Me.pnlEdit.Controls.Add(Me.pnlGroupType)
        Me.pnlEdit.Controls.Add(Me.Panel4)
        Me.pnlEdit.Controls.Add(Me.pnlCountry)
        Me.pnlEdit.Controls.Add(Me.Panel5)
        Me.pnlEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlEdit.Location = New System.Drawing.Point(2, 33)
        Me.pnlEdit.Name = "pnlEdit"
        Me.pnlEdit.Size = New System.Drawing.Size(617, 442)
        Me.pnlEdit.TabIndex = 1
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.txtDescription)
        Me.Panel16.Controls.Add(Me.Label4)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 580)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel16.Size = New System.Drawing.Size(600, 60)
        Me.Panel16.TabIndex = 16
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.lblMaxCredit)
        Me.Panel15.Controls.Add(Me.btnNoCreditControl)
        Me.Panel15.Controls.Add(Me.Label11)
        Me.Panel15.Controls.Add(Me.txtMaxCredit)
        Me.Panel15.Controls.Add(Me.Label10)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 544)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel15.Size = New System.Drawing.Size(600, 36)
        Me.Panel15.TabIndex = 15
        '
        'lblMaxCredit
        '
        Me.lblMaxCredit.BackColor = System.Drawing.Color.LightYellow
        Me.lblMaxCredit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMaxCredit.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMaxCredit.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMaxCredit.ForeColor = System.Drawing.Color.Navy
        Me.lblMaxCredit.Location = New System.Drawing.Point(-2, 2)
        Me.lblMaxCredit.Name = "lblMaxCredit"
        Me.lblMaxCredit.ReadOnly = True
        Me.lblMaxCredit.Size = New System.Drawing.Size(146, 31)
        Me.lblMaxCredit.TabIndex = 4
        Me.lblMaxCredit.Text = "0"
        Me.lblMaxCredit.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnNoCreditControl
        '
        Me.btnNoCreditControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNoCreditControl.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnNoCreditControl.Location = New System.Drawing.Point(144, 2)
        Me.btnNoCreditControl.Name = "btnNoCreditControl"
        Me.btnNoCreditControl.Size = New System.Drawing.Size(113, 32)
        Me.btnNoCreditControl.TabIndex = 3
        Me.btnNoCreditControl.Text = "عدم كنترل اعتبار"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Location = New System.Drawing.Point(257, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label11.Size = New System.Drawing.Size(42, 27)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "(ریال)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMaxCredit
        '
        Me.txtMaxCredit.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtMaxCredit.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMaxCredit.Location = New System.Drawing.Point(299, 2)
        Me.txtMaxCredit.MaxLength = 12
        Me.txtMaxCredit.Name = "txtMaxCredit"
        Me.txtMaxCredit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMaxCredit.Size = New System.Drawing.Size(201, 33)
        Me.txtMaxCredit.TabIndex = 1
        Me.txtMaxCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Location = New System.Drawing.Point(500, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 32)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "سقف اعتبار:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtBranch)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Controls.Add(Me.txtDiscontPercent)
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 508)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel6.Size = New System.Drawing.Size(600, 36)
        Me.Panel6.TabIndex = 14
        '
        'txtBranch
        '
        Me.txtBranch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBranch.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtBranch.Location = New System.Drawing.Point(3, 2)
        Me.txtBranch.MaxLength = 20
        Me.txtBranch.Name = "txtBranch"
        Me.txtBranch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBranch.Size = New System.Drawing.Size(196, 33)
        Me.txtBranch.TabIndex = 7
        Me.txtBranch.Text = "0000"
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label26.Location = New System.Drawing.Point(199, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 32)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "کد شعبه:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label24.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label24.Location = New System.Drawing.Point(299, 2)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(133, 32)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "%"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDiscontPercent
        '
        Me.txtDiscontPercent.AllowNegative = False
        Me.txtDiscontPercent.AllowThousands = True
        Me.txtDiscontPercent.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDiscontPercent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDiscontPercent.Location = New System.Drawing.Point(432, 2)
        Me.txtDiscontPercent.MaxLength = 4
        Me.txtDiscontPercent.Name = "txtDiscontPercent"
        Me.txtDiscontPercent.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDiscontPercent.Size = New System.Drawing.Size(68, 33)
        Me.txtDiscontPercent.TabIndex = 4
        Me.txtDiscontPercent.Text = "0"
        Me.txtDiscontPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscontPercent.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label25.Location = New System.Drawing.Point(500, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 32)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "درصد تخفیف:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.txtWeb)
        Me.Panel17.Controls.Add(Me.Label12)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(0, 472)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel17.Size = New System.Drawing.Size(600, 36)
        Me.Panel17.TabIndex = 13
        '
        'txtWeb
        '
        Me.txtWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWeb.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtWeb.Location = New System.Drawing.Point(3, 2)
        Me.txtWeb.MaxLength = 100
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWeb.Size = New System.Drawing.Size(497, 33)
        Me.txtWeb.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.Location = New System.Drawing.Point(500, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 32)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "سایت اینترنتی:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.txtEmail)
        Me.Panel14.Controls.Add(Me.Label9)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 436)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel14.Size = New System.Drawing.Size(600, 36)
        Me.Panel14.TabIndex = 12
        '
        'txtEmail
        '
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(3, 2)
        Me.txtEmail.MaxLength = 250
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmail.Size = New System.Drawing.Size(497, 33)
        Me.txtEmail.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Location = New System.Drawing.Point(500, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 32)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "پست الكترونیك:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.txtMelliID)
        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Controls.Add(Me.txtFinancialCode)
        Me.Panel13.Controls.Add(Me.Label5)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 400)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel13.Size = New System.Drawing.Size(600, 36)
        Me.Panel13.TabIndex = 11
        '
        'txtMelliID
        '
        Me.txtMelliID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMelliID.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMelliID.Location = New System.Drawing.Point(3, 2)
        Me.txtMelliID.MaxLength = 20
        Me.txtMelliID.Name = "txtMelliID"
        Me.txtMelliID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMelliID.Size = New System.Drawing.Size(196, 33)
        Me.txtMelliID.TabIndex = 3
        Me.txtMelliID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.Location = New System.Drawing.Point(199, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 32)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "شناسه ملی:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFinancialCode
        '
        Me.txtFinancialCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtFinancialCode.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtFinancialCode.Location = New System.Drawing.Point(299, 2)
        Me.txtFinancialCode.MaxLength = 20
        Me.txtFinancialCode.Name = "txtFinancialCode"
        Me.txtFinancialCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFinancialCode.Size = New System.Drawing.Size(201, 33)
        Me.txtFinancialCode.TabIndex = 1
        Me.txtFinancialCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Location = New System.Drawing.Point(500, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 32)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "كد اقتصادی:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtCodeSabt)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.txtCodePosti)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 364)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel3.Size = New System.Drawing.Size(600, 36)
        Me.Panel3.TabIndex = 10
        '
        'txtCodeSabt
        '
        Me.txtCodeSabt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodeSabt.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtCodeSabt.Location = New System.Drawing.Point(3, 2)
        Me.txtCodeSabt.MaxLength = 20
        Me.txtCodeSabt.Name = "txtCodeSabt"
        Me.txtCodeSabt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCodeSabt.Size = New System.Drawing.Size(196, 33)
        Me.txtCodeSabt.TabIndex = 3
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label21.Location = New System.Drawing.Point(199, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 32)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "کد ثبت:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodePosti
        '
        Me.txtCodePosti.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtCodePosti.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtCodePosti.Location = New System.Drawing.Point(299, 2)
        Me.txtCodePosti.MaxLength = 10
        Me.txtCodePosti.Name = "txtCodePosti"
        Me.txtCodePosti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCodePosti.Size = New System.Drawing.Size(201, 33)
        Me.txtCodePosti.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.Location = New System.Drawing.Point(500, 2)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 32)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "کد پستی:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.txtFax)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 328)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel9.Size = New System.Drawing.Size(600, 36)
        Me.Panel9.TabIndex = 9
        '
        'txtFax
        '
        Me.txtFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFax.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtFax.Location = New System.Drawing.Point(3, 2)
        Me.txtFax.MaxLength = 250
        Me.txtFax.Name = "txtFax"
        Me.txtFax.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFax.Size = New System.Drawing.Size(497, 33)
        Me.txtFax.TabIndex = 3
        Me.txtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Location = New System.Drawing.Point(500, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 32)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "نمابر (فكس):"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txtMobile)
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 292)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel12.Size = New System.Drawing.Size(600, 36)
        Me.Panel12.TabIndex = 8
        '
        'txtMobile
        '
        Me.txtMobile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMobile.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMobile.Location = New System.Drawing.Point(3, 2)
        Me.txtMobile.MaxLength = 250
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMobile.Size = New System.Drawing.Size(497, 33)
        Me.txtMobile.TabIndex = 1
        Me.txtMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Location = New System.Drawing.Point(500, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 32)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "تلفن همراه:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.txtTel2)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 256)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel7.Size = New System.Drawing.Size(600, 36)
        Me.Panel7.TabIndex = 7
        '
        'txtTel2
        '
        Me.txtTel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTel2.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtTel2.Location = New System.Drawing.Point(3, 2)
        Me.txtTel2.MaxLength = 250
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTel2.Size = New System.Drawing.Size(497, 33)
        Me.txtTel2.TabIndex = 0
        Me.txtTel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Location = New System.Drawing.Point(500, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 32)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "تلفن دوم:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.txtTel1)
        Me.Panel11.Controls.Add(Me.Label3)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 220)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel11.Size = New System.Drawing.Size(600, 36)
        Me.Panel11.TabIndex = 6
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.txtAddress)
        Me.Panel10.Controls.Add(Me.Label2)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 184)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel10.Size = New System.Drawing.Size(600, 36)
        Me.Panel10.TabIndex = 5
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.acVizitor)
        Me.Panel8.Controls.Add(Me.txtVizitorPercent)
        Me.Panel8.Controls.Add(Me.Label20)
        Me.Panel8.Controls.Add(Me.Label23)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 146)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel8.Size = New System.Drawing.Size(600, 38)
        Me.Panel8.TabIndex = 4
        '
        'acVizitor
        '
        Me.acVizitor.AccTotal = Nothing
        Me.acVizitor.AccType = -1
        Me.acVizitor.AutohideButtons = False
        Me.acVizitor.BackColor = System.Drawing.SystemColors.Control
        Me.acVizitor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acVizitor.CodeType = AccTypes.CodeTypes.AccCode
        Me.acVizitor.CommType = AccTypes.CommitteeType1.ctNone
        Me.acVizitor.ControlIDs = Nothing
        Me.acVizitor.Detail1IDs = Nothing
        Me.acVizitor.Detail2IDs = Nothing
        Me.acVizitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acVizitor.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acVizitor.Location = New System.Drawing.Point(91, 2)
        Me.acVizitor.Name = "acVizitor"
        Me.acVizitor.ReadOnly = False
        Me.acVizitor.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.acVizitor.RemaiderLabel = "مانده:"
        Me.acVizitor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acVizitor.SelectedRow = Nothing
        Me.acVizitor.SelectionLevel = 0
        Me.acVizitor.SelectLeaf = True
        Me.acVizitor.SellectType = AccTypes.AccSellectType.Full
        Me.acVizitor.ShowList = True
        Me.acVizitor.ShowRemainder = False
        Me.acVizitor.ShowSellectType = False
        Me.acVizitor.Size = New System.Drawing.Size(409, 34)
        Me.acVizitor.TabIndex = 1
        Me.acVizitor.TotalIDs = Nothing
        '
        'txtVizitorPercent
        '
        Me.txtVizitorPercent.AllowNegative = False
        Me.txtVizitorPercent.AllowThousands = True
        Me.txtVizitorPercent.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtVizitorPercent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtVizitorPercent.Location = New System.Drawing.Point(23, 2)
        Me.txtVizitorPercent.MaxLength = 4
        Me.txtVizitorPercent.Name = "txtVizitorPercent"
        Me.txtVizitorPercent.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtVizitorPercent.Size = New System.Drawing.Size(68, 33)
        Me.txtVizitorPercent.TabIndex = 2
        Me.txtVizitorPercent.Text = "0"
        Me.txtVizitorPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtVizitorPercent.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label20.Location = New System.Drawing.Point(500, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 34)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "بازاریاب(ویزیتور):"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label23.Font = New System.Drawing.Font("B Nazanin", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 28)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "%"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlGroupType
        '
        Me.pnlGroupType.Controls.Add(Me.cbOperation)
        Me.pnlGroupType.Controls.Add(Me.rbOtherGroup)
        Me.pnlGroupType.Controls.Add(Me.rbDelegate)
        Me.pnlGroupType.Controls.Add(Me.rbCommerical)
        Me.pnlGroupType.Controls.Add(Me.rbGuild)
        Me.pnlGroupType.Controls.Add(Me.rbIdustrial)
        Me.pnlGroupType.Controls.Add(Me.Label17)
        Me.pnlGroupType.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGroupType.Location = New System.Drawing.Point(0, 108)
        Me.pnlGroupType.Name = "pnlGroupType"
        Me.pnlGroupType.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.pnlGroupType.Size = New System.Drawing.Size(600, 38)
        Me.pnlGroupType.TabIndex = 3
        '
        'cbOperation
        '
        Me.cbOperation.DisplayMember = "Title"
        Me.cbOperation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbOperation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOperation.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbOperation.FormattingEnabled = True
        Me.cbOperation.Location = New System.Drawing.Point(3, 2)
        Me.cbOperation.Name = "cbOperation"
        Me.cbOperation.Size = New System.Drawing.Size(123, 34)
        Me.cbOperation.TabIndex = 6
        Me.cbOperation.ValueMember = "ID"
        '
        'rbOtherGroup
        '
        Me.rbOtherGroup.AutoSize = True
        Me.rbOtherGroup.Checked = True
        Me.rbOtherGroup.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbOtherGroup.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbOtherGroup.Location = New System.Drawing.Point(126, 2)
        Me.rbOtherGroup.Name = "rbOtherGroup"
        Me.rbOtherGroup.Size = New System.Drawing.Size(56, 34)
        Me.rbOtherGroup.TabIndex = 5
        Me.rbOtherGroup.TabStop = True
        Me.rbOtherGroup.Text = "سایر"
        Me.rbOtherGroup.UseVisualStyleBackColor = True
        '
        'rbDelegate
        '
        Me.rbDelegate.AutoSize = True
        Me.rbDelegate.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbDelegate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbDelegate.Location = New System.Drawing.Point(182, 2)
        Me.rbDelegate.Name = "rbDelegate"
        Me.rbDelegate.Size = New System.Drawing.Size(70, 34)
        Me.rbDelegate.TabIndex = 4
        Me.rbDelegate.Text = "نماینده"
        Me.rbDelegate.UseVisualStyleBackColor = True
        '
        'rbCommerical
        '
        Me.rbCommerical.AutoSize = True
        Me.rbCommerical.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbCommerical.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbCommerical.Location = New System.Drawing.Point(252, 2)
        Me.rbCommerical.Name = "rbCommerical"
        Me.rbCommerical.Size = New System.Drawing.Size(116, 34)
        Me.rbCommerical.TabIndex = 3
        Me.rbCommerical.Text = "بازرگانی/واسطه"
        Me.rbCommerical.UseVisualStyleBackColor = True
        '
        'rbGuild
        '
        Me.rbGuild.AutoSize = True
        Me.rbGuild.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbGuild.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbGuild.Location = New System.Drawing.Point(368, 2)
        Me.rbGuild.Name = "rbGuild"
        Me.rbGuild.Size = New System.Drawing.Size(63, 34)
        Me.rbGuild.TabIndex = 2
        Me.rbGuild.Text = "صنفی"
        Me.rbGuild.UseVisualStyleBackColor = True
        '
        'rbIdustrial
        '
        Me.rbIdustrial.AutoSize = True
        Me.rbIdustrial.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbIdustrial.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbIdustrial.Location = New System.Drawing.Point(431, 2)
        Me.rbIdustrial.Name = "rbIdustrial"
        Me.rbIdustrial.Size = New System.Drawing.Size(69, 34)
        Me.rbIdustrial.TabIndex = 1
        Me.rbIdustrial.Text = "صنعتی"
        Me.rbIdustrial.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label17.Location = New System.Drawing.Point(500, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 34)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "گروه مشتری:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.pnlCompanyType)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.pnlRealOrCompany)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 72)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel4.Size = New System.Drawing.Size(600, 36)
        Me.Panel4.TabIndex = 2
        '
        'pnlCompanyType
        '
        Me.pnlCompanyType.AutoSize = True
        Me.pnlCompanyType.BackColor = System.Drawing.Color.LemonChiffon
        Me.pnlCompanyType.Controls.Add(Me.rbOther)
        Me.pnlCompanyType.Controls.Add(Me.rbSemiPrivate)
        Me.pnlCompanyType.Controls.Add(Me.rbPrivate)
        Me.pnlCompanyType.Controls.Add(Me.rbState)
        Me.pnlCompanyType.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlCompanyType.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlCompanyType.Location = New System.Drawing.Point(9, 2)
        Me.pnlCompanyType.Name = "pnlCompanyType"
        Me.pnlCompanyType.Size = New System.Drawing.Size(302, 32)
        Me.pnlCompanyType.TabIndex = 3
        '
        'rbOther
        '
        Me.rbOther.AutoSize = True
        Me.rbOther.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbOther.Location = New System.Drawing.Point(0, 0)
        Me.rbOther.Name = "rbOther"
        Me.rbOther.Size = New System.Drawing.Size(56, 32)
        Me.rbOther.TabIndex = 3
        Me.rbOther.Text = "سایر"
        Me.rbOther.UseVisualStyleBackColor = True
        '
        'rbSemiPrivate
        '
        Me.rbSemiPrivate.AutoSize = True
        Me.rbSemiPrivate.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbSemiPrivate.Location = New System.Drawing.Point(56, 0)
        Me.rbSemiPrivate.Name = "rbSemiPrivate"
        Me.rbSemiPrivate.Size = New System.Drawing.Size(105, 32)
        Me.rbSemiPrivate.TabIndex = 2
        Me.rbSemiPrivate.Text = "نیمه خصوصی"
        Me.rbSemiPrivate.UseVisualStyleBackColor = True
        '
        'rbPrivate
        '
        Me.rbPrivate.AutoSize = True
        Me.rbPrivate.Checked = True
        Me.rbPrivate.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbPrivate.Location = New System.Drawing.Point(161, 0)
        Me.rbPrivate.Name = "rbPrivate"
        Me.rbPrivate.Size = New System.Drawing.Size(78, 32)
        Me.rbPrivate.TabIndex = 1
        Me.rbPrivate.TabStop = True
        Me.rbPrivate.Text = "خصوصی"
        Me.rbPrivate.UseVisualStyleBackColor = True
        '
        'rbState
        '
        Me.rbState.AutoSize = True
        Me.rbState.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbState.Location = New System.Drawing.Point(239, 0)
        Me.rbState.Name = "rbState"
        Me.rbState.Size = New System.Drawing.Size(63, 32)
        Me.rbState.TabIndex = 0
        Me.rbState.Text = "دولتی"
        Me.rbState.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label19.Font = New System.Drawing.Font("B Titr", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label19.Location = New System.Drawing.Point(311, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 32)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "نوع:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlRealOrCompany
        '
        Me.pnlRealOrCompany.AutoSize = True
        Me.pnlRealOrCompany.BackColor = System.Drawing.Color.LemonChiffon
        Me.pnlRealOrCompany.Controls.Add(Me.rbCompany)
        Me.pnlRealOrCompany.Controls.Add(Me.rbReal)
        Me.pnlRealOrCompany.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRealOrCompany.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlRealOrCompany.Location = New System.Drawing.Point(364, 2)
        Me.pnlRealOrCompany.Name = "pnlRealOrCompany"
        Me.pnlRealOrCompany.Size = New System.Drawing.Size(136, 32)
        Me.pnlRealOrCompany.TabIndex = 1
        '
        'rbCompany
        '
        Me.rbCompany.AutoSize = True
        Me.rbCompany.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbCompany.Location = New System.Drawing.Point(0, 0)
        Me.rbCompany.Name = "rbCompany"
        Me.rbCompany.Size = New System.Drawing.Size(68, 32)
        Me.rbCompany.TabIndex = 1
        Me.rbCompany.Text = "حقوقی"
        Me.rbCompany.UseVisualStyleBackColor = False
        '
        'rbReal
        '
        Me.rbReal.AutoSize = True
        Me.rbReal.Checked = True
        Me.rbReal.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbReal.Location = New System.Drawing.Point(68, 0)
        Me.rbReal.Name = "rbReal"
        Me.rbReal.Size = New System.Drawing.Size(68, 32)
        Me.rbReal.TabIndex = 0
        Me.rbReal.TabStop = True
        Me.rbReal.Text = "حقیقی"
        Me.rbReal.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.Location = New System.Drawing.Point(500, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 32)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "شخصیت:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlCountry
        '
        Me.pnlCountry.Controls.Add(Me.cbCountry)
        Me.pnlCountry.Controls.Add(Me.rbCountry)
        Me.pnlCountry.Controls.Add(Me.txtCity)
        Me.pnlCountry.Controls.Add(Me.rbIran)
        Me.pnlCountry.Controls.Add(Me.Label16)
        Me.pnlCountry.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCountry.Location = New System.Drawing.Point(0, 36)
        Me.pnlCountry.Name = "pnlCountry"
        Me.pnlCountry.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.pnlCountry.Size = New System.Drawing.Size(600, 36)
        Me.pnlCountry.TabIndex = 1
        '
        'cbCountry
        '
        Me.cbCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCountry.DisplayMember = "Title"
        Me.cbCountry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCountry.Enabled = False
        Me.cbCountry.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbCountry.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbCountry.Location = New System.Drawing.Point(3, 2)
        Me.cbCountry.Name = "cbCountry"
        Me.cbCountry.Size = New System.Drawing.Size(118, 34)
        Me.cbCountry.TabIndex = 4
        Me.cbCountry.ValueMember = "ID"
        '
        'rbCountry
        '
        Me.rbCountry.AutoSize = True
        Me.rbCountry.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbCountry.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbCountry.Location = New System.Drawing.Point(121, 2)
        Me.rbCountry.Name = "rbCountry"
        Me.rbCountry.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.rbCountry.Size = New System.Drawing.Size(68, 32)
        Me.rbCountry.TabIndex = 3
        Me.rbCountry.Text = "کشور:"
        Me.rbCountry.UseVisualStyleBackColor = True
        '
        'txtCity
        '
        Me.txtCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtCity.BackColor = System.Drawing.Color.White
        Me.txtCity.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtCity.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtCity.Location = New System.Drawing.Point(189, 2)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCity.MaxLength = 50
        Me.txtCity.Name = "txtCity"
        Me.txtCity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCity.Size = New System.Drawing.Size(220, 33)
        Me.txtCity.TabIndex = 94
        '
        'rbIran
        '
        Me.rbIran.AutoSize = True
        Me.rbIran.Checked = True
        Me.rbIran.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbIran.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbIran.Location = New System.Drawing.Point(409, 2)
        Me.rbIran.Name = "rbIran"
        Me.rbIran.Size = New System.Drawing.Size(91, 32)
        Me.rbIran.TabIndex = 1
        Me.rbIran.TabStop = True
        Me.rbIran.Text = "ایران، شهر:"
        Me.rbIran.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label16.Location = New System.Drawing.Point(500, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 32)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "محل:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtName)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.txtCode)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel5.Size = New System.Drawing.Size(600, 36)
        Me.Panel5.TabIndex = 0
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtName.Location = New System.Drawing.Point(194, 2)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(306, 33)
        Me.txtName.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Location = New System.Drawing.Point(500, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 32)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "نام کامل:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.Location = New System.Drawing.Point(103, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 32)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "کد مشتری:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCode
        '
        Me.txtCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCode.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtCode.Location = New System.Drawing.Point(3, 2)
        Me.txtCode.MaxLength = 6
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(100, 33)
        Me.txtCode.TabIndex = 3
        '
        'cmMain
        '
        Me.cmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miUpdate, Me.miEnd})
        '
        'miUpdate
        '
        Me.miUpdate.Index = 0
        Me.miUpdate.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.miUpdate.Text = "ذخیره        F2"
        '
        'miEnd
        '
        Me.miEnd.Index = 1
        Me.miEnd.Text = "انصراف     Esc"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Location = New System.Drawing.Point(517, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "حساب:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAccount
        '
        Me.lblAccount.AutoSize = True
        Me.lblAccount.BackColor = System.Drawing.Color.Transparent
        Me.lblAccount.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAccount.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblAccount.Location = New System.Drawing.Point(449, 2)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(68, 26)
        Me.lblAccount.TabIndex = 1
        Me.lblAccount.Text = "نام حساب"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblCode)
        Me.Panel1.Controls.Add(Me.lblAccount)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.Panel1.Size = New System.Drawing.Size(617, 33)
        Me.Panel1.TabIndex = 0
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCode.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCode.Location = New System.Drawing.Point(380, 2)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(69, 28)
        Me.lblCode.TabIndex = 2
        Me.lblCode.Text = "كد حساب"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnShowImages
        '
        Me.btnShowImages.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnShowImages.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowImages.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowImages.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnShowImages.Location = New System.Drawing.Point(297, 3)
        Me.btnShowImages.Name = "btnShowImages"
        Me.btnShowImages.Size = New System.Drawing.Size(200, 34)
        Me.btnShowImages.TabIndex = 1
        Me.btnShowImages.Text = ChrW(&H200C) & "ن&مایش فایل" & ChrW(&H200C) & "های مرتبط"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnShowImages)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnUpdate)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Panel2.Location = New System.Drawing.Point(2, 475)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(30, 3, 30, 3)
        Me.Panel2.Size = New System.Drawing.Size(617, 40)
        Me.Panel2.TabIndex = 2
        '
        'AccPersonInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ClientSize = New System.Drawing.Size(621, 515)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.pnlEdit)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximumSize = New System.Drawing.Size(629, 900)
        Me.MinimumSize = New System.Drawing.Size(629, 430)
        Me.Name = "AccPersonInfo"
        Me.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        '
        '
        '
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(629, 900)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "اطلاعات تكمیلی حساب - اشخاص"
        CType(Me.dsMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEdit.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.btnNoCreditControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.pnlGroupType.ResumeLayout(False)
        Me.pnlGroupType.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlCompanyType.ResumeLayout(False)
        Me.pnlCompanyType.PerformLayout()
        Me.pnlRealOrCompany.ResumeLayout(False)
        Me.pnlRealOrCompany.PerformLayout()
        Me.pnlCountry.ResumeLayout(False)
        Me.pnlCountry.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.btnShowImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents btnShowImages As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtFinancialCode As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtMelliID As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents cbOperation As System.Windows.Forms.ComboBox
    Friend WithEvents pnlGroupType As System.Windows.Forms.Panel
    Friend WithEvents rbOtherGroup As System.Windows.Forms.RadioButton
    Friend WithEvents rbDelegate As System.Windows.Forms.RadioButton
    Friend WithEvents rbCommerical As System.Windows.Forms.RadioButton
    Friend WithEvents rbGuild As System.Windows.Forms.RadioButton
    Friend WithEvents rbIdustrial As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pnlCompanyType As System.Windows.Forms.Panel
    Friend WithEvents rbOther As System.Windows.Forms.RadioButton
    Friend WithEvents rbSemiPrivate As System.Windows.Forms.RadioButton
    Friend WithEvents rbPrivate As System.Windows.Forms.RadioButton
    Friend WithEvents rbState As System.Windows.Forms.RadioButton
    Friend WithEvents pnlRealOrCompany As System.Windows.Forms.Panel
    Friend WithEvents rbCompany As System.Windows.Forms.RadioButton
    Friend WithEvents rbReal As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents acVizitor As AccAccountFull
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtCodePosti As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtCodeSabt As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtVizitorPercent As DorraTia.AccCurrency
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblMaxCredit As DorraTia.AccRialLabel
    Friend WithEvents pnlCountry As System.Windows.Forms.Panel
    Friend WithEvents cbCountry As System.Windows.Forms.ComboBox
    Friend WithEvents rbCountry As System.Windows.Forms.RadioButton
    Friend WithEvents rbIran As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtDiscontPercent As DorraTia.AccCurrency
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtBranch As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnUpdate As Telerik.WinControls.UI.RadButton
    Friend WithEvents dsMain As AccWinData.dsAccounts
    Friend WithEvents pnlEdit As System.Windows.Forms.Panel
    Friend WithEvents miUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents miEnd As System.Windows.Forms.MenuItem
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenu
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtTel1 As System.Windows.Forms.TextBox
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxCredit As System.Windows.Forms.TextBox
    Friend WithEvents btnNoCreditControl As Telerik.WinControls.UI.RadButton
End Class
