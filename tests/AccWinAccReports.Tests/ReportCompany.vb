Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports AccWin.AccReports
Imports AccWin.AccTools

''' <summary>
''' A company database made on the stand-in for a report test class: the class's data written
''' into it, the first user "مدير سيستم" logged in with an empty password through AccIIdentity as
''' the program does, and at the end the open forms, the chart and the database let go of and the
''' shared settings put back.
''' </summary>
Public MustInherit Class ReportCompany
    Implements IDisposable

    Protected ReadOnly Db As New CompanyDatabase
    Private ReadOnly Config As AccConfigurationValues = SharedData.AppConfig
    ''' <summary>The values of the first row the data SQL selects (none when it selects nothing).</summary>
    Protected ReadOnly Selected As Object()
    Protected ReadOnly User As AccIIdentity
    ''' <summary>The thread pool's busy threads before the test.</summary>
    Protected ReadOnly Busy As Integer = RepairPass.BusyPoolThreads()

    Protected Sub New(ByVal Data As String, ByVal ParamArray Parameters() As SqlParameter)
        Using Cmd As New SqlCommand(Data, PublicValues.GetConnection())
            Cmd.Parameters.AddRange(Parameters)
            Cmd.Connection.Open()
            Using r = Cmd.ExecuteReader
                If r.Read() Then
                    Selected = New Object(r.FieldCount - 1) {}
                    r.GetValues(Selected)
                End If
            End Using
            Cmd.Connection.Close()
        End Using
        SharedData.AppConfig = New AccConfigurationValues
        User = New AccIIdentity("مدير سيستم", "")
        PublicValues.CurUser = New PublicValues.UserInfo With {.ID = User.UserID, .Access = User.Access}
    End Sub

    ''' <summary>An account of the chart as the program's start lists it in AccList (Type 4: goods).</summary>
    Protected Shared Function Account(ByVal TotalID As Long, ByVal ControlID As Long, ByVal Code As String, ByVal Title As String, Optional ByVal Type As Integer = -1) As AccWinData.dsAccounts.AccListRow
        Dim r = SharedData.dsoAccounts.AccList.AddAccListRow(TotalID, ControlID, 0, 0, Code, Title, 0, 0, 0, 0, 0, 0, 0, 0, String.Empty, String.Empty, 0, False, 0, 0, False, Type, Title, String.Empty, 0, 0, 0, 0, 0)
        r.SetBackColorNull()
        r.SetForeColorNull()
        Return r
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToArray
            f.Dispose()
        Next
        SharedData.dsoAccounts.AccList.Clear()
        SharedData.dsoAccounts.AccTotal.Clear()
        SharedData.FindAccListClearCash()
        RepairPass.WaitFor(Busy)
        Db.Dispose()
        ' The other tests build their forms with no database.
        SharedData.MainConnection = Nothing
        SharedData.AppConfig = Config
    End Sub

    ''' <summary>A control of a form (Friend in the library; some have no Name).</summary>
    Protected Shared Function Part(Of T)(ByVal Owner As Object, ByVal Name As String) As T
        Return CType(Owner.GetType.GetProperty(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(Owner), T)
    End Function

    ''' <summary>
    ''' Presses Press with a timer answering the print options dialog it opens with OK, as a
    ''' user would.
    ''' </summary>
    Protected Shared Sub AnsweringPrintOptions(ByVal Press As Action)
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    For Each Dlg In Application.OpenForms.OfType(Of PrinterOptions).ToList
                                        CType(Dlg.Controls.Find("btnOk", True)(0), Button).PerformClick()
                                    Next
                                End Sub
        Answer.Start()
        Press()
        Answer.Stop()
    End Sub

    ''' <summary>The grid that the report viewer of a print form, named Viewer, shows the report's data in.</summary>
    Protected Shared Function ReportGrid(ByVal Print As Form, ByVal Viewer As String) As DataGridView
        Dim Found As New List(Of Control)(Print.Controls.Find(Viewer, True)), i As Integer
        While i < Found.Count : Found.AddRange(Found(i).Controls.Cast(Of Control)) : i += 1 : End While
        Return Found.OfType(Of DataGridView).Single
    End Function
End Class
