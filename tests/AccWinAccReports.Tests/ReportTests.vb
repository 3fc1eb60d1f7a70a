Imports Xunit
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports AccWin.AccReports

Public Class ReportTests
    Shared Sub New()
        SharedData.AppConfig = New AccConfigurationValues
        SharedData.AppConfig.Company.TarikhMask = "0000/00/00"
        SharedData.AppConfig.Company.TarikhShamsi = True
    End Sub

    ''' <summary>
    ''' Builds every form and control of the library as its callers do (New), with its designer
    ''' code and resources.
    ''' </summary>
    <Fact>
    Public Sub EveryFormIsBuilt()
        Dim failures As New List(Of String)
        For Each t In GetType(FactorPanel).Assembly.GetTypes().Where(Function(x) GetType(Control).IsAssignableFrom(x) AndAlso Not x.IsAbstract AndAlso x.GetConstructor(Type.EmptyTypes) IsNot Nothing)
            Try
                CType(Activator.CreateInstance(t), Control).Dispose()
            Catch ex As Exception
                failures.Add(t.Name & ": " & If(ex.InnerException, ex).Message)
            End Try
        Next
        Assert.Empty(failures)
    End Sub

    ''' <summary>A sales invoice report whose goods are all in one unit (عدد) notes that unit.</summary>
    <Fact>
    Public Sub SellFactorReportNotesItsUnit()
        Using Print As New SellFactorPrint
            Print.ShowReport("", New DataTable, New PrinterOptions, "عدد", 0, False, "", AccTypes.SellFactorReportType.List, "", "")
            Dim Found As New List(Of Control) From {Print}, i As Integer
            While i < Found.Count : Found.AddRange(Found(i).Controls.Cast(Of Control)) : i += 1 : End While
            Assert.Contains("Note: توجه: واحدها به «عدد» است ", Found.OfType(Of TextBox).SelectMany(Function(t) t.Lines))
        End Using
    End Sub

    <Theory>
    <InlineData("IR820540102680020817909002", 5)>
    <InlineData(" ir820540102680020817909002 ", 5)>
    <InlineData("IR830540102680020817909002", 4)>
    <InlineData("IR82054010268002081790900", 1)>
    <InlineData("DE820540102680020817909002", 2)>
    <InlineData("IR82054010268002081790900X", 3)>
    Public Sub IbanIsChecked(Value As String, Result As Integer)
        Assert.Equal(Result, IBAN.CheckIBAN(Value))
    End Sub

    <Fact>
    Public Sub IbanNamesItsBank()
        Assert.Equal("پارسیان", IBAN.BankName("IR820540102680020817909002"))
        Assert.Equal("999", IBAN.BankName("IR829990102680020817909002"))
    End Sub

    ''' <summary>
    ''' Cheque-book titles are written in the standard letters (Arabic kaf and yeh), and the table
    ''' stays unchanged.
    ''' </summary>
    <Fact>
    Public Sub ChequeInfoTitlesAreStandard()
        Dim t As New AccWinData.dsDoc.AccChequeInfoDataTable
        Dim r = t.NewAccChequeInfoRow
        r("ID") = 1
        r("Description") = "دسته چک بانک ملی"
        t.Rows.Add(r)
        t.AcceptChanges()
        ChequeOut.SetChequeInfoTitle(t)
        Assert.Equal("دسته چك بانك ملي", t(0).Description)
        Assert.Equal(DataRowState.Unchanged, t(0).RowState)
    End Sub
End Class
