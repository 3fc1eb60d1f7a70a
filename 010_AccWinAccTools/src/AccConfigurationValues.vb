' Holds the application's settings as one object per settings area, plus shared helpers around
' them. The encoding helpers pass strings to Simple3Des, with or without a caller-given key. Other
' helpers find a warehouse's fixed in account, turn a font into text and back, and convert between
' account code lists and account ID paths through SharedData.FindAccListRow. GetIDs and GetCodes
' use matching formats, so the output of one can be fed to the other.
Imports System.Drawing.Printing
Imports System.Windows
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports AccData
Imports AccData.AccWinData
Imports QuaneVo
Imports FenletorDateTime
Imports Telerik.WinControls.UI
Imports SELRILIA_DateTime

<CLSCompliant(True)>
Partial Public Class AccConfigurationValues


#Region "GlobalValue"
    ''' <summary>
    ''' Each settings group is a public instance field. The shared helpers below do not read these
    ''' fields from an instance; they go through SharedData.AppConfig.
    ''' </summary>
    Public Company As CompanyInfo
    Public QuickText As QuickTextInfo
    Public [Global] As GlobalValue
    Public Main As MainValues
    Public DefineCommitteeFilter As DefineCommitteeFilterValues
    Public SelectCommittee As SelectCommitteeValues
    Public DefineTotalFilter As DefineTotalFilterValues
    Public AccPersonInfo As AccPersonInfoValues
    Public AccWarehouseInfo As AccWarehouseInfoValues
    Public AccTotal2ControlRelation As AccTotal2ControlRelationValues
    Public AccControl2DetailRelation As AccControl2DetailRelationValues
    Public AccDetail2DetailRelation As AccDetail2DetailRelationValues
    Public SelectRow As AccSelectValues
    Public DefDocument As DefDocumentValues
    Public DocSellAndBuy As DocSellAndBuyValues
    Public AccList As AccListValues
    Public AccListFilter As AccListFilterValues
    Public AccListPrintFilter As AccListPrintFilterValues
    Public AccListRowDetail As AccListRowDetailValues
    Public Cheque As ChequeValues
    Public Warehouse As WarehouseValues
    Public Factor As FactorValues
    Public POS As POSValues
    Public Visuals As SystemVisualSetting
    Public SellAndBuy As SellAndBuyValues
    Public ChequePrint As ChequePrintValue
    Public Email As EmailValue
    Public SMS As SMSValue
    Public Chicken As ChickenType
    Public Locks As LockValues
#End Region
    ''' <summary>
    ''' Every EnCode and DeCode call creates a new Simple3Des. The two overloads differ only in
    ''' whether a key is passed to its constructor.
    ''' </summary>
    Public Shared Function EnCode(Key As String, Value As String) As String
        Dim p As Simple3Des = New Simple3Des(Key)
        Return p.EncryptData(Value)
    End Function
    Public Shared Function EnCode(Value As String) As String
        Dim p As Simple3Des = New Simple3Des
        Return p.EncryptData(Value)
    End Function
    Public Shared Function DeCode(Key As String, Value As String) As String
        Dim p As Simple3Des = New Simple3Des(Key)
        Return p.DecryptData(Value)
    End Function
    Public Shared Function DeCode(Value As String) As String
        Dim p As Simple3Des = New Simple3Des
        Return p.DecryptData(Value)
    End Function
#Region "Warehouse"
    ''' <summary>
    ''' The fixed in account whose FixedInWare setting names this warehouse; an empty account when
    ''' none does.
    ''' </summary>
    Public Shared Function GetFixedInAccount(WareNum As Integer) As Account
        ' The three settings are checked in order, so if a warehouse number appears in more than
        ' one, the lowest-numbered account wins.
        With SharedData.AppConfig.Warehouse
            If WareNum = .FixedInWare1 Then Return .FixedInAccount1
            If WareNum = .FixedInWare2 Then Return .FixedInAccount2
            If WareNum = .FixedInWare3 Then Return .FixedInAccount3
        End With
        Return Nothing
    End Function
