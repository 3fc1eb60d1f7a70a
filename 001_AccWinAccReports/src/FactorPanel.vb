' Declares the controls, data adapters and state fields of a Telerik-based form that inherits
' BaseFormRad. The controls cover date and number ranges, person, order and visitor account
' pickers, filter and inclusion check boxes, grouping radio buttons, and show and print buttons
' with matching menu items. The form's own state is a report type, a Factor data object and a
' public unit name. The class is Partial, so these WithEvents fields can be wired with Handles
' clauses in other parts of the same class. It also exposes a ShowFactor event that shadows any
' inherited member of that name.
Imports AccData.AccReportData
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Tools

Partial Public Class FactorPanel
    Inherits AccWin.AccTools.BaseFormRad

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grdRegion As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' txtDateTo and txtDateFrom form the date range pair, with the previous-day, next-day, today
    ''' and copy buttons declared alongside them.
    ''' </summary>
    Friend WithEvents txtDateTo As AccWin.AccTools.AccDateFull
    Friend WithEvents txtDateFrom As AccWin.AccTools.AccDateFull
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnShow As Telerik.WinControls.UI.RadButton
    Friend WithEvents miShow As System.Windows.Forms.MenuItem
    Friend WithEvents miPrint As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The two SqlDataAdapters and their select commands are declared WithEvents, so adapter events
    ''' can be handled by name; no command text or connection is set in these declarations.
    ''' </summary>
    Friend WithEvents daFactor As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents daFactorDetail As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents acPerson As AccWin.AccTools.AccAccountFull
    Friend WithEvents acOrder As AccWin.AccTools.AccAccountFull
    ''' <summary>
    ''' cbNaghdi and cbNonNaghdi are separate check boxes rather than radio buttons, so both, one or
    ''' neither can be checked at the same time.
    ''' </summary>
    Friend WithEvents cbNaghdi As System.Windows.Forms.CheckBox
    Friend WithEvents cbNonNaghdi As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gbGrouping As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The rbGroupBy radio buttons exclude each other only when they share a parent container such
    ''' as gbGrouping.
    ''' </summary>
    Friend WithEvents rbGroupByOrder As System.Windows.Forms.RadioButton
    Friend WithEvents btnCopyFrom As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNextDay As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnToday As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCopyTo As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPrevDay As Telerik.WinControls.UI.RadButton
    Friend WithEvents SqlSelectCommand As System.Data.SqlClient.SqlCommand
    Friend WithEvents btnAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNumCopyFrom As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNumCopyTo As Telerik.WinControls.UI.RadButton
    ''' <summary>
    ''' txtNumTo and txtNumFrom hold the number range and use the DorraTia.azNumericUpDown control
    ''' rather than a standard NumericUpDown.
    ''' </summary>
    Friend WithEvents txtNumTo As DorraTia.azNumericUpDown
    Friend WithEvents txtNumFrom As DorraTia.azNumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNumbers As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents rbGroupByPerson As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Each cbUse check box toggles on its own, so any combination of them is possible.
    ''' </summary>
    Friend WithEvents cbUseAvarez As System.Windows.Forms.CheckBox
    Friend WithEvents cbUseHaml As System.Windows.Forms.CheckBox
    Friend WithEvents cbUseDiscont As System.Windows.Forms.CheckBox
    Friend WithEvents cbUseOther As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents cbUsePishes As System.Windows.Forms.CheckBox
    Friend WithEvents cbUseFactors As System.Windows.Forms.CheckBox
    Friend WithEvents cbUseUnit2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSummary As System.Windows.Forms.CheckBox
    Friend WithEvents rbGroupByPersonOrder As System.Windows.Forms.RadioButton
    Friend WithEvents cbUseReturns As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowAccRem As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents acVizitor As AccWin.AccTools.AccAccountFull
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cbVizitorNull As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' _Type is private, so any code reading or setting the report type must be inside FactorPanel.
    ''' </summary>
    Private _Type As AccWin.AccTools.AccTypes.FactorReportType
    Private DataObj As Factor
    ''' <summary>
    ''' UnitName is a public field with no property wrapper, so callers can assign any string,
    ''' including Nothing, without validation.
    ''' </summary>
    Public UnitName As String
#Region " Events "
    ''' <summary>
    ''' Shadows hides any same-named member of BaseFormRad, so handlers attached through a
    ''' BaseFormRad-typed reference are not bound to this event.
    ''' </summary>
    Public Shadows Event ShowFactor As FactorList.ShowFactorHandler
#End Region
End Class
