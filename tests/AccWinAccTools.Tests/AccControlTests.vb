Imports Xunit
Imports System.ComponentModel
Imports System.Windows.Forms
Imports AccWin.AccTools

''' <summary>
''' The account and code boxes and their lists, used as a form uses them.
''' </summary>
Public Class AccControlTests
    Implements IClassFixture(Of CompanyDatabase)

    Public Sub New(Db As CompanyDatabase)
        Db.Use()
        SharedData.AppConfig = New AccConfigurationValues
    End Sub

    Private Class AccountBox
        Inherits AccAccount
        Public Sub LeaveBox()
            OnValidating(New CancelEventArgs)
        End Sub
    End Class

    Private Class DescriptionBox
        Inherits AccGetDescription
        Public Sub LeaveBox()
            OnValidating(New CancelEventArgs)
        End Sub
    End Class

    Private Shared Function Codes() As AccWinData.dsApplication.CodeDescriptionDataTable
        Dim T As New AccWinData.dsApplication.CodeDescriptionDataTable
        T.AddCodeDescriptionRow("10", "a", "", "", "a")
        T.AddCodeDescriptionRow("20", "b", "", "", "b")
        T.AddCodeDescriptionRow("30", "c", "", "", "c")
        Return T
    End Function

    ''' <summary>
    ''' Text put in by code that names no account is cleared when focus leaves, before the list
    ''' was ever opened.
    ''' </summary>
    <Fact>
    Public Sub AccountTextSetByCodeIsClearedWhenItNamesNoAccount()
        Using Host As New Form, Box As New AccountBox
            Host.Controls.Add(Box)
            Host.Show()
            Box.SetText("no such account")
            Box.LeaveBox()
            Assert.Equal("", Box.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Leaving the code box takes the matching title without opening the list again, and text put
    ''' in by code is resolved too.
    ''' </summary>
    <Fact>
    Public Sub CodeBoxTakesTheTitleAndLetsFocusLeave()
        SharedData.AppConfig.Global.AccListFilterAsSearching = False
        Using Host As New Form, Box As New DescriptionBox, Other As New DescriptionBox
            Box.DataSource = Codes()
            Other.DataSource = Box.DataSource
            Host.Controls.Add(Box)
            Host.Controls.Add(Other)
            Host.Show()
            Box.Focus()
            Box.Text = "20"
            Box.LeaveBox()
            Assert.Equal("b", Box.Text)
            Assert.False(Box.frmSelect.Visible)
            Other.SetText("zz")
            Other.LeaveBox()
            Assert.Equal("", Other.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Typing in the code list keeps the caller's filter, in both search modes: a code outside
    ''' it is not listed, nor taken as a match.
    ''' </summary>
    <Fact>
    Public Sub CodeListKeepsTheCallersFilter()
        For Each FilterAsSearching As Boolean In {True, False}
            SharedData.AppConfig.Global.AccListFilterAsSearching = FilterAsSearching
            Dim T = Codes()
            T.DefaultView.RowFilter = "Code = '10' OR Code = '20'"
            Using List As New AccCodeDescriptionSelect(T)
                List.Show()
                Dim Title = List.Controls.Find("txtTitle", True)(0)
                Title.Text = "3"
                If FilterAsSearching Then
                    Assert.Equal(0, T.DefaultView.Count)
                Else
                    Assert.Equal("", Title.Text)
                End If
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Leaving the code box takes a known code before the list was ever opened; an unknown code
    ''' drops the earlier account and keeps focus there.
    ''' </summary>
    <Fact>
    Public Sub CodeBoxTakesKnownCodesAndRefusesUnknownOnes()
        Using Host As New Form, Box As New AccGetCodeDescription
            Box.txtTitle.DataSource = Codes()
            Host.Controls.Add(Box)
            Host.Show()
            Dim LeaveCode = Function(Code As String) As Boolean
                                Dim e As New CancelEventArgs
                                Box.lblCode.Text = Code
                                GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Box.lblCode, {e})
                                Return e.Cancel
                            End Function
            Assert.False(LeaveCode("20"))
            Assert.Equal("b", Box.SelectedRow("Title"))
            Assert.True(LeaveCode("99"))
            Assert.Null(Box.SelectedRow)
        End Using
    End Sub
End Class
