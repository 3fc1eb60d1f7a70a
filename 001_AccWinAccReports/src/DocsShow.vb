' Declares the partial form's state for showing documents: last number and date, a recalculation
' flag, document IDs, a dsDoc data set, and a ShowDocument event.
Imports AccWin.AccTools
Imports System.ComponentModel
Imports AccWin.AccDoc
Imports System.Drawing
Imports Telerik.WinControls.UI
Imports Telerik.WinControls

Partial Public Class DocsShow
    Inherits AccWin.AccTools.BaseFormKryp
#Region "Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


#End Region
    Dim LastNumber As Long
    Dim Recalc As Boolean

    Private _DocNumber As Long
    Private _SaveExcel As Boolean
    Private DocIDs As String
    Private dsoDoc As AccWinData.dsDoc
    ''' <summary>
    ''' A public field rather than a property, so code outside the form can read or assign it
    ''' directly.
    ''' </summary>
    Public LastDocDate As Date
    Private BypassKey As Boolean

    Public Event ShowDocument As ShowDocHandler
End Class
