Imports Xunit
Imports System.IO
Imports System.Windows.Forms
Imports AccWin.AccTools

''' <summary>
''' The person info dialog and the account list's search, opened as their callers open them.
''' </summary>
Public Class PersonInfoTests
    Implements IClassFixture(Of CompanyDatabase)

    Public Sub New(Db As CompanyDatabase)
        Db.Use()
        SharedData.AppConfig = New AccConfigurationValues
    End Sub

    ''' <summary>
    ''' A person's info opens with no notice, its city box offers the shipped cities and shows the
    ''' name of the person's City code.
    ''' </summary>
    <Fact>
    Public Sub PersonInfoListsTheCitiesAndNamesThePersonsCity()
        ' The build puts Shahr.xml beside the programs (and these tests); under the runner the
        ' program's folder is the runner's, so the shipped file goes there for the test.
        Dim Beside = Path.Combine(Application.StartupPath, "Shahr.xml")
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(PersonInfoTests).Assembly.Location), "Shahr.xml"), Beside, True)
        Dim Person = SharedData.dsoAccounts.AccPersonInfo.NewAccPersonInfoRow
        Person.Type = 2
        Person.AccID = 77
        Person.Name = "علی رضایی"
        Person.Code = ""
        Person.Branch = ""
        Person.InIran = True
        Person.RealOrCompany = True
        Person.CompanyType = 2
        Person.GroupType = 2
        Person.City = 105
        SharedData.dsoAccounts.AccPersonInfo.AddAccPersonInfoRow(Person)
        Dim Notices As New List(Of String)
        Dim City As String = Nothing
        Dim Cities As AutoCompleteStringCollection = Nothing
        Dim Closer As New Timer With {.Interval = 200}
        AddHandler Closer.Tick, Sub()
                                    For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If TypeOf F Is DorraTia.DalsaTor Then
                                            Notices.Add(F.Controls.Find("lblMsg", True)(0).Text)
                                            F.Close()
                                        ElseIf TypeOf F Is AccPersonInfo AndAlso F.Visible Then
                                            Dim Box = CType(F.Controls.Find("txtCity", True)(0), TextBox)
                                            City = Box.Text
                                            Cities = Box.AutoCompleteCustomSource
                                            F.Close()
                                        End If
                                    Next
                                End Sub
        Closer.Start()
        Try
            Using Dialog As New AccPersonInfo
                Dialog.Show(77L, 2S, "علی رضایی", "13-01-0001", False)
            End Using
        Finally
            Closer.Dispose()
            File.Delete(Beside)
            File.Delete(Path.Combine(Application.StartupPath, "Shahrs.xml"))
        End Try
        Assert.Empty(Notices)
        Assert.Equal("اصفهان\اصفهان", City)
        Assert.Contains("تهران\تهران", Cities.Cast(Of String))
    End Sub

    ''' <summary>
    ''' Text that matches no account goes back to the last text, with a beep and no error.
    ''' </summary>
    <Fact>
    Public Sub AccountSearchWithNoMatchGoesBackToTheLastText()
        Using List As New AccSelect
            List.Show(0, 0, -1, AccTypes.CodeTypes.AccCode, "", "", "", "", "")
            Dim Box = List.Controls.Find("txtTitle", True)(0)
            Box.Text = "زززز"
            Assert.Equal("", Box.Text)
            List.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A person whose saved marketer is a total account, its lower ID parts empty, opens with that
    ''' marketer shown.
    ''' </summary>
    <Fact>
    Public Sub APersonWithATotalAccountAsMarketerOpensShowingIt()
        Dim Total = Account(901)
        Dim Person = SharedData.dsoAccounts.AccPersonInfo.NewAccPersonInfoRow
        Person.Type = 2 : Person.AccID = 78 : Person.Name = "رضا" : Person.Code = "" : Person.Branch = ""
        Person.InIran = True : Person.RealOrCompany = True : Person.CompanyType = 2 : Person.GroupType = 2
        Person.VizitorTotalID = 901
        Person.SetVizitorControlIDNull() : Person.SetVizitorDetailID1Null() : Person.SetVizitorDetailID2Null()
        SharedData.dsoAccounts.AccPersonInfo.AddAccPersonInfoRow(Person)
        Dim Shown As DataRow = Nothing, Opened As Boolean
        Dim Closer As New Timer With {.Interval = 200}
        AddHandler Closer.Tick, Sub()
                                    For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If TypeOf F Is DorraTia.DalsaTor Then
                                            F.Close()
                                        ElseIf TypeOf F Is AccPersonInfo AndAlso F.Visible Then
                                            Opened = True
                                            Shown = CType(F.Controls.Find("acVizitor", True)(0), AccAccountFull).SelectedRow
                                            F.Close()
                                        End If
                                    Next
                                End Sub
        Closer.Start()
        Try
            Using Dialog As New AccPersonInfo
                Dialog.Show(78L, 2S, "رضا", "13-01-0002", False)
            End Using
        Finally
            Closer.Dispose()
        End Try
        Assert.True(Opened)
        Assert.Same(Total, Shown)
    End Sub

    ''' <summary>
    ''' Text holding a quote or a star, as a user may type it into an account box, finds no account
    ''' and raises no error.
    ''' </summary>
    <Fact>
    Public Sub AccountLookupByTextWithAQuoteOrAStarFindsNothing()
        Using List As New AccSelect
            Assert.Null(List.FindByText("O'Neil"))
            Assert.Null(List.FindByText("1*2"))
        End Using
    End Sub

    ''' <summary>A total account of the shared list, with its AccTotal row.</summary>
    Private Shared Function Account(TotalID As Long) As AccWinData.dsAccounts.AccListRow
        With SharedData.dsoAccounts
            Dim Row = Filled(.AccTotal.NewRow)
            Row("ID") = TotalID : Row("Code") = CStr(TotalID)
            .AccTotal.Rows.Add(Row)
            Dim r = CType(Filled(.AccList.NewRow), AccWinData.dsAccounts.AccListRow)
            r.TotalID = TotalID : r.Code = CStr(TotalID) : r.Title = "بازاریاب " & TotalID
            .AccList.Rows.Add(r)
            Return r
        End With
    End Function

    Private Shared Function Filled(r As DataRow) As DataRow
        For Each c As DataColumn In r.Table.Columns
            If c.AutoIncrement OrElse c.Expression <> "" Then Continue For
            r(c) = If(c.DataType Is GetType(String), CObj(""), If(c.DataType Is GetType(Boolean), CObj(False), If(c.DataType Is GetType(Date), CObj(Today), Convert.ChangeType(0, c.DataType))))
        Next
        Return r
    End Function
End Class
