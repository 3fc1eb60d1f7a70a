Imports System.Data.SqlClient
Imports AccData
Imports AccTools
Imports AzUtilities.DateExtensions
Imports Telerik.WinControls

Partial Public Class LedgerShow
    Inherits AccWin.AccTools.BaseFormRad

#Region " Windows Form Designer generated code "
#End Region


End Class
