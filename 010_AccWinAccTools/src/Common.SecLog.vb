' Provides a panel that can mirror its window layout right to left, and a logger that appends one
' comma-separated row per event to a log file in a Log folder beside the application. RTLPanel
' adds extended window styles when its creation parameters are read, so they take effect when the
' window handle is built from them. SaveLog builds the file path, writes a header only for a new
' file, then writes one row and closes the writer.
Imports System.ComponentModel
Imports System.IO
Imports AccWin.AccData
Imports DorraTia
Imports STR = DorraTia.Language

Public Class RTLPanel
    Inherits Panel

    ''' <summary>
    ''' Win32 extended styles: the first mirrors the window's coordinate layout, the second keeps
    ''' child windows from inheriting that mirroring.
    ''' </summary>
    Private Const WS_EX_LAYOUTRTL As Integer = &H400000
    Private Const WS_EX_NOINHERITLAYOUT As Integer = &H100000

    Private _RTL As Boolean = False
    <Description("Change to the right-to-left layout."), _
        DefaultValue(False), _
        Localizable(True), _
        Category("Appearance")> _
        Public Property Mirrored() As Boolean
        Get
            Return _RTL
        End Get
        Set(ByVal Value As Boolean)
            ' The change notification is raised only when the value actually differs, so assigning
            ' the same value again does nothing.
            If Not _RTL.Equals(Value) Then
                _RTL = Value
                OnRightToLeftChanged(EventArgs.Empty)
            End If
        End Set
    End Property

    Protected Overloads Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim pm As CreateParams = New CreateParams
            pm = MyBase.CreateParams
            If Mirrored Then
                ' The styles are added only at runtime; in the designer the panel keeps its normal
                ' layout.
                If Not Me.DesignMode Then
                    pm.ExStyle = pm.ExStyle Or WS_EX_LAYOUTRTL Or WS_EX_NOINHERITLAYOUT
                End If
            End If
            Return pm
        End Get
    End Property

End Class


Public Class SecLog

    ''' <summary>
    ''' Members are written to the log as integers, so renumbering them changes the meaning of rows
    ''' already logged.
    ''' </summary>
    Public Enum JournalType
        jtNormal = 0
        jtWarning = 1
        jtError = 2
        General = 3
        Load = 4
        Normal = 5
    End Enum

    ''' <summary>
    ''' Values are also logged as integers; the gaps between comment groups carry no meaning,
    ''' numbering simply continues.
    ''' </summary>
    Public Enum JournalSectioID As Integer
        jdDebug = 0

        'general section
        jsRunProgram = 1
        jsLogin = 2
        jsBadLogin = 3
        jsAutoBackup = 4
        jsExitProgram = 5

        'sell factor
        jsSellFactorLoad = 6
        jsSellFactorSave = 7
        jsSellFactorDelete = 8
        jsSellFactorAddTruck = 9
        jsSellFactorDeleteTruck = 10
        jsSellFactorModifyTruck = 11
        jsSellFactorAddTruckDocs = 12
        jsSellFactorDeleteTruckDocs = 13
        jsSellFactorRegenTruckDocs = 14
        jsSellFactorRearrange = 15

        'doc
        jsDocLoad = 16
        jsDocSave = 17
        jsDocDelete = 18
        jsDocNewItem = 19
        jsDocDeleteItem = 20
        jsDocInsertItem = 21
        jsDocChangeItem = 22
        jsDocRearrange = 23
        jsDocClearRelation = 24

        jsWarehouseLoad = 25
        jsWarehouseSave = 26
        jsWarehouseDelete = 27
        jsWarehouseAddTruck = 28
        jsWarehouseDeleteTruck = 29
        jsWarehouseModifyTruck = 30
        jsWarehouseAddTruckDocs = 31
        jsWarehouseDeleteTruckDocs = 32
        jsWarehouseRegenTruckDocs = 33
        jsWarehouseRearrange = 34
        jsTaxInquiryResult = 35
        AccDocNumber = 36
        General = 37
        Warehouse = 38
    End Enum

    Public Shared Sub SaveLog(ByVal Title As String, Optional ByVal SectionID As JournalSectioID = JournalSectioID.jdDebug, Optional ByVal Type As JournalType = JournalType.jtNormal)
        Try
            Dim sw As TextWriter
            Dim pd As New PersianDate
            If Not Directory.Exists(My.Application.Info.DirectoryPath & "\Log") Then Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Log")
            ' The file name includes the string returned by PersianDate.Value, so each distinct
            ' value starts a separate file.
            Dim LogFileName As String = My.Application.Info.DirectoryPath & "\Log\WinAccLog-" & pd.Value(True, False, False, "-") & ".log"
            ' Both branches open the file in append mode; only a file that does not exist yet gets
            ' the header row first.
            If My.Computer.FileSystem.FileExists(LogFileName) Then
                sw = New StreamWriter(LogFileName, True)
            Else
                sw = New StreamWriter(LogFileName, True)
                sw.WriteLine("Time, ComputerName, UserName, SectionID, Type, Title, OSFullName, OSPlatform, OSVersion, MdiChildren, OwnedForms, AvailablePhysicalMemory, AvailableVirtualMemory, WorkingArea, StackTrace")
            End If
            sw.Write(Now.TimeOfDay.ToString)
            sw.Write(",")
            sw.Write(My.Computer.Name)
            sw.Write(",")
            sw.Write(My.User.Name)
            sw.Write(",")
            ' Example: SaveLog("x", JournalSectioID.jsDocSave, JournalType.jtError) writes 17 and
            ' then 2 in these two columns.
            sw.Write(CInt(SectionID))
            sw.Write(",")
            sw.Write(CInt(Type))
            sw.Write(",")
            sw.Write(STR.StandardText(Title))
            sw.Write(",")
            sw.Write(My.Computer.Info.OSFullName)
            sw.Write(",")
            sw.Write(My.Computer.Info.OSPlatform)
            sw.Write(",")
            sw.Write(My.Computer.Info.OSVersion)
            ' MdiChildren and OwnedForms are left empty.
            sw.Write(",,,")
            sw.Write(My.Computer.Info.AvailablePhysicalMemory)
            sw.Write(",")
            sw.Write(My.Computer.Info.AvailableVirtualMemory)
            sw.Write(",")
            sw.Write(My.Computer.Screen.WorkingArea.Width)
            sw.Write("x")
            sw.Write(My.Computer.Screen.WorkingArea.Height)
            sw.Write(",")
            ' When stack tracing is off, the row ends with the comma after WorkingArea, leaving
            ' the StackTrace column empty.
            If AccToolsSettings.LogStackTrace Then
                sw.Write((New StackTrace).ToString.Trim)
                sw.Write(",")
            End If
            sw.WriteLine()
            sw.Close()
        Catch ex As Exception
            ' A failure while creating the folder, opening the file or writing is passed to
            ' ReportErrors instead of propagating to the caller.
            ReportErrors(ex, "", True)
        End Try
    End Sub

End Class
