<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectAccounts
    Inherits BaseForm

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
        Me.ac01 = New AccAccountFull()
        Me.ac02 = New AccAccountFull()
        Me.ac03 = New AccAccountFull()
        Me.ac04 = New AccAccountFull()
        Me.ac05 = New AccAccountFull()
        Me.ac06 = New AccAccountFull()
        Me.ac07 = New AccAccountFull()
        Me.ac08 = New AccAccountFull()
        Me.ac09 = New AccAccountFull()
        Me.ac10 = New AccAccountFull()
        Me.ac11 = New AccAccountFull()
        Me.ac12 = New AccAccountFull()
        Me.ac14 = New AccAccountFull()
        Me.ac13 = New AccAccountFull()
        Me.pnlKeys = New System.Windows.Forms.Panel()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.pnlKeys.SuspendLayout()
        Me.SuspendLayout()
        '
        'ac01
        '
        Me.ac01.AccTotal = Nothing
        Me.ac01.AccType = -1
        Me.ac01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac01.AutohideButtons = False
        Me.ac01.BackColor = System.Drawing.SystemColors.Control
        Me.ac01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac01.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac01.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac01.ControlIDs = Nothing
        Me.ac01.Detail1IDs = Nothing
        Me.ac01.Detail2IDs = Nothing
        Me.ac01.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac01.Location = New System.Drawing.Point(5, 4)
        Me.ac01.Name = "ac01"
        Me.ac01.ReadOnly = False
        Me.ac01.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac01.RemaiderLabel = "مانده:"
        Me.ac01.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac01.SelectedRow = Nothing
        Me.ac01.SelectionLevel = 0
        Me.ac01.SelectLeaf = False
        Me.ac01.SellectType = AccTypes.AccSellectType.Full
        Me.ac01.ShowList = True
        Me.ac01.ShowRemainder = False
        Me.ac01.ShowSellectType = False
        Me.ac01.Size = New System.Drawing.Size(522, 27)
        Me.ac01.TabIndex = 2
        Me.ac01.TotalIDs = Nothing
        '
        'ac02
        '
        Me.ac02.AccTotal = Nothing
        Me.ac02.AccType = -1
        Me.ac02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac02.AutohideButtons = False
        Me.ac02.BackColor = System.Drawing.SystemColors.Control
        Me.ac02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac02.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac02.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac02.ControlIDs = Nothing
        Me.ac02.Detail1IDs = Nothing
        Me.ac02.Detail2IDs = Nothing
        Me.ac02.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac02.Location = New System.Drawing.Point(5, 31)
        Me.ac02.Name = "ac02"
        Me.ac02.ReadOnly = False
        Me.ac02.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac02.RemaiderLabel = "مانده:"
        Me.ac02.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac02.SelectedRow = Nothing
        Me.ac02.SelectionLevel = 0
        Me.ac02.SelectLeaf = False
        Me.ac02.SellectType = AccTypes.AccSellectType.Full
        Me.ac02.ShowList = True
        Me.ac02.ShowRemainder = False
        Me.ac02.ShowSellectType = False
        Me.ac02.Size = New System.Drawing.Size(522, 27)
        Me.ac02.TabIndex = 4
        Me.ac02.TotalIDs = Nothing
        '
        'ac03
        '
        Me.ac03.AccTotal = Nothing
        Me.ac03.AccType = -1
        Me.ac03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac03.AutohideButtons = False
        Me.ac03.BackColor = System.Drawing.SystemColors.Control
        Me.ac03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac03.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac03.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac03.ControlIDs = Nothing
        Me.ac03.Detail1IDs = Nothing
        Me.ac03.Detail2IDs = Nothing
        Me.ac03.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac03.Location = New System.Drawing.Point(5, 58)
        Me.ac03.Name = "ac03"
        Me.ac03.ReadOnly = False
        Me.ac03.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac03.RemaiderLabel = "مانده:"
        Me.ac03.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac03.SelectedRow = Nothing
        Me.ac03.SelectionLevel = 0
        Me.ac03.SelectLeaf = False
        Me.ac03.SellectType = AccTypes.AccSellectType.Full
        Me.ac03.ShowList = True
        Me.ac03.ShowRemainder = False
        Me.ac03.ShowSellectType = False
        Me.ac03.Size = New System.Drawing.Size(522, 27)
        Me.ac03.TabIndex = 6
        Me.ac03.TotalIDs = Nothing
        '
        'ac04
        '
        Me.ac04.AccTotal = Nothing
        Me.ac04.AccType = -1
        Me.ac04.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac04.AutohideButtons = False
        Me.ac04.BackColor = System.Drawing.SystemColors.Control
        Me.ac04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac04.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac04.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac04.ControlIDs = Nothing
        Me.ac04.Detail1IDs = Nothing
        Me.ac04.Detail2IDs = Nothing
        Me.ac04.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac04.Location = New System.Drawing.Point(5, 85)
        Me.ac04.Name = "ac04"
        Me.ac04.ReadOnly = False
        Me.ac04.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac04.RemaiderLabel = "مانده:"
        Me.ac04.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac04.SelectedRow = Nothing
        Me.ac04.SelectionLevel = 0
        Me.ac04.SelectLeaf = False
        Me.ac04.SellectType = AccTypes.AccSellectType.Full
        Me.ac04.ShowList = True
        Me.ac04.ShowRemainder = False
        Me.ac04.ShowSellectType = False
        Me.ac04.Size = New System.Drawing.Size(522, 27)
        Me.ac04.TabIndex = 8
        Me.ac04.TotalIDs = Nothing
        '
        'ac05
        '
        Me.ac05.AccTotal = Nothing
        Me.ac05.AccType = -1
        Me.ac05.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac05.AutohideButtons = False
        Me.ac05.BackColor = System.Drawing.SystemColors.Control
        Me.ac05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac05.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac05.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac05.ControlIDs = Nothing
        Me.ac05.Detail1IDs = Nothing
        Me.ac05.Detail2IDs = Nothing
        Me.ac05.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac05.Location = New System.Drawing.Point(5, 112)
        Me.ac05.Name = "ac05"
        Me.ac05.ReadOnly = False
        Me.ac05.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac05.RemaiderLabel = "مانده:"
        Me.ac05.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac05.SelectedRow = Nothing
        Me.ac05.SelectionLevel = 0
        Me.ac05.SelectLeaf = False
        Me.ac05.SellectType = AccTypes.AccSellectType.Full
        Me.ac05.ShowList = True
        Me.ac05.ShowRemainder = False
        Me.ac05.ShowSellectType = False
        Me.ac05.Size = New System.Drawing.Size(522, 27)
        Me.ac05.TabIndex = 10
        Me.ac05.TotalIDs = Nothing
        '
        'ac06
        '
        Me.ac06.AccTotal = Nothing
        Me.ac06.AccType = -1
        Me.ac06.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac06.AutohideButtons = False
        Me.ac06.BackColor = System.Drawing.SystemColors.Control
        Me.ac06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac06.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac06.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac06.ControlIDs = Nothing
        Me.ac06.Detail1IDs = Nothing
        Me.ac06.Detail2IDs = Nothing
        Me.ac06.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac06.Location = New System.Drawing.Point(5, 139)
        Me.ac06.Name = "ac06"
        Me.ac06.ReadOnly = False
        Me.ac06.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac06.RemaiderLabel = "مانده:"
        Me.ac06.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac06.SelectedRow = Nothing
        Me.ac06.SelectionLevel = 0
        Me.ac06.SelectLeaf = False
        Me.ac06.SellectType = AccTypes.AccSellectType.Full
        Me.ac06.ShowList = True
        Me.ac06.ShowRemainder = False
        Me.ac06.ShowSellectType = False
        Me.ac06.Size = New System.Drawing.Size(522, 27)
        Me.ac06.TabIndex = 12
        Me.ac06.TotalIDs = Nothing
        '
        'ac07
        '
        Me.ac07.AccTotal = Nothing
        Me.ac07.AccType = -1
        Me.ac07.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac07.AutohideButtons = False
        Me.ac07.BackColor = System.Drawing.SystemColors.Control
        Me.ac07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac07.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac07.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac07.ControlIDs = Nothing
        Me.ac07.Detail1IDs = Nothing
        Me.ac07.Detail2IDs = Nothing
        Me.ac07.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac07.Location = New System.Drawing.Point(5, 166)
        Me.ac07.Name = "ac07"
        Me.ac07.ReadOnly = False
        Me.ac07.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac07.RemaiderLabel = "مانده:"
        Me.ac07.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac07.SelectedRow = Nothing
        Me.ac07.SelectionLevel = 0
        Me.ac07.SelectLeaf = False
        Me.ac07.SellectType = AccTypes.AccSellectType.Full
        Me.ac07.ShowList = True
        Me.ac07.ShowRemainder = False
        Me.ac07.ShowSellectType = False
        Me.ac07.Size = New System.Drawing.Size(522, 27)
        Me.ac07.TabIndex = 14
        Me.ac07.TotalIDs = Nothing
        '
        'ac08
        '
        Me.ac08.AccTotal = Nothing
        Me.ac08.AccType = -1
        Me.ac08.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac08.AutohideButtons = False
        Me.ac08.BackColor = System.Drawing.SystemColors.Control
        Me.ac08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac08.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac08.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac08.ControlIDs = Nothing
        Me.ac08.Detail1IDs = Nothing
        Me.ac08.Detail2IDs = Nothing
        Me.ac08.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac08.Location = New System.Drawing.Point(5, 193)
        Me.ac08.Name = "ac08"
        Me.ac08.ReadOnly = False
        Me.ac08.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac08.RemaiderLabel = "مانده:"
        Me.ac08.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac08.SelectedRow = Nothing
        Me.ac08.SelectionLevel = 0
        Me.ac08.SelectLeaf = False
        Me.ac08.SellectType = AccTypes.AccSellectType.Full
        Me.ac08.ShowList = True
        Me.ac08.ShowRemainder = False
        Me.ac08.ShowSellectType = False
        Me.ac08.Size = New System.Drawing.Size(522, 27)
        Me.ac08.TabIndex = 16
        Me.ac08.TotalIDs = Nothing
        '
        'ac09
        '
        Me.ac09.AccTotal = Nothing
        Me.ac09.AccType = -1
        Me.ac09.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac09.AutohideButtons = False
        Me.ac09.BackColor = System.Drawing.SystemColors.Control
        Me.ac09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac09.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac09.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac09.ControlIDs = Nothing
        Me.ac09.Detail1IDs = Nothing
        Me.ac09.Detail2IDs = Nothing
        Me.ac09.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac09.Location = New System.Drawing.Point(5, 220)
        Me.ac09.Name = "ac09"
        Me.ac09.ReadOnly = False
        Me.ac09.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac09.RemaiderLabel = "مانده:"
        Me.ac09.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac09.SelectedRow = Nothing
        Me.ac09.SelectionLevel = 0
        Me.ac09.SelectLeaf = False
        Me.ac09.SellectType = AccTypes.AccSellectType.Full
        Me.ac09.ShowList = True
        Me.ac09.ShowRemainder = False
        Me.ac09.ShowSellectType = False
        Me.ac09.Size = New System.Drawing.Size(522, 27)
        Me.ac09.TabIndex = 18
        Me.ac09.TotalIDs = Nothing
        '
        'ac10
        '
        Me.ac10.AccTotal = Nothing
        Me.ac10.AccType = -1
        Me.ac10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac10.AutohideButtons = False
        Me.ac10.BackColor = System.Drawing.SystemColors.Control
        Me.ac10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac10.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac10.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac10.ControlIDs = Nothing
        Me.ac10.Detail1IDs = Nothing
        Me.ac10.Detail2IDs = Nothing
        Me.ac10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac10.Location = New System.Drawing.Point(5, 247)
        Me.ac10.Name = "ac10"
        Me.ac10.ReadOnly = False
        Me.ac10.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac10.RemaiderLabel = "مانده:"
        Me.ac10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac10.SelectedRow = Nothing
        Me.ac10.SelectionLevel = 0
        Me.ac10.SelectLeaf = False
        Me.ac10.SellectType = AccTypes.AccSellectType.Full
        Me.ac10.ShowList = True
        Me.ac10.ShowRemainder = False
        Me.ac10.ShowSellectType = False
        Me.ac10.Size = New System.Drawing.Size(522, 27)
        Me.ac10.TabIndex = 20
        Me.ac10.TotalIDs = Nothing
        '
        'ac11
        '
        Me.ac11.AccTotal = Nothing
        Me.ac11.AccType = -1
        Me.ac11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac11.AutohideButtons = False
        Me.ac11.BackColor = System.Drawing.SystemColors.Control
        Me.ac11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac11.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac11.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac11.ControlIDs = Nothing
        Me.ac11.Detail1IDs = Nothing
        Me.ac11.Detail2IDs = Nothing
        Me.ac11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac11.Location = New System.Drawing.Point(5, 274)
        Me.ac11.Name = "ac11"
        Me.ac11.ReadOnly = False
        Me.ac11.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac11.RemaiderLabel = "مانده:"
        Me.ac11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac11.SelectedRow = Nothing
        Me.ac11.SelectionLevel = 0
        Me.ac11.SelectLeaf = False
        Me.ac11.SellectType = AccTypes.AccSellectType.Full
        Me.ac11.ShowList = True
        Me.ac11.ShowRemainder = False
        Me.ac11.ShowSellectType = False
        Me.ac11.Size = New System.Drawing.Size(522, 27)
        Me.ac11.TabIndex = 22
        Me.ac11.TotalIDs = Nothing
        '
        'ac12
        '
        Me.ac12.AccTotal = Nothing
        Me.ac12.AccType = -1
        Me.ac12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac12.AutohideButtons = False
        Me.ac12.BackColor = System.Drawing.SystemColors.Control
        Me.ac12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac12.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac12.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac12.ControlIDs = Nothing
        Me.ac12.Detail1IDs = Nothing
        Me.ac12.Detail2IDs = Nothing
        Me.ac12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac12.Location = New System.Drawing.Point(5, 301)
        Me.ac12.Name = "ac12"
        Me.ac12.ReadOnly = False
        Me.ac12.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac12.RemaiderLabel = "مانده:"
        Me.ac12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac12.SelectedRow = Nothing
        Me.ac12.SelectionLevel = 0
        Me.ac12.SelectLeaf = False
        Me.ac12.SellectType = AccTypes.AccSellectType.Full
        Me.ac12.ShowList = True
        Me.ac12.ShowRemainder = False
        Me.ac12.ShowSellectType = False
        Me.ac12.Size = New System.Drawing.Size(522, 27)
        Me.ac12.TabIndex = 24
        Me.ac12.TotalIDs = Nothing
        '
        'ac14
        '
        Me.ac14.AccTotal = Nothing
        Me.ac14.AccType = -1
        Me.ac14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac14.AutohideButtons = False
        Me.ac14.BackColor = System.Drawing.SystemColors.Control
        Me.ac14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac14.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac14.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac14.ControlIDs = Nothing
        Me.ac14.Detail1IDs = Nothing
        Me.ac14.Detail2IDs = Nothing
        Me.ac14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac14.Location = New System.Drawing.Point(5, 355)
        Me.ac14.Name = "ac14"
        Me.ac14.ReadOnly = False
        Me.ac14.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac14.RemaiderLabel = "مانده:"
        Me.ac14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac14.SelectedRow = Nothing
        Me.ac14.SelectionLevel = 0
        Me.ac14.SelectLeaf = False
        Me.ac14.SellectType = AccTypes.AccSellectType.Full
        Me.ac14.ShowList = True
        Me.ac14.ShowRemainder = False
        Me.ac14.ShowSellectType = False
        Me.ac14.Size = New System.Drawing.Size(522, 27)
        Me.ac14.TabIndex = 28
        Me.ac14.TotalIDs = Nothing
        '
        'ac13
        '
        Me.ac13.AccTotal = Nothing
        Me.ac13.AccType = -1
        Me.ac13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac13.AutohideButtons = False
        Me.ac13.BackColor = System.Drawing.SystemColors.Control
        Me.ac13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ac13.CodeType = AccTypes.CodeTypes.AccCode
        Me.ac13.CommType = AccTypes.CommitteeType1.ctNone
        Me.ac13.ControlIDs = Nothing
        Me.ac13.Detail1IDs = Nothing
        Me.ac13.Detail2IDs = Nothing
        Me.ac13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ac13.Location = New System.Drawing.Point(5, 328)
        Me.ac13.Name = "ac13"
        Me.ac13.ReadOnly = False
        Me.ac13.Remaider = New Decimal(New Integer() {12345, 0, 0, 0})
        Me.ac13.RemaiderLabel = "مانده:"
        Me.ac13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac13.SelectedRow = Nothing
        Me.ac13.SelectionLevel = 0
        Me.ac13.SelectLeaf = False
        Me.ac13.SellectType = AccTypes.AccSellectType.Full
        Me.ac13.ShowList = True
        Me.ac13.ShowRemainder = False
        Me.ac13.ShowSellectType = False
        Me.ac13.Size = New System.Drawing.Size(522, 27)
        Me.ac13.TabIndex = 26
        Me.ac13.TotalIDs = Nothing
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlKeys.Controls.Add(Me.btnEnd)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(2, 385)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Size = New System.Drawing.Size(552, 40)
        Me.pnlKeys.TabIndex = 30
        '
        'btnEnd
        '
        Me.btnEnd.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnEnd.BackColor = System.Drawing.SystemColors.Control
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEnd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEnd.Location = New System.Drawing.Point(236, 3)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(81, 33)
        Me.btnEnd.TabIndex = 0
        Me.btnEnd.Text = "پايا&ن"
        Me.btnEnd.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(524, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 27)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(524, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 27)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "2"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(524, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 27)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "3"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.Location = New System.Drawing.Point(524, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 27)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "4"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(524, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 27)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "5"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(524, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 27)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "6"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label9.Location = New System.Drawing.Point(524, 166)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 27)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "7"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.Location = New System.Drawing.Point(524, 193)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 27)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "8"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.Location = New System.Drawing.Point(524, 220)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 27)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "9"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label15.Location = New System.Drawing.Point(524, 247)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 27)
        Me.Label15.TabIndex = 43
        Me.Label15.Text = "10"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label16.Location = New System.Drawing.Point(524, 274)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 27)
        Me.Label16.TabIndex = 44
        Me.Label16.Text = "11"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label17.Location = New System.Drawing.Point(524, 301)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 27)
        Me.Label17.TabIndex = 45
        Me.Label17.Text = "12"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.Location = New System.Drawing.Point(524, 328)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 27)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "13"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label19.Location = New System.Drawing.Point(524, 355)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 27)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "14"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectAccounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(556, 428)
        Me.Controls.Add(Me.pnlKeys)
        Me.Controls.Add(Me.ac14)
        Me.Controls.Add(Me.ac13)
        Me.Controls.Add(Me.ac12)
        Me.Controls.Add(Me.ac11)
        Me.Controls.Add(Me.ac10)
        Me.Controls.Add(Me.ac09)
        Me.Controls.Add(Me.ac08)
        Me.Controls.Add(Me.ac07)
        Me.Controls.Add(Me.ac06)
        Me.Controls.Add(Me.ac05)
        Me.Controls.Add(Me.ac04)
        Me.Controls.Add(Me.ac03)
        Me.Controls.Add(Me.ac02)
        Me.Controls.Add(Me.ac01)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "SelectAccounts"
        Me.Padding = New System.Windows.Forms.Padding(2, 1, 2, 3)
        Me.Text = "انتخاب حساب"
        Me.pnlKeys.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ac01 As AccAccountFull
    Friend WithEvents ac02 As AccAccountFull
    Friend WithEvents ac03 As AccAccountFull
    Friend WithEvents ac04 As AccAccountFull
    Friend WithEvents ac05 As AccAccountFull
    Friend WithEvents ac06 As AccAccountFull
    Friend WithEvents ac07 As AccAccountFull
    Friend WithEvents ac08 As AccAccountFull
    Friend WithEvents ac09 As AccAccountFull
    Friend WithEvents ac10 As AccAccountFull
    Friend WithEvents ac11 As AccAccountFull
    Friend WithEvents ac12 As AccAccountFull
    Friend WithEvents ac14 As AccAccountFull
    Friend WithEvents ac13 As AccAccountFull
    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label

End Class
