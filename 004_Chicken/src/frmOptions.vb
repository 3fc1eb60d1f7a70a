' Declares the controls of an options form that inherits BaseForm: numeric inputs from DorraTia,
' radio buttons, panels and labels, an AccWin account selector and a checkbox, plus one private
' flag. Each control field is declared Friend WithEvents, so event handlers in this partial class
' can bind to it with Handles clauses.
Imports AccWin.AccTools
Imports AccWin.AccData
Imports DorraTia
Imports System.Data.SqlClient
Imports AzimiTools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOptions
    Inherits BaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a different control to a WithEvents field moves its Handles-bound handlers to that
    ''' control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents txtSell10DayFix As DorraTia.azNumericUpDown
    Friend WithEvents rbSell10DayFix As System.Windows.Forms.RadioButton
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtBaseSellPriceDay As DorraTia.azNumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its cb prefix this is a RadioButton, not a CheckBox, so checking it clears any other
    ''' radio button in the same container instead of toggling on its own.
    ''' </summary>
    Friend WithEvents cbUSellastPrice As System.Windows.Forms.RadioButton
    Friend WithEvents rbUseBasePrice As System.Windows.Forms.RadioButton
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These three radio buttons allow at most one checked choice only when they share a parent
    ''' container.
    ''' </summary>
    Friend WithEvents rbShowNextDayDate As System.Windows.Forms.RadioButton
    Friend WithEvents rbShowCurDate As System.Windows.Forms.RadioButton
    Friend WithEvents rbShowLastDate As System.Windows.Forms.RadioButton
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents rbCreateDocInNew As System.Windows.Forms.RadioButton
    Friend WithEvents rbCreateDocInCurDate As System.Windows.Forms.RadioButton
    Friend WithEvents rbCreateDocInOrderDate As System.Windows.Forms.RadioButton
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txtMeanMax As DorraTia.azNumericUpDown
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txtMeanMin As DorraTia.azNumericUpDown
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents acSellTruckAcc As AccWin.AccTools.AccAccountFull
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents cbAutoCalculate As System.Windows.Forms.CheckBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label

    ''' <summary>
    ''' Unlike the fields above, this is neither a control nor WithEvents, and as a Boolean it holds
    ''' False until code assigns it.
    ''' </summary>
    Private MySumUpInAccList As Boolean

End Class
