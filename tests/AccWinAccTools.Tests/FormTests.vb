' Smoke tests for the library's forms against a fixture company database. Each test runs a Windows
' Forms timer that closes or records any modal form whenever a modal loop or DoEvents pumps
' messages, so dialogs opened by the code under test never block. EveryFormOpensAndCloses goes
' through every concrete form type, building and showing each one through Create and Open. It
' gathers all failures instead of stopping at the first. The save dialog test calls a private
' check by reflection and expects a modal question to appear.
Imports Xunit
Imports System.Windows.Forms
Imports AccWin.AccTools

Public Class FormTests
    Implements IClassFixture(Of CompanyDatabase)

    Public Sub New(Db As CompanyDatabase)
        Db.Use()
    End Sub

    ''' <summary>
    ''' Opens every form of the library the way its callers do (create, Show, Close) with its
    ''' resources. A dialog that stays open is answered by closing it.
    ''' </summary>
    <Fact>
    Public Sub EveryFormOpensAndCloses()
        ' Forms read SharedData.AppConfig, so a fresh one is put there.
        SharedData.AppConfig = New AccConfigurationValues
        ' The program gives the calendar its notes adapter before any calendar opens.
        SharedData.daUserNotes = New SqlClient.SqlDataAdapter With {.SelectCommand = New SqlClient.SqlCommand, .InsertCommand = New SqlClient.SqlCommand, .UpdateCommand = New SqlClient.SqlCommand, .DeleteCommand = New SqlClient.SqlCommand}
        Dim failures As New List(Of String)
        Dim loadError As Exception = Nothing
        ' Exceptions from event handlers run by the message loop reach ThreadException instead of
        ' the Try below. The handler keeps the last one for the form being opened.
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(s, e) loadError = e.Exception
        AddHandler Application.ThreadException, handler
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    ' Copied to a list, since closing a form changes OpenForms
                                    ' during the loop.
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If f.Modal Then f.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            For Each t In GetType(BaseForm).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract)
                ' Cleared for each type, so an error is charged to the form that raised it.
                loadError = Nothing
                Try
                    Dim current = Create(t)
                    Open(current)
                    ' Pumps messages so Load and the events after it run, and can raise errors,
                    ' before the close.
                    Application.DoEvents()
                    current.Close()
                    current.Dispose()
                Catch ex As Exception
                    ' Exceptions from a constructor run through Activator.CreateInstance come
                    ' wrapped, so the inner one is reported.
                    loadError = If(ex.InnerException, ex)
                End Try
                If loadError IsNot Nothing Then failures.Add(t.Name & ": " & loadError.ToString)
            Next
        Finally
            ' Stopped and unhooked in Finally, so later tests see no stray closer or handler.
            closer.Stop()
            RemoveHandler Application.ThreadException, handler
        End Try
        Assert.Empty(failures)
    End Sub

    <Fact>
    Public Sub SaveDialogAsksBeforeOverwritingTheNameWithItsDefaultExtension()
        Dim dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "SaveFile" & Process.GetCurrentProcess.Id)).FullName
        IO.File.WriteAllText(IO.Path.Combine(dir, "report.txt"), "data")
        Dim asked As Boolean = False
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If f.Modal Then asked = True : f.Close()
                                    Next
                                End Sub
        ' With DefaultExt .txt, the name report refers to the existing report.txt.
        Using d As New frmSaveFile With {.InitialDirectory = dir, .DefaultExt = ".txt"}
            GetType(frmSaveFile).GetField("txtName", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d).Text = "report"
            closer.Start()
            ' The question shown here is modal, so this call returns only after the timer has
            ' closed it.
            GetType(frmSaveFile).GetMethod("CanSaveFile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, Nothing)
            closer.Stop()
        End Using
        ' Deleted before the assertion, so a failed assertion still leaves no folder behind.
        IO.Directory.Delete(dir, True)
        Assert.True(asked)
    End Sub

    ''' <summary>Creates a form as its callers do.</summary>
    Private Shared Function Create(t As Type) As Form
        ' These two forms are built with the arguments their constructors take. Every other form
        ' uses its parameterless constructor.
        If t Is GetType(AccCodeDescriptionSelect) Then Return New AccCodeDescriptionSelect(New AccWinData.dsApplication.CodeDescriptionDataTable)
        If t Is GetType(SelectCoAndYear) Then Return New SelectCoAndYear(1)
        Return CType(Activator.CreateInstance(t), Form)
    End Function

    ''' <summary>Opens a form through the Show its callers use.</summary>
    Private Shared Sub Open(f As Form)
        ' Forms with their own Show overloads get sample arguments. Any other form gets plain
        ' Show.
        If TypeOf f Is AccPersonInfo Then
            CType(f, AccPersonInfo).Show(0L, 1S, "T", "1", False)
        ElseIf TypeOf f Is AccWarehouseInfo Then
            CType(f, AccWarehouseInfo).Show(0L, 1S, "T", "1", False)
        ElseIf TypeOf f Is AccSelect Then
            CType(f, AccSelect).Show(0, 0, -1, AccTypes.CodeTypes.AccCode, "", "", "", "", "")
        ElseIf TypeOf f Is azCalendar Then
            CType(f, azCalendar).Show(Now)
        Else
            f.Show()
        End If
    End Sub
End Class
