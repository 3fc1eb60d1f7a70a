' Checks the typed datasets of AccWinData as built: each one constructs and clones its schema,
' expression columns recompute from their sources, rows added with parent rows take the parents'
' keys, and FindBy methods search the primary key, refusing duplicates.
Imports AccWinData
Imports Xunit

''' <summary>
''' The typed datasets joined from their slices and the generated partial files.
''' </summary>
Public Class DataSetTests

    <Fact>
    Public Sub EveryDataSetBuildsAndClonesItsTables()
        ' Every DataSet subclass in the AccWinData assembly; at least 14 are expected, so an empty
        ' scan fails.
        Dim Sets = GetType(dsDoc).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(DataSet))).ToList()
        Assert.True(Sets.Count >= 14)
        For Each t In Sets
            Dim ds = CType(Activator.CreateInstance(t), DataSet)
            Dim cln = ds.Clone()
            Assert.Equal(ds.Tables.Count, cln.Tables.Count)
            Assert.Equal(ds.Relations.Count, cln.Relations.Count)
            For Each tb As DataTable In ds.Tables
                ' Each typed table class is named after its table plus DataTable.
                Assert.Equal(tb.TableName & "DataTable", tb.GetType().Name)
            Next
        Next
    End Sub

    <Fact>
    Public Sub ExpressionColumnsFollowTheirSources()
        Dim Temp As New dsTemp
        Dim a = Temp.AnbarSelect.AddAnbarSelectRow("", "", 0, 0, 10D, 4D, "", "", 0, "", "", "", 0D, 0D, "", 0, "1", 0, "", "", False, "", "", False)
        ' Used is an expression over the two numeric arguments: 10 and 4 give 6.
        Assert.Equal(6D, CDec(a("Used")))
        Dim Doc As New dsDoc With {.EnforceConstraints = False}
        Dim r = Doc.AccSellFactorTrucksView.NewAccSellFactorTrucksViewRow()
        r.InsertDate = #1/1/2020#
        r.UpdateDate = #1/2/2020#
        Doc.AccSellFactorTrucksView.Rows.Add(r)
        ' Edited is True while UpdateDate differs from InsertDate and recomputes when the date is
        ' set back.
        Assert.True(CBool(r("Edited")))
        r.UpdateDate = r.InsertDate
        Assert.False(CBool(r("Edited")))
    End Sub

    <Fact>
    Public Sub ParentRowsFillChildKeysThroughRelations()
        Dim Acc As New dsAccounts
        Dim Total = Acc.AccTotal.AddAccTotalRow("1", "Total", -1, 0, "", 0, 0, 0, Now, 1, "", "Total")
        Dim Control = Acc.AccControl.AddAccControlRow("11", "Control", -1, 0, "", 0, 0, Now, 1, True, "", "Control")
        Dim Link = Acc.AccTotalControl.AddAccTotalControlRow(Total, Control)
        ' Passing parent rows fills TotalID and ControlID from their IDs, and the relations then
        ' navigate both ways.
        Assert.Equal(Total.ID, Link.TotalID)
        Assert.Equal(Control.ID, Link.ControlID)
        Assert.Same(Link, Total.GetAccTotalControlRows().Single())
        Assert.Same(Control, Link.AccControlRow)
    End Sub

    <Fact>
    Public Sub FindByLooksUpTheKeyColumns()
        Dim Acc As New dsAccounts
        Acc.AccListTemp.AddAccListTempRow(7, 1, 2, 3, 4)
        Assert.Equal(7L, Acc.AccListTemp.FindByTotalIDControlIDDetailID1DetailID2(1, 2, 3, 4).ID)
        ' The key spans all four columns; a mismatch in the last one finds nothing.
        Assert.Null(Acc.AccListTemp.FindByTotalIDControlIDDetailID1DetailID2(1, 2, 3, 5))
        Dim App As New dsApplication
        App.AppSettings.AddAppSettingsRow("Global.X", "", "v", 0, Nothing, Now, 0)
        Assert.Equal("v", App.AppSettings.FindByName("Global.X").TheValue)
        ' Name is the AppSettings key, so a second Global.X row is refused.
        Assert.Throws(Of ConstraintException)(Sub() App.AppSettings.AddAppSettingsRow("Global.X", "", "w", 0, Nothing, Now, 0))
    End Sub
End Class
