Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports AccWinData

Partial Public Class AccConfigurationValues

    ''' <summary>
    ''' Reads the shared settings: every AppSetting row with UserID 0 goes back into the member
    ''' its name names, the reverse of Save (text from TheValue, bytes from ImageValue, dates from
    ''' DateValue, numbers from NumberValue when no text was written). A setting without a row
    ''' keeps its default, and fonts without a row get Str2Font's default font. When the rows
    ''' cannot be read, the error is logged and every setting keeps its default; a row that does
    ''' not parse is logged and skipped.
    ''' </summary>
    Public Sub New()
        With Company.SellFactor
            ReDim .UserDefinedFields(19), .UserDefinedFieldLogos(19)
            ReDim .GoID(5), .AuthUser(5), .Authentication(5), .CompanyCode(5), .WebUserName(5), .WebUserPass(5)
        End With
        SetDefaults(Me)

        Dim dTable As New dsApplication.AppSettingDataTable
        Try
            Using dAdap As New SqlDataAdapter("Select * from AppSetting WITH(NOLOCK) where UserID=0", PublicValues.GetConnection(240))
                dAdap.Fill(dTable)
            End Using
        Catch ex As Exception
            ReportErrors(ex, "AccConfigurationValues", True)
        End Try
        ' The warehouse lists are read last: MaxWarehouseCount tells how long they are.
        Dim WareLists As New List(Of dsApplication.AppSettingRow)
        For Each r As dsApplication.AppSettingRow In dTable
            If r.Name.Trim.StartsWith("Warehouse.WareNames") OrElse r.Name.Trim.StartsWith("Warehouse.WareCodes") Then
                WareLists.Add(r)
            Else
                ReadValue(r)
            End If
        Next
        ReDim Warehouse.WareNames(Math.Max(9, Warehouse.MaxWarehouseCount)), Warehouse.WareCodes(Math.Max(9, Warehouse.MaxWarehouseCount))
        For i As Integer = 0 To Warehouse.WareNames.Length - 1
            Warehouse.WareNames(i) = ""
            Warehouse.WareCodes(i) = ""
        Next
        For Each r As dsApplication.AppSettingRow In WareLists
            ReadValue(r)
        Next
    End Sub

    ''' <summary>
    ''' Rows whose name is not the path of the member they hold, and the member each goes to.
    ''' </summary>
    Private Shared ReadOnly RenamedValues As New Dictionary(Of String, String) From {
        {"Company.SellFactor.MailOrderText", "Company.SellFactor.MailOrderBody"},
        {"Company.SellFactor.MailTrucksText", "Company.SellFactor.MailTrucksBody"},
        {"Warehouse.Flags", "Warehouse.FlagsValue"},
        {"Factor.Flags", "Factor.FlagsValue"},
        {"Email.ePassword", "EMail.Password"},
        {"SMS.ePassword", "SMS.Password"}}

    ''' <summary>
    ''' Rows that hold a file name in TheValue and its picture in ImageValue: the member that gets
    ''' the picture.
    ''' </summary>
    Private Shared ReadOnly PictureOfFile As New Dictionary(Of String, String) From {
        {"Company.SellFactor.Sign", "Company.SellFactor.Sign"},
        {"Company.SellFactor.Sign1", "Company.SellFactor.Sign1"},
        {"Company.SellFactor.Sign2", "Company.SellFactor.Sign2"},
        {"Factor.FactorLogoFile", "Factor.FactorLogoImg"},
        {"Factor.FactorHeaderFile", "Factor.HeaderImg"},
        {"Factor.FactorWatermarkFile", "Factor.WatermarkImg"},
        {"Factor.BuyerSignFile", "Factor.BuyerSignImg"},
        {"Factor.SellerSignFile", "Factor.SellerSignImg"}}

    Private Sub ReadValue(ByVal r As dsApplication.AppSettingRow)
        Dim Name As String = r.Name.Trim
        Try
            Dim Text As String = If(r.IsTheValueNull, "", r.TheValue)
            Select Case Name
                Case "SellFactor.Price2Title"
                    Company.SellFactor.SellPrice2Title = If(r.IsDescriptionNull, "", r.Description)
                    Company.SellFactor.BuyPrice2Title = Text
                    Return
                Case "Factor.TaxPrivateKey"
                    If Not r.IsImageValueNull Then Factor.TaxPrivateKey = System.Text.Encoding.UTF8.GetString(r.ImageValue)
                    Return
            End Select
            If Name = "Email.ePassword" OrElse Name = "SMS.ePassword" OrElse Name.StartsWith("Company.SellFactor.BazargahPassword") Then Text = DeCode(Text)
            If PictureOfFile.ContainsKey(Name) Then
                SetMember(Me, PictureOfFile(Name).Split("."c), 0, If(r.IsImageValueNull, Nothing, r.ImageValue))
                Name = If(Name.StartsWith("Company."), Name & "File", Name)
            End If
            If RenamedValues.ContainsKey(Name) Then Name = RenamedValues(Name)

            ' List items are saved one a row, the index after the name: UserDefinedFields from
            ' 01 for item 0 (its picture in ImageValue), the others with the index itself.
            Dim Item As Match = Regex.Match(Name, "^(.*\.(?:UserDefinedFields|GoID|AuthUser|Authentication|CompanyCode|WebUserName|WebUserPass|WareNames|WareCodes))(\d+)$")
            If Item.Success Then
                Dim Index As Integer = CInt(Item.Groups(2).Value)
                If Name.Contains("UserDefinedFields") Then
                    Index -= 1
                    Company.SellFactor.UserDefinedFieldLogos(Index) = If(r.IsImageValueNull, Nothing, r.ImageValue)
                End If
                Dim List As Array = CType(GetMember(Me, Item.Groups(1).Value.Split("."c), 0), Array)
                List.SetValue(Text, Index)
                Return
            End If

            Dim Path() As String = Name.Split("."c)
            Dim Target As Type = MemberType(Me.GetType, Path)
            If Target IsNot GetType(Date?) AndAlso Nullable.GetUnderlyingType(Target) IsNot Nothing Then
                ' A Boolean? and the like: no text is no value.
                If Text.Length = 0 Then
                    SetMember(Me, Path, 0, Nothing)
                    Return
                End If
                Target = Nullable.GetUnderlyingType(Target)
            End If
            Dim Value As Object
            If Target Is GetType(String) Then
                Value = Text
            ElseIf Target Is GetType(Font) Then
                Value = Str2Font(Text)
            ElseIf Target Is GetType(Byte()) Then
                Value = If(r.IsImageValueNull, Nothing, r.ImageValue)
            ElseIf Target Is GetType(Date) Then
                Value = If(r.IsDateValueNull, NullDate, r.DateValue)
            ElseIf Target Is GetType(Date?) Then
                ' SaveValue stores a time that is not set as NullDate.
                Value = If(r.IsDateValueNull OrElse r.DateValue = NullDate, CType(Nothing, Date?), r.DateValue)
            ElseIf Target.GetProperty("StringValue") IsNot Nothing Then
                ' Account and IDSets are saved as their StringValue.
                Dim Boxed As ValueType = CType(Activator.CreateInstance(Target), ValueType)
                Target.GetProperty("StringValue").SetValue(Boxed, Text)
                Value = Boxed
            ElseIf Text.Length = 0 Then
                ' Numbers and flags saved in the seventh argument of SaveValue.
                Value = If(Target.IsEnum, [Enum].ToObject(Target, CLng(r.NumberValue)), Convert.ChangeType(r.NumberValue, Target))
            ElseIf Target.IsEnum Then
                Value = [Enum].Parse(Target, Text, True)
            Else
                Value = Convert.ChangeType(Text, Target)
            End If
            SetMember(Me, Path, 0, Value)
        Catch ex As Exception
            ReportErrors(ex, "AppSetting " & Name, True)
        End Try
    End Sub

    ''' <summary>
    ''' The defaults of settings without a row, as Save needs them: empty text for every text
    ''' setting and list item, empty accounts and ID sets, and Str2Font's default font for every
    ''' font. A structure is held as
    ''' ValueType, since Visual Basic copies a boxed structure held as Object when it is passed on.
    ''' </summary>
    Private Function SetDefaults(ByVal Owner As Object) As Object
        Dim Box As ValueType = TryCast(Owner, ValueType)
        For Each f As FieldInfo In Owner.GetType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
            Dim Value As Object = f.GetValue(Owner)
            If f.FieldType Is GetType(String) Then
                If Value Is Nothing Then Value = ""
            ElseIf f.FieldType Is GetType(String()) Then
                If Value IsNot Nothing Then
                    Dim List() As String = CType(Value, String())
                    For i As Integer = 0 To List.Length - 1
                        If List(i) Is Nothing Then List(i) = ""
                    Next
                End If
            ElseIf f.FieldType Is GetType(Font) Then
                If Value Is Nothing Then Value = Str2Font("")
            ElseIf f.FieldType.GetMethod("Empty", Type.EmptyTypes) IsNot Nothing Then
                ' Account and IDSets: empty, as their Empty makes them.
                Dim Item As ValueType = CType(Value, ValueType)
                f.FieldType.GetMethod("Empty", Type.EmptyTypes).Invoke(Item, Nothing)
                Value = Item
            ElseIf f.FieldType.IsValueType AndAlso Not f.FieldType.IsEnum AndAlso f.FieldType.Assembly Is GetType(AccConfigurationValues).Assembly Then
                Value = SetDefaults(Value)
            Else
                Continue For
            End If
            If Box IsNot Nothing Then f.SetValue(Box, Value) Else f.SetValue(Owner, Value)
        Next
        Return If(Box, Owner)
    End Function

    Private Shared Function FindMember(ByVal OwnerType As Type, ByVal Name As String) As MemberInfo
        Dim Found() As MemberInfo = OwnerType.GetMember(Name, MemberTypes.Field Or MemberTypes.Property, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
        If Found.Length = 0 Then Throw New MissingMemberException(OwnerType.Name, Name)
        Return Found(0)
    End Function

    Private Shared Function MemberType(ByVal OwnerType As Type, ByVal Path() As String) As Type
        For Each Name As String In Path
            Dim m As MemberInfo = FindMember(OwnerType, Name)
            OwnerType = If(TypeOf m Is FieldInfo, CType(m, FieldInfo).FieldType, CType(m, PropertyInfo).PropertyType)
        Next
        Return OwnerType
    End Function

    Private Shared Function GetMember(ByVal Owner As Object, ByVal Path() As String, ByVal i As Integer) As Object
        Dim m As MemberInfo = FindMember(Owner.GetType, Path(i))
        Dim Value As Object = If(TypeOf m Is FieldInfo, CType(m, FieldInfo).GetValue(Owner), CType(m, PropertyInfo).GetValue(Owner))
        If i = Path.Length - 1 Then Return Value
        Return GetMember(Value, Path, i + 1)
    End Function

    ''' <summary>
    ''' Sets the member at Path(i..) of Owner and gives Owner back; structures on the way are
    ''' copies, so each is set back into its own owner. A structure is held as ValueType, since
    ''' Visual Basic copies a boxed structure held as Object when it is passed on.
    ''' </summary>
    Private Shared Function SetMember(ByVal OwnerObject As Object, ByVal Path() As String, ByVal i As Integer, ByVal Value As Object) As Object
        Dim Owner As Object = OwnerObject
        Dim Box As ValueType = TryCast(OwnerObject, ValueType)
        Dim m As MemberInfo = FindMember(OwnerObject.GetType, Path(i))
        If i < Path.Length - 1 Then
            Dim Child As Object = If(TypeOf m Is FieldInfo, CType(m, FieldInfo).GetValue(Owner), CType(m, PropertyInfo).GetValue(Owner))
            Value = SetMember(Child, Path, i + 1, Value)
        End If
        If Box IsNot Nothing Then
            If TypeOf m Is FieldInfo Then CType(m, FieldInfo).SetValue(Box, Value) Else CType(m, PropertyInfo).SetValue(Box, Value)
            Return Box
        End If
        If TypeOf m Is FieldInfo Then CType(m, FieldInfo).SetValue(Owner, Value) Else CType(m, PropertyInfo).SetValue(Owner, Value)
        Return Owner
    End Function
End Class
