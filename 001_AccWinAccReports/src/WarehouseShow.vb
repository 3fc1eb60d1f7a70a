' Holds the shared state of this partial form built on BaseForm: a warehouse panel, a search form,
' a long number, and a ShowDocument event.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports DorraTia
Imports Telerik.WinControls
#Region " ********** WarehouseForm ********** "
Partial Public Class WarehouseShow
  Inherits AccWin.AccTools.BaseForm

#Region " Component Designer generated code "

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

#End Region

    Private LastNumber As Long
    Private _WarehouseForm As WarehousePanel
    ''' <summary>
    ''' Subscribers must match the signature of LedgerShow.ShowDocHandler.
    ''' </summary>
    Public Event ShowDocument As LedgerShow.ShowDocHandler
    Private frmSearch As WarehouseSearch

End Class
#End Region
