Imports DorraTia
Partial Public Class BalancePanel
    Inherits AccWin.AccTools.BaseFormRad

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Dim PersianDate2 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Me.pnlKeys = New Telerik.WinControls.UI.RadPanel()
        Me.btnPrintContinues = New Telerik.WinControls.UI.RadButton()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnShow = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.rbByAll = New Telerik.WinControls.UI.RadRadioButton()
        Me.pnlByDocNo = New System.Windows.Forms.Panel()
        Me.txtDocTo = New DorraTia.azNumericUpDown()
        Me.Label3 = New Telerik.WinControls.UI.RadLabel()
        Me.txtDocFrom = New DorraTia.azNumericUpDown()
        Me.Label4 = New Telerik.WinControls.UI.RadLabel()
        Me.pnlByDate = New System.Windows.Forms.Panel()
        Me.txtDateTo = New AccWin.AccTools.AccDateFull()
        Me.Label = New Telerik.WinControls.UI.RadLabel()
        Me.txtDateFrom = New AccWin.AccTools.AccDateFull()
        Me.Label1 = New Telerik.WinControls.UI.RadLabel()
        Me.rbByDocNo = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbByDate = New Telerik.WinControls.UI.RadRadioButton()
        Me.cmMain = New System.Windows.Forms.ContextMenu()
        Me.miShow = New System.Windows.Forms.MenuItem()
        Me.miPrint = New System.Windows.Forms.MenuItem()
        Me.daBalanceReport = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection()
        Me.daBalanceReportInitial = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommandInitial = New System.Data.SqlClient.SqlCommand()
        Me.cbShowAll = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbInitial = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbTerminator = New Telerik.WinControls.UI.RadCheckBox()
        Me.cbPermanent = New Telerik.WinControls.UI.RadCheckBox()
        Me.GroupBox3 = New Telerik.WinControls.UI.RadGroupBox()
        Me.cbNote = New Telerik.WinControls.UI.RadCheckBox()
        Me.acAccount = New AccWin.AccTools.AccAccountFull()
        Me.cbShowSum = New Telerik.WinControls.UI.RadCheckBox()
        Me.Label8 = New Telerik.WinControls.UI.RadLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cb6Col = New Telerik.WinControls.UI.RadCheckBox()
        Me.pnlList = New System.Windows.Forms.Panel()
        Me.Label9 = New Telerik.WinControls.UI.RadLabel()
        Me.cbCurYear = New Telerik.WinControls.UI.RadCheckBox()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tpMain = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbShowLastLevel = New Telerik.WinControls.UI.RadCheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tpUnit = New System.Windows.Forms.TabPage()
        Me.tpCostCenter = New System.Windows.Forms.TabPage()
        Me.pnlProjectOption = New System.Windows.Forms.Panel()
        Me.rbProjectNaDar = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbProjectDar = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbProjectRange = New Telerik.WinControls.UI.RadRadioButton()
        Me.pnlCostCenterOption = New System.Windows.Forms.Panel()
        Me.rbCostCenterNaDar = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbCostCenterDar = New Telerik.WinControls.UI.RadRadioButton()
        Me.rbCostCenterRange = New Telerik.WinControls.UI.RadRadioButton()
        Me.pnlProjectTo = New System.Windows.Forms.Panel()
        Me.acProjectTo = New AccWin.AccTools.AccAccountFull()
        Me.lblProjectTo = New Telerik.WinControls.UI.RadLabel()
        Me.pnlProjectFrom = New System.Windows.Forms.Panel()
        Me.acProjectFrom = New AccWin.AccTools.AccAccountFull()
        Me.lblProjectFrom = New Telerik.WinControls.UI.RadLabel()
        Me.pnlCostCenterTo = New System.Windows.Forms.Panel()
        Me.acCostCenterTo = New AccWin.AccTools.AccAccountFull()
        Me.lblCostCenterTo = New Telerik.WinControls.UI.RadLabel()
        Me.pnlCostCenterFrom = New System.Windows.Forms.Panel()
        Me.acCostCenterFrom = New AccWin.AccTools.AccAccountFull()
        Me.lblCostCenterFrom = New Telerik.WinControls.UI.RadLabel()
        Me.RadThemeManager1 = New Telerik.WinControls.RadThemeManager()
        CType(Me.pnlKeys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKeys.SuspendLayout()
        CType(Me.btnPrintContinues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbByAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlByDocNo.SuspendLayout()
        CType(Me.txtDocTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlByDate.SuspendLayout()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbByDocNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbByDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbShowAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbInitial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTerminator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPermanent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.cbNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbShowSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb6Col, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCurYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcMain.SuspendLayout()
        Me.tpMain.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.cbShowLastLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tpUnit.SuspendLayout()
        Me.tpCostCenter.SuspendLayout()
        Me.pnlProjectOption.SuspendLayout()
        CType(Me.rbProjectNaDar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbProjectDar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbProjectRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCostCenterOption.SuspendLayout()
        CType(Me.rbCostCenterNaDar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbCostCenterDar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbCostCenterRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProjectTo.SuspendLayout()
        CType(Me.lblProjectTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProjectFrom.SuspendLayout()
        CType(Me.lblProjectFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCostCenterTo.SuspendLayout()
        CType(Me.lblCostCenterTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCostCenterFrom.SuspendLayout()
        CType(Me.lblCostCenterFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlKeys.Controls.Add(Me.btnPrintContinues)
        Me.pnlKeys.Controls.Add(Me.btnPrint)
        Me.pnlKeys.Controls.Add(Me.btnShow)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(5, 359)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(20, 3, 20, 3)
        Me.pnlKeys.Size = New System.Drawing.Size(632, 35)
        Me.pnlKeys.TabIndex = 1
        '
        'btnPrintContinues
        '
        Me.btnPrintContinues.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrintContinues.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintContinues.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrintContinues.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrintContinues.Location = New System.Drawing.Point(303, 3)
        Me.btnPrintContinues.Name = "btnPrintContinues"
        Me.btnPrintContinues.Size = New System.Drawing.Size(103, 29)
        Me.btnPrintContinues.TabIndex = 0
        Me.btnPrintContinues.Text = "چاپ پیو&سته"
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrint.Location = New System.Drawing.Point(406, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 29)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "F11 - چ&اپ"
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.SystemColors.Control
        Me.btnShow.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnShow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnShow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnShow.Location = New System.Drawing.Point(509, 3)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(103, 29)
        Me.btnShow.TabIndex = 0
        Me.btnShow.Text = "F10 - ن&مایش"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(20, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 29)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "ا&نصراف"
        '
        'rbByAll
        '
        Me.rbByAll.AutoSize = False
        Me.rbByAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbByAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbByAll.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rbByAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByAll.Location = New System.Drawing.Point(5, 5)
        Me.rbByAll.Name = "rbByAll"
        Me.rbByAll.Size = New System.Drawing.Size(614, 30)
        Me.rbByAll.TabIndex = 0
        Me.rbByAll.Text = "ه&مه"
        Me.rbByAll.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'pnlByDocNo
        '
        Me.pnlByDocNo.Controls.Add(Me.txtDocTo)
        Me.pnlByDocNo.Controls.Add(Me.Label3)
        Me.pnlByDocNo.Controls.Add(Me.txtDocFrom)
        Me.pnlByDocNo.Controls.Add(Me.Label4)
        Me.pnlByDocNo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlByDocNo.Location = New System.Drawing.Point(5, 136)
        Me.pnlByDocNo.Name = "pnlByDocNo"
        Me.pnlByDocNo.Padding = New System.Windows.Forms.Padding(3, 3, 50, 3)
        Me.pnlByDocNo.Size = New System.Drawing.Size(614, 39)
        Me.pnlByDocNo.TabIndex = 2
        '
        'txtDocTo
        '
        Me.txtDocTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDocTo.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDocTo.Location = New System.Drawing.Point(162, 3)
        Me.txtDocTo.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.txtDocTo.Name = "txtDocTo"
        Me.txtDocTo.Size = New System.Drawing.Size(145, 33)
        Me.txtDocTo.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Location = New System.Drawing.Point(307, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 33)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "تا سـند:"
        Me.Label3.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'txtDocFrom
        '
        Me.txtDocFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDocFrom.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtDocFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDocFrom.Location = New System.Drawing.Point(363, 3)
        Me.txtDocFrom.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.txtDocFrom.Name = "txtDocFrom"
        Me.txtDocFrom.Size = New System.Drawing.Size(145, 33)
        Me.txtDocFrom.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4.Location = New System.Drawing.Point(508, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 33)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "از سـند:"
        Me.Label4.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'pnlByDate
        '
        Me.pnlByDate.Controls.Add(Me.txtDateTo)
        Me.pnlByDate.Controls.Add(Me.Label)
        Me.pnlByDate.Controls.Add(Me.txtDateFrom)
        Me.pnlByDate.Controls.Add(Me.Label1)
        Me.pnlByDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlByDate.Location = New System.Drawing.Point(5, 66)
        Me.pnlByDate.Name = "pnlByDate"
        Me.pnlByDate.Padding = New System.Windows.Forms.Padding(3, 3, 50, 3)
        Me.pnlByDate.Size = New System.Drawing.Size(614, 39)
        Me.pnlByDate.TabIndex = 0
        '
        'txtDateTo
        '
        Me.txtDateTo.BackColor = System.Drawing.SystemColors.Control
        Me.txtDateTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PersianDate1.GeorgianStr = "1384/11/28"
        PersianDate1.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate1.Ticks = 632757312000000000
        Me.txtDateTo.DateValue = PersianDate1
        Me.txtDateTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateTo.GeorgianStr = "1384/11/28"
        Me.txtDateTo.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateTo.IsShamsi = True
        Me.txtDateTo.Location = New System.Drawing.Point(158, 3)
        Me.txtDateTo.Mask = "00/00/00"
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.ReadOnly = False
        Me.txtDateTo.Size = New System.Drawing.Size(145, 33)
        Me.txtDateTo.TabIndex = 2
        '
        'Label
        '
        Me.Label.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label.Location = New System.Drawing.Point(303, 3)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(58, 33)
        Me.Label.TabIndex = 1
        Me.Label.Text = "تا تاریخ: "
        Me.Label.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'txtDateFrom
        '
        Me.txtDateFrom.BackColor = System.Drawing.SystemColors.Control
        Me.txtDateFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PersianDate2.GeorgianStr = "1384/11/28"
        PersianDate2.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        PersianDate2.Ticks = 632757312000000000
        Me.txtDateFrom.DateValue = PersianDate2
        Me.txtDateFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDateFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDateFrom.GeorgianStr = "1384/11/28"
        Me.txtDateFrom.GeorgianValue = New Date(2006, 2, 17, 0, 0, 0, 0)
        Me.txtDateFrom.IsShamsi = True
        Me.txtDateFrom.Location = New System.Drawing.Point(361, 3)
        Me.txtDateFrom.Mask = "00/00/00"
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.ReadOnly = False
        Me.txtDateFrom.Size = New System.Drawing.Size(145, 33)
        Me.txtDateFrom.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(506, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 33)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "از تاریخ: "
        Me.Label1.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'rbByDocNo
        '
        Me.rbByDocNo.AutoSize = False
        Me.rbByDocNo.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbByDocNo.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rbByDocNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByDocNo.Location = New System.Drawing.Point(5, 105)
        Me.rbByDocNo.Name = "rbByDocNo"
        Me.rbByDocNo.Size = New System.Drawing.Size(614, 31)
        Me.rbByDocNo.TabIndex = 0
        Me.rbByDocNo.Text = "بر اساس سند"
        '
        'rbByDate
        '
        Me.rbByDate.AutoSize = False
        Me.rbByDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbByDate.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rbByDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbByDate.Location = New System.Drawing.Point(5, 35)
        Me.rbByDate.Name = "rbByDate"
        Me.rbByDate.Size = New System.Drawing.Size(614, 31)
        Me.rbByDate.TabIndex = 1
        Me.rbByDate.Text = "بر اساس تاریخ: "
        '
        'cmMain
        '
        Me.cmMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miShow, Me.miPrint})
        '
        'miShow
        '
        Me.miShow.Index = 0
        Me.miShow.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.miShow.Text = "نمایش"
        '
        'miPrint
        '
        Me.miPrint.Index = 1
        Me.miPrint.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.miPrint.Text = "چ&اپ"
        '
        'daBalanceReport
        '
        Me.daBalanceReport.SelectCommand = Me.SqlSelectCommand1
        Me.daBalanceReport.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "AccBalanceReport", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Selected", "Selected"), New System.Data.Common.DataColumnMapping("Debit", "Debit"), New System.Data.Common.DataColumnMapping("Credit", "Credit"), New System.Data.Common.DataColumnMapping("RemDebit", "RemDebit"), New System.Data.Common.DataColumnMapping("RemCredit", "RemCredit"), New System.Data.Common.DataColumnMapping("AccID", "AccID"), New System.Data.Common.DataColumnMapping("AccCode", "AccCode"), New System.Data.Common.DataColumnMapping("Title", "Title")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "dbo.AccBalanceReport"
        Me.SqlSelectCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        Me.SqlSelectCommand1.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing), New System.Data.SqlClient.SqlParameter("@UseInitial", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@UseFinal", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@UsePermanent", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@UseNote", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@ByDate", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@StartNum", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@EndNum", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@StartDate", System.Data.SqlDbType.DateTime, 8), New System.Data.SqlClient.SqlParameter("@EndDate", System.Data.SqlDbType.DateTime, 8), New System.Data.SqlClient.SqlParameter("@TotalID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@ControlID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@DetailID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@ParentCode", System.Data.SqlDbType.NVarChar, 30), New System.Data.SqlClient.SqlParameter("@CostCenterFilter", System.Data.SqlDbType.NVarChar, 1000), New System.Data.SqlClient.SqlParameter("@ProjectFilter", System.Data.SqlDbType.NVarChar, 1000), New System.Data.SqlClient.SqlParameter("@SellFactorSellBuyType", System.Data.SqlDbType.NVarChar, 1000)})
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "Data Source=.;Initial Catalog=""ledger data 015"";Integrated Security=True"
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'daBalanceReportInitial
        '
        Me.daBalanceReportInitial.SelectCommand = Me.SqlSelectCommandInitial
        Me.daBalanceReportInitial.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "AccBalanceReportInitial", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Selected", "Selected"), New System.Data.Common.DataColumnMapping("Debit", "Debit"), New System.Data.Common.DataColumnMapping("Credit", "Credit"), New System.Data.Common.DataColumnMapping("RemDebit", "RemDebit"), New System.Data.Common.DataColumnMapping("RemCredit", "RemCredit"), New System.Data.Common.DataColumnMapping("AccID", "AccID"), New System.Data.Common.DataColumnMapping("AccCode", "AccCode"), New System.Data.Common.DataColumnMapping("Title", "Title")})})
        '
        'SqlSelectCommandInitial
        '
        Me.SqlSelectCommandInitial.CommandText = "dbo.AccBalanceReportInitial"
        Me.SqlSelectCommandInitial.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlSelectCommandInitial.Connection = Me.SqlConnection1
        Me.SqlSelectCommandInitial.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing), New System.Data.SqlClient.SqlParameter("@UsePermanent", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@ByDate", System.Data.SqlDbType.Bit, 1), New System.Data.SqlClient.SqlParameter("@StartNum", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@EndNum", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@StartDate", System.Data.SqlDbType.DateTime, 8), New System.Data.SqlClient.SqlParameter("@EndDate", System.Data.SqlDbType.DateTime, 8), New System.Data.SqlClient.SqlParameter("@TotalID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@ControlID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@DetailID", System.Data.SqlDbType.BigInt, 8), New System.Data.SqlClient.SqlParameter("@ParentCode", System.Data.SqlDbType.NVarChar, 30), New System.Data.SqlClient.SqlParameter("@CostCenterFilter", System.Data.SqlDbType.NVarChar, 1000), New System.Data.SqlClient.SqlParameter("@ProjectFilter", System.Data.SqlDbType.NVarChar, 1000)})
        '
        'cbShowAll
        '
        Me.cbShowAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowAll.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbShowAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbShowAll.Location = New System.Drawing.Point(409, 3)
        Me.cbShowAll.Name = "cbShowAll"
        Me.cbShowAll.Padding = New System.Windows.Forms.Padding(3)
        Me.cbShowAll.Size = New System.Drawing.Size(200, 35)
        Me.cbShowAll.TabIndex = 0
        Me.cbShowAll.Text = "نمایش حساب‌های بدون گردش"
        '
        'cbInitial
        '
        Me.cbInitial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbInitial.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbInitial.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbInitial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbInitial.Location = New System.Drawing.Point(534, 25)
        Me.cbInitial.Name = "cbInitial"
        Me.cbInitial.Padding = New System.Windows.Forms.Padding(3)
        Me.cbInitial.Size = New System.Drawing.Size(75, 38)
        Me.cbInitial.TabIndex = 0
        Me.cbInitial.Text = "افتتاحیه"
        Me.cbInitial.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbTerminator
        '
        Me.cbTerminator.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTerminator.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbTerminator.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbTerminator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbTerminator.Location = New System.Drawing.Point(458, 25)
        Me.cbTerminator.Name = "cbTerminator"
        Me.cbTerminator.Padding = New System.Windows.Forms.Padding(3)
        Me.cbTerminator.Size = New System.Drawing.Size(76, 38)
        Me.cbTerminator.TabIndex = 1
        Me.cbTerminator.Text = "اختتامیه"
        Me.cbTerminator.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'cbPermanent
        '
        Me.cbPermanent.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbPermanent.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbPermanent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbPermanent.Location = New System.Drawing.Point(370, 25)
        Me.cbPermanent.Name = "cbPermanent"
        Me.cbPermanent.Padding = New System.Windows.Forms.Padding(3)
        Me.cbPermanent.Size = New System.Drawing.Size(88, 38)
        Me.cbPermanent.TabIndex = 0
        Me.cbPermanent.Text = "قطعی شده"
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.GroupBox3.Controls.Add(Me.cbNote)
        Me.GroupBox3.Controls.Add(Me.cbPermanent)
        Me.GroupBox3.Controls.Add(Me.cbTerminator)
        Me.GroupBox3.Controls.Add(Me.cbInitial)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.HeaderText = "استفاده از اسناد"
        Me.GroupBox3.Location = New System.Drawing.Point(5, 175)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 25, 5, 2)
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox3.Size = New System.Drawing.Size(614, 65)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "استفاده از اسناد"
        '
        'cbNote
        '
        Me.cbNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbNote.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbNote.Location = New System.Drawing.Point(292, 25)
        Me.cbNote.Name = "cbNote"
        Me.cbNote.Padding = New System.Windows.Forms.Padding(3)
        Me.cbNote.Size = New System.Drawing.Size(78, 38)
        Me.cbNote.TabIndex = 3
        Me.cbNote.Text = "یادداشت"
        '
        'acAccount
        '
        Me.acAccount.AccTotal = Nothing
        Me.acAccount.AccType = -1
        Me.acAccount.AutohideButtons = False
        Me.acAccount.BackColor = System.Drawing.SystemColors.Window
        Me.acAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.acAccount.CodeType = AccWin.AccTools.AccTypes.CodeTypes.All
        Me.acAccount.CommType = AccWin.AccTools.AccTypes.CommitteeType1.All
        Me.acAccount.ControlIDs = Nothing
        Me.acAccount.Detail1IDs = Nothing
        Me.acAccount.Detail2IDs = Nothing
        Me.acAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acAccount.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.acAccount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.acAccount.Location = New System.Drawing.Point(3, 3)
        Me.acAccount.Name = "acAccount"
        Me.acAccount.ReadOnly = False
        Me.acAccount.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acAccount.RemaiderLabel = "مانده:"
        Me.acAccount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acAccount.SelectedRow = Nothing
        Me.acAccount.SelectionLevel = 0
        Me.acAccount.SelectLeaf = False
        Me.acAccount.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acAccount.ShowList = True
        Me.acAccount.ShowRemainder = False
        Me.acAccount.ShowSellectType = False
        Me.acAccount.Size = New System.Drawing.Size(559, 33)
        Me.acAccount.TabIndex = 1
        Me.acAccount.TotalIDs = Nothing
        '
        'cbShowSum
        '
        Me.cbShowSum.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowSum.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbShowSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbShowSum.Location = New System.Drawing.Point(287, 3)
        Me.cbShowSum.Name = "cbShowSum"
        Me.cbShowSum.Padding = New System.Windows.Forms.Padding(3)
        Me.cbShowSum.Size = New System.Drawing.Size(122, 35)
        Me.cbShowSum.TabIndex = 3
        Me.cbShowSum.Text = "نقل به صفحه بعد"
        Me.cbShowSum.Visible = False
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label8.Location = New System.Drawing.Point(562, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 29)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "حساب:"
        Me.Label8.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'cb6Col
        '
        Me.cb6Col.Dock = System.Windows.Forms.DockStyle.Right
        Me.cb6Col.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cb6Col.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cb6Col.Location = New System.Drawing.Point(191, 3)
        Me.cb6Col.Name = "cb6Col"
        Me.cb6Col.Padding = New System.Windows.Forms.Padding(3)
        Me.cb6Col.Size = New System.Drawing.Size(96, 35)
        Me.cb6Col.TabIndex = 4
        Me.cb6Col.Text = "شش ستونی"
        '
        'pnlList
        '
        Me.pnlList.AutoScroll = True
        Me.pnlList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlList.Font = New System.Drawing.Font("B Traffic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlList.Location = New System.Drawing.Point(5, 45)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Padding = New System.Windows.Forms.Padding(3, 3, 5, 23)
        Me.pnlList.Size = New System.Drawing.Size(614, 244)
        Me.pnlList.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = False
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(5, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(614, 40)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "شركت/واحدهای موجود:"
        Me.Label9.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'cbCurYear
        '
        Me.cbCurYear.AutoSize = False
        Me.cbCurYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbCurYear.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cbCurYear.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbCurYear.Location = New System.Drawing.Point(5, 289)
        Me.cbCurYear.Name = "cbCurYear"
        Me.cbCurYear.Size = New System.Drawing.Size(614, 30)
        Me.cbCurYear.TabIndex = 3
        Me.cbCurYear.Text = "فقط سال 85"
        Me.cbCurYear.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpMain)
        Me.tcMain.Controls.Add(Me.tpUnit)
        Me.tcMain.Controls.Add(Me.tpCostCenter)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.HotTrack = True
        Me.tcMain.Location = New System.Drawing.Point(5, 0)
        Me.tcMain.Margin = New System.Windows.Forms.Padding(5)
        Me.tcMain.Multiline = True
        Me.tcMain.Name = "tcMain"
        Me.tcMain.RightToLeftLayout = True
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(632, 359)
        Me.tcMain.TabIndex = 0
        '
        'tpMain
        '
        Me.tpMain.AutoScroll = True
        Me.tpMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tpMain.Controls.Add(Me.Panel2)
        Me.tpMain.Controls.Add(Me.Panel1)
        Me.tpMain.Controls.Add(Me.GroupBox3)
        Me.tpMain.Controls.Add(Me.pnlByDocNo)
        Me.tpMain.Controls.Add(Me.rbByDocNo)
        Me.tpMain.Controls.Add(Me.pnlByDate)
        Me.tpMain.Controls.Add(Me.rbByDate)
        Me.tpMain.Controls.Add(Me.rbByAll)
        Me.tpMain.Location = New System.Drawing.Point(4, 22)
        Me.tpMain.Name = "tpMain"
        Me.tpMain.Padding = New System.Windows.Forms.Padding(5)
        Me.tpMain.Size = New System.Drawing.Size(624, 333)
        Me.tpMain.TabIndex = 0
        Me.tpMain.Text = "اصلی"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cbShowLastLevel)
        Me.Panel2.Controls.Add(Me.cb6Col)
        Me.Panel2.Controls.Add(Me.cbShowSum)
        Me.Panel2.Controls.Add(Me.cbShowAll)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 279)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.Panel2.Size = New System.Drawing.Size(614, 39)
        Me.Panel2.TabIndex = 5
        '
        'cbShowLastLevel
        '
        Me.cbShowLastLevel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbShowLastLevel.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cbShowLastLevel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbShowLastLevel.Location = New System.Drawing.Point(68, 3)
        Me.cbShowLastLevel.Name = "cbShowLastLevel"
        Me.cbShowLastLevel.Padding = New System.Windows.Forms.Padding(3)
        Me.cbShowLastLevel.Size = New System.Drawing.Size(123, 35)
        Me.cbShowLastLevel.TabIndex = 5
        Me.cbShowLastLevel.Text = "نمایش سطح آخر"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.acAccount)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 240)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel1.Size = New System.Drawing.Size(614, 39)
        Me.Panel1.TabIndex = 0
        '
        'tpUnit
        '
        Me.tpUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tpUnit.Controls.Add(Me.pnlList)
        Me.tpUnit.Controls.Add(Me.cbCurYear)
        Me.tpUnit.Controls.Add(Me.Label9)
        Me.tpUnit.Location = New System.Drawing.Point(4, 22)
        Me.tpUnit.Name = "tpUnit"
        Me.tpUnit.Padding = New System.Windows.Forms.Padding(5)
        Me.tpUnit.Size = New System.Drawing.Size(624, 324)
        Me.tpUnit.TabIndex = 1
        Me.tpUnit.Text = "انتخاب شرکت/واحد حسابداری"
        '
        'tpCostCenter
        '
        Me.tpCostCenter.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tpCostCenter.Controls.Add(Me.pnlProjectOption)
        Me.tpCostCenter.Controls.Add(Me.pnlCostCenterOption)
        Me.tpCostCenter.Controls.Add(Me.pnlProjectTo)
        Me.tpCostCenter.Controls.Add(Me.pnlProjectFrom)
        Me.tpCostCenter.Controls.Add(Me.pnlCostCenterTo)
        Me.tpCostCenter.Controls.Add(Me.pnlCostCenterFrom)
        Me.tpCostCenter.Location = New System.Drawing.Point(4, 22)
        Me.tpCostCenter.Name = "tpCostCenter"
        Me.tpCostCenter.Padding = New System.Windows.Forms.Padding(5)
        Me.tpCostCenter.Size = New System.Drawing.Size(624, 324)
        Me.tpCostCenter.TabIndex = 3
        Me.tpCostCenter.Text = "مرکز هزینه"
        '
        'pnlProjectOption
        '
        Me.pnlProjectOption.Controls.Add(Me.rbProjectNaDar)
        Me.pnlProjectOption.Controls.Add(Me.rbProjectDar)
        Me.pnlProjectOption.Controls.Add(Me.rbProjectRange)
        Me.pnlProjectOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlProjectOption.Location = New System.Drawing.Point(5, 246)
        Me.pnlProjectOption.Name = "pnlProjectOption"
        Me.pnlProjectOption.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.pnlProjectOption.Size = New System.Drawing.Size(614, 85)
        Me.pnlProjectOption.TabIndex = 8
        '
        'rbProjectNaDar
        '
        Me.rbProjectNaDar.AutoSize = False
        Me.rbProjectNaDar.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbProjectNaDar.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rbProjectNaDar.Location = New System.Drawing.Point(0, 56)
        Me.rbProjectNaDar.Name = "rbProjectNaDar"
        Me.rbProjectNaDar.Size = New System.Drawing.Size(609, 28)
        Me.rbProjectNaDar.TabIndex = 3
        Me.rbProjectNaDar.Text = "بدون پروژه"
        '
        'rbProjectDar
        '
        Me.rbProjectDar.AutoSize = False
        Me.rbProjectDar.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbProjectDar.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rbProjectDar.Location = New System.Drawing.Point(0, 28)
        Me.rbProjectDar.Name = "rbProjectDar"
        Me.rbProjectDar.Size = New System.Drawing.Size(609, 28)
        Me.rbProjectDar.TabIndex = 0
        Me.rbProjectDar.Text = "دارای پروژه"
        '
        'rbProjectRange
        '
        Me.rbProjectRange.AutoSize = False
        Me.rbProjectRange.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbProjectRange.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbProjectRange.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rbProjectRange.Location = New System.Drawing.Point(0, 0)
        Me.rbProjectRange.Name = "rbProjectRange"
        Me.rbProjectRange.Size = New System.Drawing.Size(609, 28)
        Me.rbProjectRange.TabIndex = 4
        Me.rbProjectRange.Text = "محدوده پروژه مشخص شده"
        Me.rbProjectRange.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'pnlCostCenterOption
        '
        Me.pnlCostCenterOption.Controls.Add(Me.rbCostCenterNaDar)
        Me.pnlCostCenterOption.Controls.Add(Me.rbCostCenterDar)
        Me.pnlCostCenterOption.Controls.Add(Me.rbCostCenterRange)
        Me.pnlCostCenterOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCostCenterOption.Location = New System.Drawing.Point(5, 161)
        Me.pnlCostCenterOption.Name = "pnlCostCenterOption"
        Me.pnlCostCenterOption.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.pnlCostCenterOption.Size = New System.Drawing.Size(614, 85)
        Me.pnlCostCenterOption.TabIndex = 7
        '
        'rbCostCenterNaDar
        '
        Me.rbCostCenterNaDar.AutoSize = False
        Me.rbCostCenterNaDar.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbCostCenterNaDar.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rbCostCenterNaDar.Location = New System.Drawing.Point(0, 56)
        Me.rbCostCenterNaDar.Name = "rbCostCenterNaDar"
        Me.rbCostCenterNaDar.Size = New System.Drawing.Size(609, 28)
        Me.rbCostCenterNaDar.TabIndex = 1
        Me.rbCostCenterNaDar.Text = "بدون مرکز هزینه"
        '
        'rbCostCenterDar
        '
        Me.rbCostCenterDar.AutoSize = False
        Me.rbCostCenterDar.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbCostCenterDar.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rbCostCenterDar.Location = New System.Drawing.Point(0, 28)
        Me.rbCostCenterDar.Name = "rbCostCenterDar"
        Me.rbCostCenterDar.Size = New System.Drawing.Size(609, 28)
        Me.rbCostCenterDar.TabIndex = 0
        Me.rbCostCenterDar.Text = "دارای مرکز هزینه"
        '
        'rbCostCenterRange
        '
        Me.rbCostCenterRange.AutoSize = False
        Me.rbCostCenterRange.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rbCostCenterRange.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbCostCenterRange.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rbCostCenterRange.Location = New System.Drawing.Point(0, 0)
        Me.rbCostCenterRange.Name = "rbCostCenterRange"
        Me.rbCostCenterRange.Size = New System.Drawing.Size(609, 28)
        Me.rbCostCenterRange.TabIndex = 1
        Me.rbCostCenterRange.Text = "محدوده مرکز هزینه مشخص شده"
        Me.rbCostCenterRange.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'pnlProjectTo
        '
        Me.pnlProjectTo.Controls.Add(Me.acProjectTo)
        Me.pnlProjectTo.Controls.Add(Me.lblProjectTo)
        Me.pnlProjectTo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlProjectTo.Location = New System.Drawing.Point(5, 122)
        Me.pnlProjectTo.Name = "pnlProjectTo"
        Me.pnlProjectTo.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlProjectTo.Size = New System.Drawing.Size(614, 39)
        Me.pnlProjectTo.TabIndex = 6
        '
        'acProjectTo
        '
        Me.acProjectTo.AccTotal = Nothing
        Me.acProjectTo.AccType = CType(22, Short)
        Me.acProjectTo.AutohideButtons = False
        Me.acProjectTo.BackColor = System.Drawing.Color.Transparent
        Me.acProjectTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acProjectTo.CodeType = AccWin.AccTools.AccTypes.CodeTypes.All
        Me.acProjectTo.CommType = AccWin.AccTools.AccTypes.CommitteeType1.All
        Me.acProjectTo.ControlIDs = Nothing
        Me.acProjectTo.Detail1IDs = Nothing
        Me.acProjectTo.Detail2IDs = Nothing
        Me.acProjectTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acProjectTo.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.acProjectTo.ForeColor = System.Drawing.Color.Black
        Me.acProjectTo.Location = New System.Drawing.Point(3, 3)
        Me.acProjectTo.Name = "acProjectTo"
        Me.acProjectTo.ReadOnly = False
        Me.acProjectTo.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acProjectTo.RemaiderLabel = "مانده:"
        Me.acProjectTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acProjectTo.SelectedRow = Nothing
        Me.acProjectTo.SelectionLevel = 13
        Me.acProjectTo.SelectLeaf = False
        Me.acProjectTo.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acProjectTo.ShowList = True
        Me.acProjectTo.ShowRemainder = False
        Me.acProjectTo.ShowSellectType = False
        Me.acProjectTo.Size = New System.Drawing.Size(554, 33)
        Me.acProjectTo.TabIndex = 8
        Me.acProjectTo.TotalIDs = Nothing
        '
        'lblProjectTo
        '
        Me.lblProjectTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblProjectTo.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblProjectTo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblProjectTo.Location = New System.Drawing.Point(557, 3)
        Me.lblProjectTo.Name = "lblProjectTo"
        Me.lblProjectTo.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblProjectTo.Size = New System.Drawing.Size(54, 33)
        Me.lblProjectTo.TabIndex = 5
        Me.lblProjectTo.Text = "پروژه تا:"
        Me.lblProjectTo.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'pnlProjectFrom
        '
        Me.pnlProjectFrom.Controls.Add(Me.acProjectFrom)
        Me.pnlProjectFrom.Controls.Add(Me.lblProjectFrom)
        Me.pnlProjectFrom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlProjectFrom.Location = New System.Drawing.Point(5, 83)
        Me.pnlProjectFrom.Name = "pnlProjectFrom"
        Me.pnlProjectFrom.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlProjectFrom.Size = New System.Drawing.Size(614, 39)
        Me.pnlProjectFrom.TabIndex = 5
        '
        'acProjectFrom
        '
        Me.acProjectFrom.AccTotal = Nothing
        Me.acProjectFrom.AccType = CType(22, Short)
        Me.acProjectFrom.AutohideButtons = False
        Me.acProjectFrom.BackColor = System.Drawing.Color.Transparent
        Me.acProjectFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acProjectFrom.CodeType = AccWin.AccTools.AccTypes.CodeTypes.All
        Me.acProjectFrom.CommType = AccWin.AccTools.AccTypes.CommitteeType1.All
        Me.acProjectFrom.ControlIDs = Nothing
        Me.acProjectFrom.Detail1IDs = Nothing
        Me.acProjectFrom.Detail2IDs = Nothing
        Me.acProjectFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acProjectFrom.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.acProjectFrom.ForeColor = System.Drawing.Color.Black
        Me.acProjectFrom.Location = New System.Drawing.Point(3, 3)
        Me.acProjectFrom.Name = "acProjectFrom"
        Me.acProjectFrom.ReadOnly = False
        Me.acProjectFrom.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acProjectFrom.RemaiderLabel = "مانده:"
        Me.acProjectFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acProjectFrom.SelectedRow = Nothing
        Me.acProjectFrom.SelectionLevel = 13
        Me.acProjectFrom.SelectLeaf = False
        Me.acProjectFrom.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acProjectFrom.ShowList = True
        Me.acProjectFrom.ShowRemainder = False
        Me.acProjectFrom.ShowSellectType = False
        Me.acProjectFrom.Size = New System.Drawing.Size(554, 33)
        Me.acProjectFrom.TabIndex = 7
        Me.acProjectFrom.TotalIDs = Nothing
        '
        'lblProjectFrom
        '
        Me.lblProjectFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblProjectFrom.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblProjectFrom.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblProjectFrom.Location = New System.Drawing.Point(557, 3)
        Me.lblProjectFrom.Name = "lblProjectFrom"
        Me.lblProjectFrom.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblProjectFrom.Size = New System.Drawing.Size(54, 33)
        Me.lblProjectFrom.TabIndex = 5
        Me.lblProjectFrom.Text = "پروژه از:"
        Me.lblProjectFrom.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'pnlCostCenterTo
        '
        Me.pnlCostCenterTo.Controls.Add(Me.acCostCenterTo)
        Me.pnlCostCenterTo.Controls.Add(Me.lblCostCenterTo)
        Me.pnlCostCenterTo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCostCenterTo.Location = New System.Drawing.Point(5, 44)
        Me.pnlCostCenterTo.Name = "pnlCostCenterTo"
        Me.pnlCostCenterTo.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlCostCenterTo.Size = New System.Drawing.Size(614, 39)
        Me.pnlCostCenterTo.TabIndex = 4
        '
        'acCostCenterTo
        '
        Me.acCostCenterTo.AccTotal = Nothing
        Me.acCostCenterTo.AccType = CType(21, Short)
        Me.acCostCenterTo.AutohideButtons = False
        Me.acCostCenterTo.BackColor = System.Drawing.Color.Transparent
        Me.acCostCenterTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acCostCenterTo.CodeType = AccWin.AccTools.AccTypes.CodeTypes.All
        Me.acCostCenterTo.CommType = AccWin.AccTools.AccTypes.CommitteeType1.All
        Me.acCostCenterTo.ControlIDs = Nothing
        Me.acCostCenterTo.Detail1IDs = Nothing
        Me.acCostCenterTo.Detail2IDs = Nothing
        Me.acCostCenterTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acCostCenterTo.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.acCostCenterTo.ForeColor = System.Drawing.Color.Black
        Me.acCostCenterTo.Location = New System.Drawing.Point(3, 3)
        Me.acCostCenterTo.Name = "acCostCenterTo"
        Me.acCostCenterTo.ReadOnly = False
        Me.acCostCenterTo.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acCostCenterTo.RemaiderLabel = "مانده:"
        Me.acCostCenterTo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acCostCenterTo.SelectedRow = Nothing
        Me.acCostCenterTo.SelectionLevel = 13
        Me.acCostCenterTo.SelectLeaf = False
        Me.acCostCenterTo.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acCostCenterTo.ShowList = True
        Me.acCostCenterTo.ShowRemainder = False
        Me.acCostCenterTo.ShowSellectType = False
        Me.acCostCenterTo.Size = New System.Drawing.Size(521, 33)
        Me.acCostCenterTo.TabIndex = 8
        Me.acCostCenterTo.TotalIDs = Nothing
        '
        'lblCostCenterTo
        '
        Me.lblCostCenterTo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCostCenterTo.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCostCenterTo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblCostCenterTo.Location = New System.Drawing.Point(524, 3)
        Me.lblCostCenterTo.Name = "lblCostCenterTo"
        Me.lblCostCenterTo.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblCostCenterTo.Size = New System.Drawing.Size(87, 33)
        Me.lblCostCenterTo.TabIndex = 5
        Me.lblCostCenterTo.Text = "مرکز هزینه تا:"
        Me.lblCostCenterTo.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'pnlCostCenterFrom
        '
        Me.pnlCostCenterFrom.Controls.Add(Me.acCostCenterFrom)
        Me.pnlCostCenterFrom.Controls.Add(Me.lblCostCenterFrom)
        Me.pnlCostCenterFrom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCostCenterFrom.Location = New System.Drawing.Point(5, 5)
        Me.pnlCostCenterFrom.Name = "pnlCostCenterFrom"
        Me.pnlCostCenterFrom.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlCostCenterFrom.Size = New System.Drawing.Size(614, 39)
        Me.pnlCostCenterFrom.TabIndex = 3
        '
        'acCostCenterFrom
        '
        Me.acCostCenterFrom.AccTotal = Nothing
        Me.acCostCenterFrom.AccType = CType(21, Short)
        Me.acCostCenterFrom.AutohideButtons = False
        Me.acCostCenterFrom.BackColor = System.Drawing.Color.Transparent
        Me.acCostCenterFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.acCostCenterFrom.CodeType = AccWin.AccTools.AccTypes.CodeTypes.All
        Me.acCostCenterFrom.CommType = AccWin.AccTools.AccTypes.CommitteeType1.All
        Me.acCostCenterFrom.ControlIDs = Nothing
        Me.acCostCenterFrom.Detail1IDs = Nothing
        Me.acCostCenterFrom.Detail2IDs = Nothing
        Me.acCostCenterFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acCostCenterFrom.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.acCostCenterFrom.ForeColor = System.Drawing.Color.Black
        Me.acCostCenterFrom.Location = New System.Drawing.Point(3, 3)
        Me.acCostCenterFrom.Name = "acCostCenterFrom"
        Me.acCostCenterFrom.ReadOnly = False
        Me.acCostCenterFrom.Remaider = New Decimal(New Integer() {1345, 0, 0, 0})
        Me.acCostCenterFrom.RemaiderLabel = "مانده:"
        Me.acCostCenterFrom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acCostCenterFrom.SelectedRow = Nothing
        Me.acCostCenterFrom.SelectionLevel = 13
        Me.acCostCenterFrom.SelectLeaf = False
        Me.acCostCenterFrom.SellectType = AccWin.AccTools.AccTypes.AccSellectType.All
        Me.acCostCenterFrom.ShowList = True
        Me.acCostCenterFrom.ShowRemainder = False
        Me.acCostCenterFrom.ShowSellectType = False
        Me.acCostCenterFrom.Size = New System.Drawing.Size(521, 33)
        Me.acCostCenterFrom.TabIndex = 7
        Me.acCostCenterFrom.TotalIDs = Nothing
        '
        'lblCostCenterFrom
        '
        Me.lblCostCenterFrom.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCostCenterFrom.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCostCenterFrom.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblCostCenterFrom.Location = New System.Drawing.Point(524, 3)
        Me.lblCostCenterFrom.Name = "lblCostCenterFrom"
        Me.lblCostCenterFrom.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblCostCenterFrom.Size = New System.Drawing.Size(87, 33)
        Me.lblCostCenterFrom.TabIndex = 5
        Me.lblCostCenterFrom.Text = "مرکز هزینه از:"
        Me.lblCostCenterFrom.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'BalancePanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(642, 396)
        Me.ContextMenu = Me.cmMain
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.pnlKeys)
        Me.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(650, 500)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(650, 400)
        Me.Name = "BalancePanel"
        Me.Padding = New System.Windows.Forms.Padding(5, 0, 5, 2)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(650, 500)
        Me.Text = "تهیه تراز"
        CType(Me.pnlKeys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKeys.ResumeLayout(False)
        CType(Me.btnPrintContinues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbByAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlByDocNo.ResumeLayout(False)
        Me.pnlByDocNo.PerformLayout()
        CType(Me.txtDocTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlByDate.ResumeLayout(False)
        Me.pnlByDate.PerformLayout()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbByDocNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbByDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbShowAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbInitial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTerminator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbPermanent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.cbNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbShowSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb6Col, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbCurYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcMain.ResumeLayout(False)
        Me.tpMain.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cbShowLastLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tpUnit.ResumeLayout(False)
        Me.tpCostCenter.ResumeLayout(False)
        Me.pnlProjectOption.ResumeLayout(False)
        CType(Me.rbProjectNaDar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbProjectDar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbProjectRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCostCenterOption.ResumeLayout(False)
        CType(Me.rbCostCenterNaDar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbCostCenterDar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbCostCenterRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProjectTo.ResumeLayout(False)
        Me.pnlProjectTo.PerformLayout()
        CType(Me.lblProjectTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProjectFrom.ResumeLayout(False)
        Me.pnlProjectFrom.PerformLayout()
        CType(Me.lblProjectFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCostCenterTo.ResumeLayout(False)
        Me.pnlCostCenterTo.PerformLayout()
        CType(Me.lblCostCenterTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCostCenterFrom.ResumeLayout(False)
        Me.pnlCostCenterFrom.PerformLayout()
        CType(Me.lblCostCenterFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
