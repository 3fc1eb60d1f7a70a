' Builds one blank stock-count tag row for each leaf warehouse account and opens them in
' WareTagPrint. If an account is picked in acAccount, only accounts whose code starts with its
' code are included; otherwise every Type=4 account is included. The print button and the menu
' item both fill a fresh dsReports2 through PrepareData. The report opens only when that produces
' rows; otherwise a message is shown.
Imports AccWin.AccTools
Imports AccWinData
Imports AccTools
Imports DorraTia

Public Class WareTagPanel

    Private Sub Warehouse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Return

    End Sub

    Private Function ValidateOk() As Boolean
        Return True
    End Function
     
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim ds As New dsReports2
        PrepareData(ds)

        ' An empty table means no leaf warehouse account matched, so a message is shown instead of
        ' an empty report.
        If ds.ViwWareCount.Count > 0 Then
            Dim WT As New WareTagPrint
            WT.ShowReport("تگ انبارگردانی", ds.ViwWareCount, Me.MdiParent)
         Else
            DalsaTor.Show("انبار انتخاب شده كالا ندارد!")
        End If
    End Sub

    Private Sub miPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrint.Click
        btnPrint_Click(sender, e)
    End Sub

    Private Sub Warehouse_Activated(sender As Object, e As EventArgs) Handles MyBase.GotFocus
        If acAccount.Enabled Then acAccount.txtTitle.Focus()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub
     
    Sub PrepareData(ByRef ds As dsReports2)
        Dim SUBJECT As String
        ' Nothing here means no group was chosen, so the filter stays at all Type=4 accounts.
        Dim HesabKol As dsAccounts.AccListRow = acAccount.SelectedRow
        Dim AccFilter As String = "Type=4"
        Dim GroupCode As String

        If HesabKol Is Nothing Then
            SUBJECT = "«كلیه انبارها»"
            GroupCode = String.Empty
        Else
            ' Doubling single quotes keeps an apostrophe in the code from breaking the Select
            ' expression, and LIKE 'code%' takes in every account beneath the chosen one.
            AccFilter &= " AND Code Like '" & HesabKol.Code.Replace("'", "''") & "%'"
            SUBJECT = HesabKol.Title
            GroupCode = HesabKol.Code
        End If

        Dim wareName As String

        Dim u As Long
        Dim sw As Long
        Dim UnitTitle As String = ""
        Dim UnitDT As dsApplication.SmallListsDataTable
        UnitDT = Common.GetSmallList(1)

        ds.WareCount.Clear()
        sw = -1
        ' Constraint checking on the typed dataset is switched off before rows are added.
        ds.EnforceConstraints = False

        For Each dr As dsAccounts.AccListRow In SharedData.dsoAccounts.AccList.Select(AccFilter)
            ' Only leaf accounts become tags; group accounts are skipped.
            If Common.IsAccountLeaf(dr.Code) = False Then
                Continue For
            End If

            Dim wi As dsAccounts.AccWarehouseInfoRow
            wi = Common.GetWarehouseInfo(dr)
            If wi IsNot Nothing Then
                u = wi.Unit
            Else
                ' An account without warehouse info gets unit 0.
                u = 0
            End If

            If u <> sw Then
                Dim UnitRow As dsApplication.SmallListsRow
                UnitRow = UnitDT.FindByID(u)
                ' A unit ID with no row in small list 1 leaves UnitTitle as set for the previous
                ' account.
                If UnitRow IsNot Nothing Then UnitTitle = UnitRow.Title
            End If

            wareName = dr.Code
            ' The chosen group's code plus two more characters is cut from the front. For group
            ' "12" and code "120105", the length 6 exceeds 4, so wareName becomes "05"; codes of
            ' length 4 or less keep their full code.
            If HesabKol IsNot Nothing AndAlso wareName.Length > HesabKol.Code.Length + 2 Then wareName = wareName.Substring(HesabKol.Code.Length + 2)
            With dr
                Dim ro As dsReports2.ViwWareCountRow
                ro = ds.ViwWareCount.AddViwWareCountRow(.TotalID, .ControlID, .DetailID1, .DetailID2, u, 0, 0, 0, _
            1, 0, 0, 0, .Title, Now, Now, 0, "", "", wareName, UnitTitle, 0, 0, SUBJECT, 0)
                ' The three count columns are made null rather than left at the 0 passed above.
                ro.SetCount1Null()
                ro.SetCount2Null()
                ro.SetCount3Null()
            End With

        Next
    End Sub

End Class
