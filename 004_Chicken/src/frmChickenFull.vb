' Declares the visual controls and the private working state of frmChickenFull, a form derived
' from AccWin.AccTools.BaseForm. The controls are typed fields, most of them WithEvents, so any
' method in the class that names one of them in a Handles clause is wired to that control's events
' automatically. The state fields hold typed rows from the AccWinData.dsChicken dataset, Boolean
' flags and Long identifiers. None of them has an initializer, so each Boolean starts False, each
' Long starts 0 and each object reference starts as Nothing until code in the class assigns it.
Imports AccWin.AccReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmChickenFull
    Inherits AccWin.AccTools.BaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new control to one of these fields detaches the
    ''' Handles-bound handlers from the old control and attaches them to the new one, so replacing a
    ''' control through its field keeps its handlers working.
    ''' </summary>
    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ErrorProvider shows an error icon and message beside a control once SetError is called for
    ''' that control, and one provider can serve every control on the form.
    ''' </summary>
    Friend WithEvents epMain As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblOrder As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents lblBuyer As System.Windows.Forms.Label
    Friend WithEvents lblSeller As System.Windows.Forms.Label
    Friend WithEvents lblRequest As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    ''' <summary>
    ''' AccDateFull comes from AccWin.AccTools, and five fields use it: the order, buy end, sell
    ''' end, send and cancel dates, each a separate control instance.
    ''' </summary>
    Friend WithEvents txtOrderDate As AccWin.AccTools.AccDateFull
    Friend WithEvents txtAddress As AccWin.AccTools.QuickListTextbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtSellPrice As DorraTia.AccCurrency
    ''' <summary>
    ''' acOrder, acSeller and acBuyer, together with acDriver further down, are the four
    ''' AccAccountFull fields declared here.
    ''' </summary>
    Friend WithEvents acOrder As AccWin.AccTools.AccAccountFull
    Friend WithEvents acSeller As AccWin.AccTools.AccAccountFull
    Friend WithEvents acBuyer As AccWin.AccTools.AccAccountFull
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnComplete As System.Windows.Forms.Button
    Friend WithEvents lblBuy As System.Windows.Forms.Label
    Friend WithEvents txtBuyPrice As DorraTia.AccCurrency
    ''' <summary>
    ''' dsMain is an instance of the typed dataset class AccWinData.dsChicken, and the ChickenRow
    ''' and AccDocItemRow types used by the state fields below are nested in that same dataset
    ''' class.
    ''' </summary>
    Friend WithEvents dsMain As AccWinData.dsChicken
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtRequest As DorraTia.AccNumber
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents txtNumber As DorraTia.AccNumber
    ''' <summary>
    ''' In a WinForms scroll bar, Value is an Integer between Minimum and Maximum, but the highest
    ''' value a user can reach by scrolling is Maximum minus LargeChange plus 1. For example, with
    ''' Minimum 0, Maximum 100 and LargeChange 10, the thumb stops at 91.
    ''' </summary>
    Friend WithEvents hsNumber As System.Windows.Forms.HScrollBar
    Friend WithEvents cbBuyType As System.Windows.Forms.ComboBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtDestination As System.Windows.Forms.TextBox
    Friend WithEvents lblDestination As System.Windows.Forms.Label
    ''' <summary>
    ''' A single ToolTip component can carry hint text for any number of controls, with the text for
    ''' each control set through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnShowDoc As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPrintCount As System.Windows.Forms.Label
    Friend WithEvents btnUser As System.Windows.Forms.Button
    ''' <summary>
    ''' ContextMenuStrip1 and the ToolStripMenuItem fields from miComplete through miCancel make up
    ''' one shortcut menu, and ToolStripMenuItem1 is a separator rather than a clickable item.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miComplete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miCopyCity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCopyDestination As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCancel As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These four grid columns are declared as fields of the form itself, so code in the class can
    ''' address them directly instead of looking them up by index or by a name string.
    ''' </summary>
    Friend WithEvents dgcSelected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgcDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcTruckNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcWeigh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txtTotalCount As DorraTia.AccNumber
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtCountBox As DorraTia.AccNumber
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtCountInBox As DorraTia.AccNumber
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtUsedMean As DorraTia.AccNumber
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtMean As DorraTia.AccNumber
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBuyPriceAdd As DorraTia.AccCurrency
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents txtSellEndDate As AccWin.AccTools.AccDateFull
    Friend WithEvents lblSellDate As System.Windows.Forms.Label
    Friend WithEvents txtBuyEndDate As AccWin.AccTools.AccDateFull
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtSendDate As AccWin.AccTools.AccDateFull
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBuyPriceActual As DorraTia.AccCurrency
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents AccRialLabel2 As DorraTia.AccRialLabel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents AccRialLabel1 As DorraTia.AccRialLabel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtSellPriceActual As DorraTia.AccCurrency
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtSellPriceAdd As DorraTia.AccCurrency
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbSellType As System.Windows.Forms.ComboBox
    Friend WithEvents lblSell As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblBenefit As DorraTia.AccRialLabel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTruckTel As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtBarName As System.Windows.Forms.TextBox
    Friend WithEvents txtTruckNo As System.Windows.Forms.TextBox
    Friend WithEvents txtHamlePrice1 As DorraTia.AccCurrency
    Friend WithEvents acDriver As AccWin.AccTools.AccAccountFull
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblSource As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents txtCancelDate As AccWin.AccTools.AccDateFull
    Friend WithEvents cbCanceled As System.Windows.Forms.CheckBox
    Friend WithEvents txtFormPrice As DorraTia.AccCurrency
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtBasePrice As DorraTia.AccCurrency
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtDriver As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtHamlePrice2 As DorraTia.AccCurrency
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnSetConfigValues As System.Windows.Forms.Button
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents lblDocDate As Label
    Friend WithEvents lblDocNum As Label
    ''' <summary>
    ''' NumDocNumber is a DorraTia.azNumericUpDown field and is a separate control from txtNumber
    ''' and hsNumber.
    ''' </summary>
    Friend WithEvents NumDocNumber As DorraTia.azNumericUpDown
    Friend WithEvents Label40 As Label
    Friend WithEvents txtMorghdari As TextBox
    Friend WithEvents lblMorghdari As Label
    Friend WithEvents txtSellDays As DorraTia.AccCurrency
    Friend WithEvents txtBuyDays As DorraTia.AccCurrency

    ''' <summary>
    ''' ActiveRow is a typed ChickenRow that stays Nothing until it is assigned, so reading any of
    ''' its columns before then raises NullReferenceException.
    ''' </summary>
    Dim ActiveRow As AccWinData.dsChicken.ChickenRow
    ''' <summary>
    ''' OldRow has the same row type as ActiveRow, so the two fields can hold two different
    ''' ChickenRow references at the same time, and both start as Nothing.
    ''' </summary>
    Dim OldRow As AccWinData.dsChicken.ChickenRow
    Dim IsNew As Boolean

    ''' <summary>
    ''' UsedItemIsNull is a Boolean kept apart from UsedItem, so it starts False even while UsedItem
    ''' is still Nothing, and the flag on its own does not reflect what UsedItem holds.
    ''' </summary>
    Dim UsedItemIsNull As Boolean
    Dim UsedItem As AccWinData.dsChicken.AccDocItemRow

    ''' <summary>
    ''' _NewRelationID and InitialID are 64-bit signed Long fields, so they start at 0 and can hold
    ''' values up to 9,223,372,036,854,775,807.
    ''' </summary>
    Dim _NewRelationID As Long
    Dim InitialID As Long
    ''' <summary>
    ''' These four underscored Boolean fields all start False, and as non-Shared private fields they
    ''' keep their values for the life of each form instance.
    ''' </summary>
    Dim _CloseAfterSave As Boolean
    Dim _AutoGenerate As Boolean
    Dim _AutoSave As Boolean
    Dim _UseCurrentValuesInForm As Boolean
    Dim _RefID As Long
    ''' <summary>
    ''' DataObj uses the full AccWin.AccReports.Chicken name even though the Imports at the top
    ''' already covers that namespace, and it starts as Nothing.
    ''' </summary>
    Dim DataObj As AccWin.AccReports.Chicken
    ''' <summary>
    ''' SavedID and SavedNumber are Long fields separate from _RefID and InitialID, and each starts
    ''' at 0.
    ''' </summary>
    Dim SavedID As Long
    Dim SavedNumber As Long
    ''' <summary>
    ''' ShowingData and BypassKey are Boolean fields that stay False until set, and none of these
    ''' fields is declared Shared, so each form instance has its own copy.
    ''' </summary>
    Dim ShowingData As Boolean
    Dim BypassKey As Boolean

    ''' <summary>
    ''' Document is written without a namespace, so the name must resolve through the
    ''' AccWin.AccReports Imports or another namespace reachable from this class, and DocObj starts
    ''' as Nothing.
    ''' </summary>
    Dim DocObj As Document

End Class
