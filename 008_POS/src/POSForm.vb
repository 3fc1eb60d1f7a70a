' Declares, as one part of a partial class, the controls of a form built on
' AccWin.AccTools.BaseForm, together with the private fields that hold its record state. Every
' control field is declared WithEvents, so any part of the class can attach handlers to it with
' Handles clauses. The state fields are typed to row classes nested in dsPOS, which ties them to
' the same dataset class as the dsoPOS field.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports DorraTia
Imports FenletorTools
Imports System.Windows.Forms.DataGridView
Partial Public Class POSForm
    Inherits AccWin.AccTools.BaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlKeys As System.Windows.Forms.Panel
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnGoList As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnUser As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Count and amount labels use the AccRialLabel type from DorraTia rather than a plain Label,
    ''' as do the three lblPrev fields.
    ''' </summary>
    Friend WithEvents lblCount As DorraTia.AccRialLabel
    Friend WithEvents lblPayText As System.Windows.Forms.Label
    ''' <summary>
    ''' One ErrorProvider instance can show an error icon beside any control on the form, so a
    ''' single field covers all of them.
    ''' </summary>
    Friend WithEvents epMain As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblToman As System.Windows.Forms.Label
    Friend WithEvents btnNewCustomer As System.Windows.Forms.Button
    Friend WithEvents btnDeletePOS As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' Day number, number and discount inputs are AccNumber controls rather than TextBox.
    ''' </summary>
    Friend WithEvents txtDayNumber As DorraTia.AccNumber
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNumber As DorraTia.AccNumber
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtOrderCode As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' acPerson and acOrder are two separate instances of AccAccountFull, so handlers for one are
    ''' not shared with the other unless both are listed in the same Handles clause.
    ''' </summary>
    Friend WithEvents acPerson As AccWin.AccTools.AccAccountFull
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents grdMainAutoResize As AccWin.AccTools.azDataGridViw
    Friend WithEvents acOrder As AccWin.AccTools.AccAccountFull
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnNextNum As System.Windows.Forms.Button
    Friend WithEvents btnPrevNum As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblPrevRial As DorraTia.AccRialLabel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblPrevCount As DorraTia.AccRialLabel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblPrevNum As DorraTia.AccRialLabel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btnShowPrev As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTotalSum As DorraTia.AccRialLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCashName As System.Windows.Forms.TextBox
    Friend WithEvents btnReturn As System.Windows.Forms.Button
    Friend WithEvents DsPOSBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' The form's own instance of dsPOS, the class whose nested row types are used by ActiveRow,
    ''' OldRow and DetailRow below.
    ''' </summary>
    Friend WithEvents dsoPOS As dsPOS
    Friend WithEvents txtDiscont As DorraTia.AccNumber

    ''' <summary>
    ''' ActiveRow and OldRow are independent references of the same row type; as class fields, both
    ''' start as Nothing until code assigns them.
    ''' </summary>
    Private ActiveRow As dsPOS.POSMainRow
    Private OldRow As dsPOS.POSMainRow

    ''' <summary>
    ''' A Boolean field starts as False, so the form counts as not new until this is set.
    ''' </summary>
    Private IsNew As Boolean

    ''' <summary>
    ''' Starts as Nothing, so any member call on it before assignment throws NullReferenceException.
    ''' </summary>
    Private DataObj As POSData
    Private FormName As String
    Private DetailRow As dsPOS.ViwPOSDetailRow

End Class
