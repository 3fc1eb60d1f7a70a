' Finds warehouse-detail (permit) rows and works out how much tonnage each still has, either for
' every row of an order account or for one row by ID, and looks up a detail's net price and the
' person account of the warehouse it belongs to. The remaining amount is the permit tonnage less
' its commission percentage, minus what sell factors and truck records have already requested
' against that row. The first FindByAnbar loads every qualifying row into a SellFactorAnbarSelect
' dialog and hands the user's choice back through its ByRef parameters. Each method runs its SQL
' on the shared myConnection, joins LockTrans when OpenConn returns True, and calls CloseConn in
' its Finally block.
Imports System.Data.SqlClient
Imports DorraTia
Imports AccWinData
Imports AccWin.AccTools

Partial Public Class SellFactor

    ''' <summary>
    ''' Returns 1 when the user confirms a row in the dialog, and 3 when the dialog is cancelled or
    ''' the query gives no row with a positive ID. On cancel, ShomMojavez, RemTonaj, Source, Days,
    ''' SelectedID and ResidDesc still hold the last row read by the loop, not an empty value. Ended
    ''' is only assigned after a confirmed choice.
    ''' </summary>
    Public Function FindByAnbar(ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByRef ShomMojavez As String, _
                                ByRef RemTonaj As Decimal, ByRef Source As String, ByRef SelectedID As Long, ByRef Days As Integer, ByRef ResidDesc As String, ByVal ShowAll As Boolean, ByRef Ended As Boolean) As Integer

        ' The command timeout is copied from the connection's own timeout setting.
        Using cmd As New SqlCommand(String.Empty, Me.myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            ' The command joins the shared LockTrans only when OpenConn returns True; otherwise it
            ' runs without a transaction.
            If OpenConn() Then cmd.Transaction = LockTrans

            Dim SelectForm As SellFactorAnbarSelect = Nothing
            Try
                Dim OrderTitle As String = String.Empty
                ' The order account's title is shown on every dialog row; it stays empty when the
                ' account row is not found.
                Dim OrderRow As dsAccounts.AccListRow = SharedData.FindAccListRow(OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, True, False)
                If OrderRow IsNot Nothing Then
                    OrderTitle = OrderRow.Title
                End If
                ' Ware holds this order account's detail rows whose permit is neither empty nor
                ' '0'. Sell adds up, per WareOrderID, sell-factor Request values (scaled by
                ' UnitMultiply) where ControlA or ControlB is 1, plus truck weights where ControlC
                ' is 1. Left joins keep rows that have no sales, leaving Request NULL. Column
                ' order matters because the loop reads by position: 0 ID, 1 WarehouseID, 2–16 the
                ' SF fields, Time and Description, 17 WareOrderID, 18 Request, 19 Number, 20 Date.
                cmd.CommandText = "select Ware.*, Sell.*, WareMain.Number, waremain.Date  from " & _
                            "(select ID, WarehouseID, SFKeshti, SFMojavez, SFTonaj, SFBarbari, SFMabda, SFCommision, SFAnbarStart, SFAnbarEnd1, SFAnbarEnd2, SFAfzayesh1, SFAfzayesh2, " & _
                            "SFAfzayeshType, SFSarak,  [Time], [Description] from AccWarehouseDetails WITH(NOLOCK) where SFMojavez <> '' and SFMojavez <> '0' and OrderTotalID=" & OrderTotalID & " AND OrderControlID=" & OrderControlID & " AND OrderDetailID1=" & OrderDetailID1 & " AND OrderDetailID2=" & OrderDetailID2 & ") as Ware " & _
                            " left outer join " & _
                            " ( select WareOrderID, Sum(Request) as Request from" & _
                            " ( Select WareOrderID, Sum(Request)*" & SharedData.AppConfig.Company.SellFactor.UnitMultiply & " as Request FROM AccSellFactor WITH(NOLOCK) where WareOrderID>0 and (ControlA=1 OR ControlB=1) GROUP BY WareOrderID " & _
                            " union all" & _
                            " select WareOrderID, SUM(TrucksWeight) as Request from ViwAccSellFactorTrucks  WITH(NOLOCK) where WareOrderID>0 and ControlC=1 GROUP BY WareOrderID " & _
                            " ) t GROUP BY WareOrderID) as Sell " & _
                            " on Sell.WareOrderID=Ware.ID left outer join " & _
                            "Accwarehouse As WareMain On Ware.WarehouseID=WareMain.ID " & _
                            " Order By SFAnbarEnd1 ASC"

                Dim Reader As SqlDataReader = cmd.ExecuteReader()

                Dim Mojavez As String, OldRequest As Decimal
                Dim Keshti As String, CommisionValue As Double, Barbari As String, Mabda As String, Commision As Double, AnbarStart As PersianDate
                Dim AnbarEnd1 As PersianDate, AnbarEnd2 As PersianDate, Afzayesh1 As Decimal, Afzayesh2 As Decimal, AfzayeshType As String, RecordDate As Date
                Dim keyID As Long, RemainderDateString As String
                Dim OrderInx As Integer = 0, AnbarOrderInx As Integer
                Dim Tonaj As Decimal
                Dim Remainder As Decimal
                SelectForm = New SellFactorAnbarSelect

                Try
                    Dim intColumn As Integer = 0

                    While Reader.Read()
                        ' Rows whose ID is not positive are skipped and are not counted.
                        If Reader(0) > 0 Then
                            OrderInx += 1
                            AnbarOrderInx += 1
                            intColumn = 0

                            SelectedID = IIf(Reader.IsDBNull(intColumn), 0, Reader(intColumn))
                            ' Skips column 1 (WarehouseID), which is not used.
                            intColumn += 2
                            Keshti = IIf(Reader.IsDBNull(intColumn), String.Empty, Reader(intColumn)).trim : intColumn += 1
                            Mojavez = IIf(Reader.IsDBNull(intColumn), String.Empty, Reader(intColumn)).trim : intColumn += 1
                            Tonaj = IIf(Reader.IsDBNull(intColumn), 0, Reader(intColumn)) : intColumn += 1
                            Barbari = IIf(Reader.IsDBNull(intColumn), String.Empty, Reader(intColumn)).trim : intColumn += 1
                            Mabda = IIf(Reader.IsDBNull(intColumn), String.Empty, Reader(intColumn)).trim : intColumn += 1
                            Commision = IIf(Reader.IsDBNull(intColumn), 0, Reader(intColumn)) : intColumn += 1
                            ' A NULL storage date falls back to today's date, so the dialog never
                            ' gets an empty date.
                            AnbarStart = New PersianDate(IIf(Reader.IsDBNull(intColumn), Now.Date, Reader(intColumn))) : intColumn += 1
                            AnbarEnd1 = New PersianDate(IIf(Reader.IsDBNull(intColumn), Now.Date, Reader(intColumn))) : intColumn += 1
                            AnbarEnd2 = New PersianDate(IIf(Reader.IsDBNull(intColumn), Now.Date, Reader(intColumn))) : intColumn += 1
                            Afzayesh1 = IIf(Reader.IsDBNull(intColumn), 0, Reader(intColumn)) : intColumn += 1
                            Afzayesh2 = IIf(Reader.IsDBNull(intColumn), 0, Reader(intColumn)) : intColumn += 1
                            AfzayeshType = IIf(Reader.IsDBNull(intColumn), 0, Reader(intColumn)) : intColumn += 1
                            ' CommisionValue comes from column 14 (SFSarak) and is used as a
                            ' percentage in the remainder. It is separate from Commision, which
                            ' comes from SFCommision.
                            CommisionValue = IIf(Reader.IsDBNull(intColumn), 0, Reader(intColumn)) : intColumn += 1
                            ' Steps over column 15 (Time), which is read later as Days.
                            intColumn += 1
                            ResidDesc = IIf(Reader.IsDBNull(intColumn), String.Empty, Reader(intColumn)).trim
                            ' Jumps straight to column 18, Sell.Request, skipping WareOrderID in
                            ' column 17.
                            intColumn = 18
                            If Reader.IsDBNull(intColumn) Then
                                OldRequest = 0
                            Else
                                ' Dividing by UnitMultiply undoes the multiplication applied to
                                ' the sell-factor sums inside the query.
                                OldRequest = (Reader(intColumn) / SharedData.AppConfig.Company.SellFactor.UnitMultiply)
                            End If
                            intColumn += 1
                            ' keyID and RecordDate come from the warehouse header's Number and
                            ' Date columns, 19 and 20.
                            keyID = IIf(Reader.IsDBNull(intColumn), 0, Reader(intColumn)) : intColumn += 1
                            RecordDate = IIf(Reader.IsDBNull(intColumn), Now.Date, Reader(intColumn))

                            ' Example: Tonaj 1000, CommisionValue 2 and OldRequest 300 give 1000 ×
                            ' 98 / 100 − 300 = 680. The result is negative when more was requested
                            ' than the net tonnage.
                            Remainder = ((100 - CommisionValue) * Tonaj / 100) - OldRequest

                            With SharedData.AppConfig.Company

                                ' These ByRef outputs are overwritten on each row, so without a
                                ' dialog choice they end up with the last row, which has the
                                ' latest SFAnbarEnd1 because of the ordering.
                                ShomMojavez = Mojavez
                                RemTonaj = Remainder
                                Source = Mabda
                                ' Days is read from column 15, the detail's Time value.
                                intColumn = 15
                                Days = IIf(Reader.IsDBNull(intColumn), 0, Reader(intColumn))
                                intColumn += 2

                                ' The direction flag passed to the date formatter is RevDate when
                                ' ChangeDigitShapes is on and its negation otherwise. The century
                                ' is dropped unless TarikhBaGharn is set. All date strings below
                                ' use the same settings.
                                RemainderDateString = New PersianDate(RecordDate).Value(.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not .TarikhBaGharn, "/")

                                ' The row added to the dialog's temporary table gets one label
                                ' text when AfzayeshType is 1 and the other for any other value.
                                ' Its final flag is True for types above 2.
                                Dim FoundSelect As AccWinData.dsTemp.AnbarSelectRow = SelectForm.dsoTemp.AnbarSelect.AddAnbarSelectRow(Keshti, Mojavez.Trim, 0, 0, Tonaj, Remainder, _
                                                                                                                            Barbari, Mabda, Commision, _
                                                                                                                            AnbarStart.Value(.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not .TarikhBaGharn, "/"), _
                                                                                                                            AnbarEnd1.Value(.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not .TarikhBaGharn, "/"), _
                                                                                                                            AnbarEnd2.Value(.TarikhShamsi, IIf(AppConfig.Global.ChangeDigitShapes, AppConfig.Global.RevDate, Not AppConfig.Global.RevDate), Not .TarikhBaGharn, "/"), _
                                                                                                                            Afzayesh1, Afzayesh2, IIf(AfzayeshType = 1, "آسانسوری", "پلکانی"), CommisionValue, _
                                                                                                                            SelectedID, Days, ResidDesc, OrderTitle, False, keyID, RemainderDateString, AfzayeshType > 2)

                                ' A low remainder takes priority over types 3 and 4 when choosing
                                ' the text colour. All other rows fall back to the default
                                ' colours.
                                FoundSelect.SetBackColorNull()
                                If Remainder < .SellFactor.ValueTo Then ' مانده کمتر از حد مجاز
                                    FoundSelect.ForeColor = AccToolsSettings.ListSelectionColor2.ToArgb()
                                ElseIf AfzayeshType = 3 OrElse AfzayeshType = 4 Then
                                    FoundSelect.ForeColor = AccToolsSettings.ListSelectionColor3.ToArgb()
                                Else
                                    FoundSelect.SetForeColorNull()
                                End If

                            End With

                        End If
                    End While
                Finally
                    ' The reader is closed before the dialog opens, so the connection is not tied
                    ' up while the user chooses.
                    If Not Reader.IsClosed Then Reader.Close()
                End Try

                ' The dialog is shown only when at least one row with a positive ID was added.
                If AnbarOrderInx > 0 Then
                    SelectForm.ShowAll = ShowAll

                    ' Any dialog result other than Cancel counts as a confirmed selection.
                    If SelectForm.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                        Keshti = SelectForm.Keshti
                        Mojavez = SelectForm.Mojavez
                        Tonaj = SelectForm.Tonaj
                        Barbari = SelectForm.Barbari
                        Mabda = SelectForm.Mabda
                        Commision = SelectForm.Commision
                        AnbarStart = SelectForm.AnbarStart
                        AnbarEnd1 = SelectForm.AnbarEnd1
                        AnbarEnd2 = SelectForm.AnbarEnd2
                        Afzayesh1 = SelectForm.Afzayesh1
                        Afzayesh2 = SelectForm.Afzayesh2
                        AfzayeshType = SelectForm.AfzayeshType
                        Ended = SelectForm.isEnded
                        Remainder = SelectForm.Remainder
                        ResidDesc = SelectForm.ResidDesc
                        SelectedID = SelectForm.ID
                        Reader.Close()

                        ' The caller receives the values of the row chosen in the dialog,
                        ' replacing those left over from the loop.
                        RemTonaj = Remainder
                        Source = Mabda
                        ShomMojavez = Mojavez
                        Days = SelectForm.Days
                        Reader.Close()

                        Return 1
                    Else
                        Return 3
                    End If
                Else
                    ' No row qualified, so the ByRef outputs SelectedID, ShomMojavez, RemTonaj,
                    ' Source and Days are reset. ResidDesc and Ended keep whatever value they held
                    ' before.
                    SelectedID = 0
                    Keshti = String.Empty
                    ShomMojavez = String.Empty
                    Tonaj = 0
                    RemTonaj = 0

                    Barbari = String.Empty
                    Mabda = String.Empty
                    Commision = Nothing
                    Source = String.Empty

                    AnbarStart = New PersianDate
                    AnbarEnd1 = New PersianDate
                    AnbarEnd2 = New PersianDate

                    Afzayesh1 = 0
                    Afzayesh2 = 0

                    AfzayeshType = 2
                    Days = 0

                    If OrderInx > 0 Then
                        Return 2
                    Else
                        Return 3
                    End If
                End If
            Finally
                ' The dialog is disposed and the connection closed on every exit, including
                ' exceptions thrown during the query or the dialog.
                If SelectForm IsNot Nothing Then SelectForm.Dispose()
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Uses the same join as the first overload, limited to a single detail ID. Returns True and
    ''' fills RemTonaj, ShomMojavez and ResidDesc only when that row exists and its ID is positive;
    ''' otherwise the outputs are left unchanged.
    ''' </summary>
    Public Function FindByAnbar(ByVal WareID As Long, ByRef RemTonaj As Decimal, ByRef ShomMojavez As String, ByRef ResidDesc As String) As Boolean

        Using cmd As New SqlCommand(String.Empty, Me.myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans

            Dim Reader As SqlDataReader = Nothing
            Try
                cmd.CommandText = "Select Ware.*, Sell.*, WareMain.Number, waremain.Date from " & _
                    "(Select ID, WarehouseID, SFKeshti, SFMojavez, SFTonaj, SFBarbari, SFMabda, SFCommision, SFAnbarStart, SFAnbarEnd1, SFAnbarEnd2, SFAfzayesh1, SFAfzayesh2, " & _
                    "SFAfzayeshType, SFSarak, Time, [Description]  from AccWarehouseDetails With(NOLOCK) where ID = " & WareID & ") As Ware " & _
                    " left outer join " & _
                    " ( Select WareOrderID, Sum(Request) As Request from" & _
                    " ( Select WareOrderID, Sum(Request)*" & SharedData.AppConfig.Company.SellFactor.UnitMultiply & " As Request FROM AccSellFactor With(NOLOCK) where WareOrderID>0 And (ControlA=1 Or ControlB=1) GROUP BY WareOrderID " & _
                    " union all" & _
                    " Select WareOrderID, SUM(TrucksWeight) As Request from ViwAccSellFactorTrucks  With(NOLOCK) where WareOrderID>0 And ControlC=1 GROUP BY WareOrderID " & _
                    " ) t GROUP BY WareOrderID) As Sell " & _
                    " On Sell.WareOrderID=Ware.ID left outer join " & _
                    "Accwarehouse As WareMain On Ware.WarehouseID=WareMain.ID Order By SFAnbarEnd1 ASC"

                Reader = cmd.ExecuteReader

                If Reader.Read Then
                    If Reader(0) > 0 Then
                        ' Column positions match the first overload: 3 permit, 4 tonnage, 14
                        ' SFSarak percentage, 16 description, 18 summed request.
                        Dim Mojavez As String = IIf(Reader.IsDBNull(3), String.Empty, Reader(3)).trim
                        Dim OldTonaj As Decimal = IIf(Reader.IsDBNull(4), 0, Reader(4))
                        Dim CommisionValue As Double = IIf(Reader.IsDBNull(14), 0, Reader(14))
                        ResidDesc = IIf(Reader.IsDBNull(16), 0, Reader(16))

                        Dim OldRequest As Decimal
                        If Reader.IsDBNull(18) Then
                            OldRequest = 0
                        Else
                            OldRequest = (Reader(18) / SharedData.AppConfig.Company.SellFactor.UnitMultiply)
                        End If
                        ' Same remainder rule as the first overload: for example, 500 tonnes at 10
                        ' percent with 200 already requested leaves 450 − 200 = 250.
                        Dim Tonaj As Decimal = ((100 - CommisionValue) * OldTonaj / 100) - OldRequest

                        RemTonaj = Tonaj
                        ShomMojavez = Mojavez
                        Reader.Close()
                        Return True
                    Else
                        Reader.Close()
                        Return False
                    End If
                Else
                    Reader.Close()
                    Return False
                End If
            Finally
                ' Closes the reader only when an exception left it open; the normal paths have
                ' already closed it.
                If Not Reader Is Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Runs two lookups in sequence: the detail's NetPrice and WarehouseID, then the person account
    ''' of that warehouse header. Returns True only when both rows exist. Price is already set when
    ''' the second lookup fails.
    ''' </summary>
    Public Function FindAnbarPersonPrice(ByVal ItemID As Long, ByRef Account As AccConfigurationValues.Account, ByRef Price As Decimal) As Boolean

        Using cmd As New SqlCommand(String.Empty, Me.myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans

            Dim Reader As SqlDataReader = Nothing
            Try
                cmd.CommandText = "Select NetPrice, WarehouseID from AccWarehouseDetails With(NOLOCK) where ID = " & ItemID
                Reader = cmd.ExecuteReader

                If Reader.Read Then
                    Price = IIf(Reader.IsDBNull(0), 0, Reader(0))
                    ' A NULL WarehouseID becomes 0, and the second query then looks up ID 0.
                    Dim WarehouseID As Long = IIf(Reader.IsDBNull(1), 0, Reader(1))
                    ' The first reader must be closed before the same command runs ExecuteReader
                    ' again, because a SqlConnection allows only one open reader unless multiple
                    ' active result sets are enabled.
                    Reader.Close()

                    cmd.CommandText = "Select PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2 from AccWarehouse With(NOLOCK) where ID = " & WarehouseID
                    Reader = cmd.ExecuteReader
                    If Reader.Read Then
                        ' NULL account parts become 0; Account is ByRef, so the caller sees these
                        ' values.
                        Account.TotalID = IIf(Reader.IsDBNull(0), 0, Reader(0))
                        Account.ControlID = IIf(Reader.IsDBNull(1), 0, Reader(1))
                        Account.DetailID1 = IIf(Reader.IsDBNull(2), 0, Reader(2))
                        Account.DetailID2 = IIf(Reader.IsDBNull(3), 0, Reader(3))
                        Reader.Close()

                        Return True
                    Else
                        Reader.Close()
                    End If
                Else
                    Reader.Close()
                End If

                Return False
            Finally
                If Not Reader Is Nothing AndAlso Not Reader.IsClosed Then
                    Reader.Close()
                End If
                CloseConn()
            End Try
        End Using
    End Function

End Class
