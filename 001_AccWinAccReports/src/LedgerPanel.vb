' Declares the fields a ledger panel form shares across its other partial parts: a last document
' date, preselected Int64 items, a database list, a current year, flags, a working data row and an
' account selection form.
Imports AccWin.AccData
Imports AccWin.AccTools
Imports AccWin.Tools
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports AccWin.AccTools.AccTypes
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel
Imports DorraTia
Imports AccWin.Tax
Imports AccWin.AccData.Common

Partial Public Class LedgerPanel
    Inherits AccWin.AccTools.BaseFormRad

    Private components As System.ComponentModel.IContainer

    Public LastDocDate As DateTime
    ''' <summary>
    ''' Nothing until assigned, so readers must check for Nothing before indexing.
    ''' </summary>
    Dim _PreSelectItems() As Int64
    Dim DBList As ArrayList
    Dim CurYear As Integer
    Public DoNext As Boolean

    ''' <summary>
    ''' Subscribers must match the LedgerShow.ShowDocHandler delegate signature.
    ''' </summary>
    Public Event ShowDocument As LedgerShow.ShowDocHandler

    Dim UseRow As DataRow
    Dim FocusAccount As Boolean
    Public AccForm As SelectAccounts

End Class
