Partial Class AccWarehouseInfo
    Inherits AccWin.AccTools.BaseFormRad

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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnShowImages As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMinimumIn As DorraTia.AccCurrency
    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtOrderPoint As DorraTia.AccCurrency
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtStandardCode As System.Windows.Forms.TextBox
    Friend WithEvents txtBarCode As System.Windows.Forms.TextBox
    Friend WithEvents txtIranCode As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtAvarez As DorraTia.AccCurrency
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPriceSell As DorraTia.AccCurrency
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtWareAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtOft As DorraTia.azNumericUpDown
    Friend WithEvents txtRotubatPayeh As DorraTia.azNumericUpDown
    Friend WithEvents txtRotubatFasli As DorraTia.azNumericUpDown
    Friend WithEvents cbStandardFormula As System.Windows.Forms.CheckBox
    Friend WithEvents cbMohasebehMostaghel As System.Windows.Forms.CheckBox
    Friend WithEvents pnlKhoskKoni As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlTypeForm As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents pnlBasePakage As System.Windows.Forms.Panel
    Friend WithEvents cbPhisics As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cbPakage As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbBase As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cbUnitSecondary As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ErrMain As System.Windows.Forms.ErrorProvider
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnUpdate As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnlEdit As System.Windows.Forms.Panel
    Friend WithEvents miUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents miEnd As System.Windows.Forms.MenuItem
    Friend WithEvents cmMain As System.Windows.Forms.ContextMenu
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As DorraTia.AccCurrency
    Friend WithEvents cbUnit As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label36 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Me.txtPrice = New DorraTia.AccCurrency()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnUpdate = New Telerik.WinControls.UI.RadButton()
        Me.pnlEdit = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.txtWareAddress = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOrderPoint = New DorraTia.AccCurrency()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMinimumIn = New DorraTia.AccCurrency()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtStandardCode = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtBarCode = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtIranCode = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtAvarez = New DorraTia.AccCurrency()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbUnitSecondary = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbUnit = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pnlKhoskKoni = New System.Windows.Forms.Panel()
        Me.cbStandardFormula = New System.Windows.Forms.CheckBox()
        Me.txtOft = New DorraTia.azNumericUpDown()
        Me.txtRotubatPayeh = New DorraTia.azNumericUpDown()
        Me.txtRotubatFasli = New DorraTia.azNumericUpDown()
        Me.cbMohasebehMostaghel = New System.Windows.Forms.CheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPriceSell = New DorraTia.AccCurrency()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlTypeForm = New System.Windows.Forms.Panel()
        Me.cbPhisics = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbType = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.pnlBasePakage = New System.Windows.Forms.Panel()
        Me.cbPakage = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cbBase = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.cmMain = New System.Windows.Forms.ContextMenu()
        Me.miUpdate = New System.Windows.Forms.MenuItem()
        Me.miEnd = New System.Windows.Forms.MenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnShowImages = New Telerik.WinControls.UI.RadButton()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.ErrMain = New System.Windows.Forms.ErrorProvider(Me.components)
        Label36 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        Label35 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEdit.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlKhoskKoni.SuspendLayout()
        CType(Me.txtOft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRotubatPayeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRotubatFasli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.pnlTypeForm.SuspendLayout()
        Me.pnlBasePakage.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.btnShowImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKeys.SuspendLayout()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Label36.Location = New System.Drawing.Point(1, 30)
        Label36.Margin = New System.Windows.Forms.Padding(0)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(17, 13)
        Label36.TabIndex = 5
        Label36.Text = "%"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Label32.Location = New System.Drawing.Point(67, 56)
        Label32.Margin = New System.Windows.Forms.Padding(0)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(49, 13)
        Label32.TabIndex = 6
        Label32.Text = "افت پایه:"
        Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Label34.Location = New System.Drawing.Point(1, 56)
        Label34.Margin = New System.Windows.Forms.Padding(0)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(17, 13)
        Label34.TabIndex = 8
        Label34.Text = "%"
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Label35.Location = New System.Drawing.Point(67, 30)
        Label35.Margin = New System.Windows.Forms.Padding(0)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(63, 13)
        Label35.TabIndex = 3
        Label35.Text = "رطوبت پایه:"
        Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Label37.AutoSize = True
        Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Label37.Location = New System.Drawing.Point(67, 4)
        Label37.Margin = New System.Windows.Forms.Padding(0)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(104, 13)
        Label37.TabIndex = 0
        Label37.Text = "رطوبت برگه باسكول:"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Label33.Location = New System.Drawing.Point(1, 4)
        Label33.Margin = New System.Windows.Forms.Padding(0)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(17, 13)
        Label33.TabIndex = 2
        Label33.Text = "%"
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrice
        '
        Me.txtPrice.AllowNegative = False
        Me.txtPrice.AllowThousands = True
        Me.txtPrice.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtPrice.Location = New System.Drawing.Point(322, 2)
        Me.txtPrice.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPrice.MaxLength = 12
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPrice.Size = New System.Drawing.Size(150, 20)
        Me.txtPrice.TabIndex = 1
        Me.txtPrice.Text = "0"
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrice.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(472, 2)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 21)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "فـی انبار:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescription
        '
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Location = New System.Drawing.Point(0, 0)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDescription.MaxLength = 2000
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(474, 48)
        Me.txtDescription.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(474, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 48)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "توضیحات:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(20, 2)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 26)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "ا&نصراف"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnUpdate
        '
        Me.btnUpdate.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnUpdate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpdate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUpdate.Location = New System.Drawing.Point(482, 2)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(70, 26)
        Me.btnUpdate.TabIndex = 0
        Me.btnUpdate.Text = "&تایید"
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'pnlEdit
        '
        Me.pnlEdit.BackColor = System.Drawing.Color.Lavender
        Me.pnlEdit.Controls.Add(Me.Panel13)
        Me.pnlEdit.Controls.Add(Me.Panel12)
        Me.pnlEdit.Controls.Add(Me.Panel11)
        Me.pnlEdit.Controls.Add(Me.Panel9)
        Me.pnlEdit.Controls.Add(Me.Panel3)
        Me.pnlEdit.Controls.Add(Me.Panel10)
        Me.pnlEdit.Controls.Add(Me.pnlTypeForm)
        Me.pnlEdit.Controls.Add(Me.pnlBasePakage)
        Me.pnlEdit.Controls.Add(Me.Panel15)
        Me.pnlEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlEdit.Location = New System.Drawing.Point(0, 28)
        Me.pnlEdit.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlEdit.Name = "pnlEdit"
        Me.pnlEdit.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlEdit.Size = New System.Drawing.Size(572, 357)
        Me.pnlEdit.TabIndex = 1
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.txtDescription)
        Me.Panel13.Controls.Add(Me.Label4)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(2, 307)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(568, 48)
        Me.Panel13.TabIndex = 9
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txtWareAddress)
        Me.Panel12.Controls.Add(Me.Label17)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(2, 282)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel12.Size = New System.Drawing.Size(568, 25)
        Me.Panel12.TabIndex = 8
        '
        'txtWareAddress
        '
        Me.txtWareAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWareAddress.Location = New System.Drawing.Point(2, 2)
        Me.txtWareAddress.Margin = New System.Windows.Forms.Padding(0)
        Me.txtWareAddress.MaxLength = 500
        Me.txtWareAddress.Name = "txtWareAddress"
        Me.txtWareAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWareAddress.Size = New System.Drawing.Size(470, 20)
        Me.txtWareAddress.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(472, 2)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 21)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "محل در انبار:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label8)
        Me.Panel11.Controls.Add(Me.txtOrderPoint)
        Me.Panel11.Controls.Add(Me.Label9)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(2, 257)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel11.Size = New System.Drawing.Size(568, 25)
        Me.Panel11.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label8.Location = New System.Drawing.Point(2, 2)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(374, 21)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "(واحد) اگر صفر باشد، كنترل نمی‌شود."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOrderPoint
        '
        Me.txtOrderPoint.AllowNegative = False
        Me.txtOrderPoint.AllowThousands = True
        Me.txtOrderPoint.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtOrderPoint.Location = New System.Drawing.Point(376, 2)
        Me.txtOrderPoint.Margin = New System.Windows.Forms.Padding(0)
        Me.txtOrderPoint.MaxLength = 12
        Me.txtOrderPoint.Name = "txtOrderPoint"
        Me.txtOrderPoint.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtOrderPoint.Size = New System.Drawing.Size(96, 20)
        Me.txtOrderPoint.TabIndex = 1
        Me.txtOrderPoint.Text = "0"
        Me.txtOrderPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOrderPoint.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(472, 2)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 21)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "نقطه سفارش:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Controls.Add(Me.txtMinimumIn)
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(2, 232)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel9.Size = New System.Drawing.Size(568, 25)
        Me.Panel9.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(2, 2)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(374, 21)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "(موجودی اعلام خطر) اگر صفر یا بیش از «نقطه سفارش» باشد، كنترل نمی‌شود."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMinimumIn
        '
        Me.txtMinimumIn.AllowNegative = False
        Me.txtMinimumIn.AllowThousands = True
        Me.txtMinimumIn.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtMinimumIn.Location = New System.Drawing.Point(376, 2)
        Me.txtMinimumIn.Margin = New System.Windows.Forms.Padding(0)
        Me.txtMinimumIn.MaxLength = 12
        Me.txtMinimumIn.Name = "txtMinimumIn"
        Me.txtMinimumIn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMinimumIn.Size = New System.Drawing.Size(96, 20)
        Me.txtMinimumIn.TabIndex = 1
        Me.txtMinimumIn.Text = "0"
        Me.txtMinimumIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMinimumIn.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(472, 2)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 21)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "حداقل موجودی:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Panel8)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(2, 102)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(568, 130)
        Me.Panel3.TabIndex = 5
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.txtStandardCode)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(200, 103)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel7.Size = New System.Drawing.Size(368, 25)
        Me.Panel7.TabIndex = 4
        '
        'txtStandardCode
        '
        Me.txtStandardCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtStandardCode.Location = New System.Drawing.Point(84, 2)
        Me.txtStandardCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtStandardCode.MaxLength = 20
        Me.txtStandardCode.Name = "txtStandardCode"
        Me.txtStandardCode.Size = New System.Drawing.Size(188, 20)
        Me.txtStandardCode.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(272, 2)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 21)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "شماره فنی:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtBarCode)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(200, 78)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel6.Size = New System.Drawing.Size(368, 25)
        Me.Panel6.TabIndex = 3
        '
        'txtBarCode
        '
        Me.txtBarCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtBarCode.Location = New System.Drawing.Point(84, 2)
        Me.txtBarCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtBarCode.MaxLength = 50
        Me.txtBarCode.Name = "txtBarCode"
        Me.txtBarCode.Size = New System.Drawing.Size(188, 20)
        Me.txtBarCode.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(272, 2)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 21)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "بار كد:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtIranCode)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(200, 53)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel5.Size = New System.Drawing.Size(368, 25)
        Me.Panel5.TabIndex = 2
        '
        'txtIranCode
        '
        Me.txtIranCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtIranCode.Location = New System.Drawing.Point(84, 2)
        Me.txtIranCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtIranCode.MaxLength = 20
        Me.txtIranCode.Name = "txtIranCode"
        Me.txtIranCode.Size = New System.Drawing.Size(188, 20)
        Me.txtIranCode.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(272, 2)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 21)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "شناسه کالا/خدمت:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label16)
        Me.Panel8.Controls.Add(Me.txtAvarez)
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Controls.Add(Me.cbUnitSecondary)
        Me.Panel8.Controls.Add(Me.Label24)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(200, 28)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel8.Size = New System.Drawing.Size(368, 25)
        Me.Panel8.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label16.Location = New System.Drawing.Point(12, 2)
        Me.Label16.Margin = New System.Windows.Forms.Padding(0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 21)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "%"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAvarez
        '
        Me.txtAvarez.AllowNegative = False
        Me.txtAvarez.AllowThousands = True
        Me.txtAvarez.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtAvarez.Location = New System.Drawing.Point(32, 2)
        Me.txtAvarez.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAvarez.MaxLength = 12
        Me.txtAvarez.Name = "txtAvarez"
        Me.txtAvarez.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAvarez.Size = New System.Drawing.Size(45, 20)
        Me.txtAvarez.TabIndex = 3
        Me.txtAvarez.Text = "0"
        Me.txtAvarez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAvarez.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(77, 2)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 21)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "عوارض:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbUnitSecondary
        '
        Me.cbUnitSecondary.BackColor = System.Drawing.SystemColors.Window
        Me.cbUnitSecondary.DisplayMember = "Title"
        Me.cbUnitSecondary.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUnitSecondary.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnitSecondary.Location = New System.Drawing.Point(122, 2)
        Me.cbUnitSecondary.Margin = New System.Windows.Forms.Padding(0)
        Me.cbUnitSecondary.Name = "cbUnitSecondary"
        Me.cbUnitSecondary.Size = New System.Drawing.Size(150, 21)
        Me.cbUnitSecondary.TabIndex = 1
        Me.cbUnitSecondary.ValueMember = "ID"
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(272, 2)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(94, 21)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "واحـد فرعی:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cbUnit)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(200, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(368, 28)
        Me.Panel2.TabIndex = 0
        '
        'cbUnit
        '
        Me.cbUnit.BackColor = System.Drawing.SystemColors.Window
        Me.cbUnit.DisplayMember = "Title"
        Me.cbUnit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnit.Location = New System.Drawing.Point(122, 2)
        Me.cbUnit.Margin = New System.Windows.Forms.Padding(0)
        Me.cbUnit.Name = "cbUnit"
        Me.cbUnit.Size = New System.Drawing.Size(150, 21)
        Me.cbUnit.TabIndex = 1
        Me.cbUnit.ValueMember = "ID"
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(272, 2)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 24)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "واحـد اصلی:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel4.Controls.Add(Me.cbStandardFormula)
        Me.Panel4.Controls.Add(Me.pnlKhoskKoni)
        Me.Panel4.Controls.Add(Me.cbMohasebehMostaghel)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 130)
        Me.Panel4.TabIndex = 5
        '
        'pnlKhoskKoni
        '
        Me.pnlKhoskKoni.Controls.Add(Me.txtOft)
        Me.pnlKhoskKoni.Controls.Add(Me.txtRotubatPayeh)
        Me.pnlKhoskKoni.Controls.Add(Label36)
        Me.pnlKhoskKoni.Controls.Add(Label34)
        Me.pnlKhoskKoni.Controls.Add(Label33)
        Me.pnlKhoskKoni.Controls.Add(Me.txtRotubatFasli)
        Me.pnlKhoskKoni.Controls.Add(Label35)
        Me.pnlKhoskKoni.Controls.Add(Label32)
        Me.pnlKhoskKoni.Controls.Add(Label37)
        Me.pnlKhoskKoni.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlKhoskKoni.Enabled = False
        Me.pnlKhoskKoni.Location = New System.Drawing.Point(0, 25)
        Me.pnlKhoskKoni.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKhoskKoni.Name = "pnlKhoskKoni"
        Me.pnlKhoskKoni.Size = New System.Drawing.Size(200, 80)
        Me.pnlKhoskKoni.TabIndex = 1
        '
        'cbStandardFormula
        '
        Me.cbStandardFormula.AutoSize = True
        Me.cbStandardFormula.BackColor = System.Drawing.Color.Transparent
        Me.cbStandardFormula.Checked = True
        Me.cbStandardFormula.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbStandardFormula.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbStandardFormula.Location = New System.Drawing.Point(0, 105)
        Me.cbStandardFormula.Margin = New System.Windows.Forms.Padding(0)
        Me.cbStandardFormula.Name = "cbStandardFormula"
        Me.cbStandardFormula.Size = New System.Drawing.Size(200, 21)
        Me.cbStandardFormula.TabIndex = 9
        Me.cbStandardFormula.Text = "محاسبه به روش استاندارد"
        Me.cbStandardFormula.UseVisualStyleBackColor = False
        '
        'txtOft
        '
        Me.txtOft.Location = New System.Drawing.Point(20, 54)
        Me.txtOft.Margin = New System.Windows.Forms.Padding(0)
        Me.txtOft.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtOft.Name = "txtOft"
        Me.txtOft.Size = New System.Drawing.Size(45, 20)
        Me.txtOft.TabIndex = 7
        Me.txtOft.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'txtRotubatPayeh
        '
        Me.txtRotubatPayeh.Location = New System.Drawing.Point(20, 28)
        Me.txtRotubatPayeh.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRotubatPayeh.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtRotubatPayeh.Name = "txtRotubatPayeh"
        Me.txtRotubatPayeh.Size = New System.Drawing.Size(45, 20)
        Me.txtRotubatPayeh.TabIndex = 4
        Me.txtRotubatPayeh.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'txtRotubatFasli
        '
        Me.txtRotubatFasli.Location = New System.Drawing.Point(20, 2)
        Me.txtRotubatFasli.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRotubatFasli.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtRotubatFasli.Name = "txtRotubatFasli"
        Me.txtRotubatFasli.Size = New System.Drawing.Size(45, 20)
        Me.txtRotubatFasli.TabIndex = 1
        Me.txtRotubatFasli.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'cbMohasebehMostaghel
        '
        Me.cbMohasebehMostaghel.BackColor = System.Drawing.Color.Transparent
        Me.cbMohasebehMostaghel.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbMohasebehMostaghel.Location = New System.Drawing.Point(0, 0)
        Me.cbMohasebehMostaghel.Margin = New System.Windows.Forms.Padding(0)
        Me.cbMohasebehMostaghel.Name = "cbMohasebehMostaghel"
        Me.cbMohasebehMostaghel.Size = New System.Drawing.Size(200, 25)
        Me.cbMohasebehMostaghel.TabIndex = 0
        Me.cbMohasebehMostaghel.Text = "محاسبه خشک كنی مستقل"
        Me.cbMohasebehMostaghel.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label13)
        Me.Panel10.Controls.Add(Me.txtPriceSell)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.Label2)
        Me.Panel10.Controls.Add(Me.txtPrice)
        Me.Panel10.Controls.Add(Me.Label3)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(2, 77)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel10.Size = New System.Drawing.Size(568, 25)
        Me.Panel10.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label13.Location = New System.Drawing.Point(-2, 2)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 21)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "(ریال)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceSell
        '
        Me.txtPriceSell.AllowNegative = False
        Me.txtPriceSell.AllowThousands = True
        Me.txtPriceSell.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtPriceSell.Location = New System.Drawing.Point(38, 2)
        Me.txtPriceSell.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPriceSell.MaxLength = 12
        Me.txtPriceSell.Name = "txtPriceSell"
        Me.txtPriceSell.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPriceSell.Size = New System.Drawing.Size(150, 20)
        Me.txtPriceSell.TabIndex = 4
        Me.txtPriceSell.Text = "0"
        Me.txtPriceSell.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPriceSell.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(188, 2)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 21)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "فـی فروش:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(282, 2)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "(ریال)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTypeForm
        '
        Me.pnlTypeForm.Controls.Add(Me.cbPhisics)
        Me.pnlTypeForm.Controls.Add(Me.Label21)
        Me.pnlTypeForm.Controls.Add(Me.cbType)
        Me.pnlTypeForm.Controls.Add(Me.Label20)
        Me.pnlTypeForm.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTypeForm.Location = New System.Drawing.Point(2, 52)
        Me.pnlTypeForm.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTypeForm.Name = "pnlTypeForm"
        Me.pnlTypeForm.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlTypeForm.Size = New System.Drawing.Size(568, 25)
        Me.pnlTypeForm.TabIndex = 3
        '
        'cbPhisics
        '
        Me.cbPhisics.BackColor = System.Drawing.SystemColors.Window
        Me.cbPhisics.DisplayMember = "Title"
        Me.cbPhisics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbPhisics.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPhisics.Location = New System.Drawing.Point(2, 2)
        Me.cbPhisics.Margin = New System.Windows.Forms.Padding(0)
        Me.cbPhisics.Name = "cbPhisics"
        Me.cbPhisics.Size = New System.Drawing.Size(188, 21)
        Me.cbPhisics.TabIndex = 3
        Me.cbPhisics.ValueMember = "ID"
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(190, 2)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 21)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "فرم فیزیکی:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbType
        '
        Me.cbType.BackColor = System.Drawing.SystemColors.Window
        Me.cbType.DisplayMember = "Title"
        Me.cbType.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbType.Location = New System.Drawing.Point(284, 2)
        Me.cbType.Margin = New System.Windows.Forms.Padding(0)
        Me.cbType.Name = "cbType"
        Me.cbType.Size = New System.Drawing.Size(188, 21)
        Me.cbType.TabIndex = 1
        Me.cbType.ValueMember = "ID"
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(472, 2)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 21)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "نوع محصول:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlBasePakage
        '
        Me.pnlBasePakage.Controls.Add(Me.cbPakage)
        Me.pnlBasePakage.Controls.Add(Me.Label23)
        Me.pnlBasePakage.Controls.Add(Me.cbBase)
        Me.pnlBasePakage.Controls.Add(Me.Label22)
        Me.pnlBasePakage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBasePakage.Location = New System.Drawing.Point(2, 27)
        Me.pnlBasePakage.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBasePakage.Name = "pnlBasePakage"
        Me.pnlBasePakage.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlBasePakage.Size = New System.Drawing.Size(568, 25)
        Me.pnlBasePakage.TabIndex = 2
        '
        'cbPakage
        '
        Me.cbPakage.BackColor = System.Drawing.SystemColors.Window
        Me.cbPakage.DisplayMember = "Title"
        Me.cbPakage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbPakage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPakage.Location = New System.Drawing.Point(2, 2)
        Me.cbPakage.Margin = New System.Windows.Forms.Padding(0)
        Me.cbPakage.Name = "cbPakage"
        Me.cbPakage.Size = New System.Drawing.Size(188, 21)
        Me.cbPakage.TabIndex = 3
        Me.cbPakage.ValueMember = "ID"
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(190, 2)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 21)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "نوع بسته بندی:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbBase
        '
        Me.cbBase.BackColor = System.Drawing.SystemColors.Window
        Me.cbBase.DisplayMember = "Title"
        Me.cbBase.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbBase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBase.Location = New System.Drawing.Point(284, 2)
        Me.cbBase.Margin = New System.Windows.Forms.Padding(0)
        Me.cbBase.Name = "cbBase"
        Me.cbBase.Size = New System.Drawing.Size(188, 21)
        Me.cbBase.TabIndex = 1
        Me.cbBase.ValueMember = "ID"
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(472, 2)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(94, 21)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "منشاء محصول:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.txtName)
        Me.Panel15.Controls.Add(Me.Label18)
        Me.Panel15.Controls.Add(Me.Label19)
        Me.Panel15.Controls.Add(Me.txtCode)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(2, 2)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel15.Size = New System.Drawing.Size(568, 25)
        Me.Panel15.TabIndex = 1
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Location = New System.Drawing.Point(182, 2)
        Me.txtName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(290, 20)
        Me.txtName.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(472, 2)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 21)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "نام محصول:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(102, 2)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 21)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "کد محصول:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCode
        '
        Me.txtCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCode.Location = New System.Drawing.Point(2, 2)
        Me.txtCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCode.MaxLength = 9
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(100, 20)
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
        Me.miUpdate.Text = "تایید (ذخیره)  F2"
        '
        'miEnd
        '
        Me.miEnd.Index = 1
        Me.miEnd.Text = "انصراف           Esc"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblCode)
        Me.Panel1.Controls.Add(Me.lblAccount)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Panel1.Size = New System.Drawing.Size(572, 28)
        Me.Panel1.TabIndex = 0
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCode.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.Location = New System.Drawing.Point(366, 3)
        Me.lblCode.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(73, 23)
        Me.lblCode.TabIndex = 2
        Me.lblCode.Text = "كد حساب"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAccount
        '
        Me.lblAccount.AutoSize = True
        Me.lblAccount.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAccount.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccount.Location = New System.Drawing.Point(439, 3)
        Me.lblAccount.Margin = New System.Windows.Forms.Padding(0)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(73, 21)
        Me.lblAccount.TabIndex = 1
        Me.lblAccount.Text = "نام حساب"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(512, 3)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "حساب:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnShowImages
        '
        Me.btnShowImages.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShowImages.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnShowImages.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnShowImages.Location = New System.Drawing.Point(254, 2)
        Me.btnShowImages.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowImages.Name = "btnShowImages"
        Me.btnShowImages.Size = New System.Drawing.Size(158, 26)
        Me.btnShowImages.TabIndex = 2
        Me.btnShowImages.Text = "‌ن&مایش فایل‌های مرتبط"
        Me.btnShowImages.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'pnlKeys
        '
        Me.pnlKeys.Controls.Add(Me.btnShowImages)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Controls.Add(Me.btnDelete)
        Me.pnlKeys.Controls.Add(Me.btnUpdate)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(0, 385)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(20, 2, 20, 2)
        Me.pnlKeys.Size = New System.Drawing.Size(572, 30)
        Me.pnlKeys.TabIndex = 2
        '
        'btnDelete
        '
        Me.btnDelete.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDelete.Location = New System.Drawing.Point(412, 2)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(70, 26)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "ح&ذف"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ErrMain
        '
        Me.ErrMain.ContainerControl = Me
        Me.ErrMain.RightToLeft = True
        '
        'AccWarehouseInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(572, 415)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.pnlEdit)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlKeys)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 900)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(54, 80)
        Me.Name = "AccWarehouseInfo"
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(600, 900)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "اطلاعات تكمیلی حساب - انبار"
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEdit.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlKhoskKoni.ResumeLayout(False)
        Me.pnlKhoskKoni.PerformLayout()
        CType(Me.txtOft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRotubatPayeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRotubatFasli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.pnlTypeForm.ResumeLayout(False)
        Me.pnlBasePakage.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.btnShowImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKeys.ResumeLayout(False)
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