#End Region



    Public Shared NullDate As Date = New Date(2000, 1, 1)
    Private Function Str2Font(FontStr As String) As Font
        ' Splitting on colon, equals sign and comma turns "[Font: Name=Arial, Size=10" into
        ' "[Font", " Name", "Arial", " Size", "10". Keys keep the space left after each comma,
        ' hence the Trim, and each value is read from the token after its key.
        Dim strs() As String = FontStr.Split(":=,".ToCharArray)
        Dim fName As String = "B Trafficq"
        Dim fSize As Single = 12
        Dim fStyle As FontStyle = FontStyle.Regular
        Dim fUnit As GraphicsUnit = GraphicsUnit.Point
        Dim fGdiCharSet As Byte = 178
        Dim fBold As Boolean
        Dim fItalic As Boolean
        Dim fUnderline As Boolean
        ' Text that does not begin with the "[Font" token yields a font built only from the
        ' defaults above.
        If strs(0) = "[Font" Then
            For i As Integer = 1 To strs.Length - 1
                Select Case strs(i).Trim
                    ' Font2Str writes FontFamily as "[FontFamily: Name=Arial]", which splits into
                    ' an earlier Name key with the value "Arial]". The real Name entry comes later
                    ' in that text and overwrites it.
                    Case "Name"
                        fName = strs(i + 1)
                    Case "Size"
                        fSize = Single.Parse(strs(i + 1))
                    Case "Style"
                        ' Style and Units are read as integers, matching the CInt values Font2Str
                        ' writes. Bold, Italic and Underline are parsed, but only Style feeds the
                        ' constructed font.
                        fStyle = CType(Integer.Parse(strs(i + 1)), FontStyle)
                    Case "Units"
                        fUnit = CType(Integer.Parse(strs(i + 1)), GraphicsUnit)
                    Case "GdiCharSet"
                        fGdiCharSet = CByte(Integer.Parse(strs(i + 1)))
                    Case "Bold"
                        fBold = Boolean.Parse(strs(i + 1))
                    Case "Italic"
                        fItalic = Boolean.Parse(strs(i + 1))
                    Case "Underline"
                        fUnderline = Boolean.Parse(strs(i + 1))
                End Select
            Next
        End If
        Str2Font = New Font(fName, fSize, fStyle, fUnit, fGdiCharSet)
    End Function
    Private Function Font2Str(f As Font) As String
        ' The text ends without a closing bracket, so the final Units value parses as a plain
        ' integer.
        Return "[Font: Bold=" & f.Bold.ToString & ", FontFamily=" & f.FontFamily.ToString & ", GdiCharSet=" & f.GdiCharSet & ", GdiVerticalFont=" & f.GdiVerticalFont & ", Italic=" & f.Italic & ", Name=" & f.Name & ", Size=" & f.Size & ", SizeInPoints=" & f.SizeInPoints & ", Strikeout=" & f.Strikeout & ", Style=" & CInt(f.Style) & ", Underline=" & f.Underline & ", Units=" & CInt(f.Unit)
    End Function


    Public Shared Function Font2Str4Print(f As Font) As String
        ' Gives the name, 1 or 0 for bold, and the size rounded to a whole number, joined by
        ' semicolons; a bold 9.75 pt Arial gives "Arial;1;10".
        Return f.Name + ";" + IIf(f.Bold, 1, 0).ToString + ";" + f.Size.ToString("N0")
    End Function

    Public Shared Function GetIDs(v As String) As String
        ' Codes are separated by the character "و", and codes with no matching row are skipped.
        Dim c() As String = v.Split(CChar("و"))
        Dim s As String = String.Empty
        Dim acc As dsAccounts.AccListRow
        For Each acc1 As String In c
            acc = SharedData.FindAccListRow(acc1, True)
            If acc IsNot Nothing Then
                ' A row with IDs 5, 12, 0, 0 becomes "5#12", because zero levels are omitted.
                ' Entries are joined with commas, and the leading comma is dropped below.
                s += "," + CStr(acc.TotalID)
                If acc.ControlID > 0 Then s += "#" + CStr(acc.ControlID)
                If acc.DetailID1 > 0 Then s += "#" + CStr(acc.DetailID1)
                If acc.DetailID2 > 0 Then s += "#" + CStr(acc.DetailID2)
            End If
        Next

        If s.Length > 0 Then
            Return s.Substring(1)
        Else
            Return s
        End If
    End Function
    Public Shared Function GetCodes(v As String) As String
        Dim c() As String = v.Split(CChar(","))
        Dim s As String = String.Empty
        Dim t, c1, d1, d2 As Int64
        Dim acc As dsAccounts.AccListRow
        For Each acc1 As String In c
            t = 0 : c1 = 0 : d1 = 0 : d2 = 0
            ' Missing or unparsable parts stay zero, so "5#12" is looked up as 5, 12, 0, 0.
            Dim tmp() As String = acc1.Split(CChar("#"))
            Int64.TryParse(tmp(0), t)
            If tmp.Length > 1 Then Int64.TryParse(tmp(1), c1)
            If tmp.Length > 2 Then Int64.TryParse(tmp(2), d1)
            If tmp.Length > 3 Then Int64.TryParse(tmp(3), d2)
            acc = SharedData.FindAccListRow(t, c1, d1, d2, True, False)
            If acc IsNot Nothing Then
                ' Unicode right-to-left and left-to-right embedding marks are stripped before
                ' joining with "و", the separator GetIDs splits on.
                s += "و" + acc.Code.Replace(ChrW(&H202B), String.Empty).Replace(ChrW(&H202A), String.Empty)
            End If
        Next

        If s.Length > 0 Then
            Return s.Substring(1)
        Else
            Return s
        End If
    End Function

End Class
