' Rewrites stored text columns into the form produced by Language.StandardText, and wraps three
' stored procedures used for sell factors. Each of the three normalising routines follows the same
' path. It opens its own connection and loads whole tables into a typed dataset. It passes chosen
' string columns through StandardText, and it then writes only the edited rows back through data
' adapters before closing the connection in Finally. The stored-procedure wrappers share
' SharedData.MainConnection instead. Each one opens that connection only if it is closed, and
' closes it again only when that call was the one that opened it.
Imports AccWin.AccTools
Imports DorraTia

Partial Public Class SellFactor
    Implements IDisposable

    ''' <summary>
    ''' Normalises six text columns of every Chicken row. It saves them through an adapter built
    ''' here, so unlike the other two routines it does not depend on any shared SharedData adapter.
    ''' </summary>
    Shared Sub ChickenStandardTexts()
        Dim ds As New AccWinData.dsChicken
        ' The connection belongs to this method. It is opened before the Try, so if Open fails
        ' there is nothing for the Finally block to close.
        Dim stConnection As SqlClient.SqlConnection = PublicValues.GetConnection(240)
        Using cmd = New SqlClient.SqlCommand(String.Empty, stConnection)
            ' The command timeout is set to the connection's timeout, so a slow full-table read is
            ' limited by the same number of seconds as the connection attempt.
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            stConnection.Open()
            Dim str As String
            Try
                ' Only one table of the dataset is filled. Turning constraints off lets the rows
                ' load even when relations or keys in the typed schema point at tables that stay
                ' empty here.
                ds.EnforceConstraints = False
                cmd.CommandText = "SELECT * FROM Chicken WITH (NOLOCK) ORDER BY ID"
                ' OverwriteChanges loads each row as Unchanged, with its current and original
                ' values both equal to the database values. Only the assignments in the loop below
                ' can mark a row Modified, and only Modified rows reach the database.
                ds.Chicken.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                For Each Row As AccWinData.dsChicken.ChickenRow In ds.Chicken
                    ' The same pattern repeats for each column. The new value is computed first
                    ' and assigned only when it differs, so rows that are already standard are
                    ' never touched and Update sends no statement for them.
                    str = Language.StandardText(Row.TruckRunner, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.TruckRunner = str Then Row.TruckRunner = str
                    str = Language.StandardText(Row.City, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.City = str Then Row.City = str
                    str = Language.StandardText(Row.Destination, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Destination = str Then Row.Destination = str
                    str = Language.StandardText(Row.Morghdari, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Morghdari = str Then Row.Morghdari = str
                    str = Language.StandardText(Row.Source, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Source = str Then Row.Source = str
                    str = Language.StandardText(Row.Description, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Description = str Then Row.Description = str
                Next

                ' This SELECT serves only as the schema source for the command builder, which
                ' derives the UPDATE statement from its result metadata. The table therefore needs
                ' a primary key or unique column for the generated update to work.
                Using da As New SqlClient.SqlDataAdapter("SELECT * FROM Chicken", stConnection)
                    Using cb As New SqlClient.SqlCommandBuilder(da)
                        ' Update sends one generated UPDATE for each row changed in the loop
                        ' above, over the connection that is already open.
                        da.Update(ds.Chicken)
                    End Using
                End Using

            Finally
                stConnection.Close()
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Does the same as ChickenStandardTexts for three AccFactor columns. It saves through the
    ''' shared adapter SharedData.daFactor rather than a local one.
    ''' </summary>
    Shared Sub FacStandardTexts()
        Dim ds As New AccWinData.dsFactor
        Dim stConnection As SqlClient.SqlConnection = PublicValues.GetConnection(240)
        Using cmd = New SqlClient.SqlCommand(String.Empty, stConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            stConnection.Open()
            Dim str As String
            Try
                ds.EnforceConstraints = False
                cmd.CommandText = "SELECT * FROM AccFactor WITH (NOLOCK) ORDER BY ID"
                ' The rows are loaded as Unchanged, so after the loop the only pending changes are
                ' the texts that were rewritten.
                ds.AccFactor.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                For Each Row As AccWinData.dsFactor.AccFactorRow In ds.AccFactor
                    str = Language.StandardText(Row.PersonAddress, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.PersonAddress = str Then Row.PersonAddress = str
                    str = Language.StandardText(Row.PersonFinancialCode, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.PersonFinancialCode = str Then Row.PersonFinancialCode = str
                    str = Language.StandardText(Row.Description, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Description = str Then Row.Description = str
                Next

                ' The shared adapter is reused by other code. Its transaction is set to Nothing
                ' and its connection is pointed at this method's open connection before Update
                ' runs, so the save goes through the connection that the Finally block closes.
                Common.SetDataAdapterTransaction(SharedData.daFactor, Nothing)
                SharedData.SetConnection(SharedData.daFactor, stConnection)
                SharedData.daFactor.Update(ds.AccFactor)

            Finally
                stConnection.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Normalises text across the document, sell-factor, cheque and warehouse tables. All the
    ''' tables are loaded into one dsDoc dataset on a single connection. The rows are edited in
    ''' memory and then saved table by table through the shared SharedData adapters.
    ''' </summary>
    Shared Sub StandardTexts()
        Dim ds As New AccWinData.dsDoc
        Dim stConnection As SqlClient.SqlConnection = PublicValues.GetConnection(240)
        Using cmd = New SqlClient.SqlCommand(String.Empty, stConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            stConnection.Open()
            Dim str As String
            Try
                ' Constraints are turned off so that tables of related data can be loaded one
                ' after another, in any order, without relation checks failing partway through.
                ds.EnforceConstraints = False
                cmd.CommandText = "SELECT * FROM AccDocHeader WITH (NOLOCK) order by Number"
                ' Each Load reuses the same command object, with only CommandText changed between
                ' calls. Each reader has been consumed by its Load call before the next
                ' ExecuteReader runs on the connection.
                ds.AccDocHeader.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                cmd.CommandText = "SELECT * FROM AccDocItem WITH (NOLOCK) order by HeaderID"
                ds.AccDocItem.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                cmd.CommandText = "SELECT * FROM AccSellFactor WITH (NOLOCK) order by Number"
                ds.AccSellFactor.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                cmd.CommandText = "SELECT * FROM AccSellFactorTrucks WITH (NOLOCK) ORDER BY SellFactorID, ID"
                ds.AccSellFactorTrucks.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                cmd.CommandText = "SELECT * FROM AccSellFactorAddress WITH (NOLOCK) "
                ds.AccSellFactorAddress.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                cmd.CommandText = "SELECT * FROM AccSellFactorShip WITH (NOLOCK) ORDER BY ID"
                ds.AccSellFactorShip.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                cmd.CommandText = "SELECT * FROM AccChequeInfo WITH (NOLOCK) ORDER BY ID"
                ds.AccChequeInfo.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                cmd.CommandText = "SELECT * FROM AccChequeIn WITH (NOLOCK) ORDER BY ID"
                ds.AccChequeIn.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                cmd.CommandText = "SELECT * FROM AccChequeOut WITH (NOLOCK) ORDER BY ID"
                ds.AccChequeOut.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                cmd.CommandText = "SELECT * FROM AccWarehouse WITH (NOLOCK) ORDER BY ID"
                ds.AccWarehouse.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                cmd.CommandText = "SELECT * FROM AccWarehouseDetails WITH (NOLOCK) ORDER BY ID"
                ds.AccWarehouseDetails.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                ' In this routine every value is first passed through ReversNumFromStandardText
                ' and then through StandardText. Text that was already standardised is therefore
                ' rebuilt from its reversed form, not converted a second time on top of the
                ' earlier result.
                For Each Row As AccWinData.dsDoc.AccSellFactorRow In ds.AccSellFactor
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Source), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Source = str Then Row.Source = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.City), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.City = str Then Row.City = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.DestCode), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.DestCode = str Then Row.DestCode = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Tel), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Tel = str Then Row.Tel = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.PostalCode), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.PostalCode = str Then Row.PostalCode = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Address), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Address = str Then Row.Address = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Description), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Description = str Then Row.Description = str
                    ' A Destination value beginning with "@ac" is left exactly as stored. Every
                    ' other Destination value goes through the same reverse-then-standardise
                    ' conversion as the other columns.
                    If Not Row.Destination.StartsWith("@ac") Then
                        str = Language.StandardText(Language.ReversNumFromStandardText(Row.Destination), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                        If Not Row.Destination = str Then Row.Destination = str
                    End If
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.RequestText), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.RequestText = str Then Row.RequestText = str
                Next

                ' Truck number and truck name are rewritten per truck row, using the same
                ' compare-before-assign guard, so unchanged trucks stay Unchanged.
                For Each Row As AccWinData.dsDoc.AccSellFactorTrucksRow In ds.AccSellFactorTrucks
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.TruckNo), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.TruckNo = str Then Row.TruckNo = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.TruckName), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.TruckName = str Then Row.TruckName = str
                Next


                ' Cheque info rows only have their Description normalised.
                For Each Row As AccWinData.dsDoc.AccChequeInfoRow In ds.AccChequeInfo
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Description), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Description = str Then Row.Description = str
                Next

                ' For incoming cheques, both the bank name and the branch text are normalised.
                For Each Row As AccWinData.dsDoc.AccChequeInRow In ds.AccChequeIn
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.BankName), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.BankName = str Then Row.BankName = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.BankBranch), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.BankBranch = str Then Row.BankBranch = str
                Next

                ' The descriptions on document headers and on document items are normalised in two
                ' separate passes. These are the last of the document-table edits before the
                ' adapters are prepared.
                For Each Row As AccWinData.dsDoc.AccDocHeaderRow In ds.AccDocHeader
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Description), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Description = str Then Row.Description = str
                Next

                For Each Row As AccWinData.dsDoc.AccDocItemRow In ds.AccDocItem
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Description), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Description = str Then Row.Description = str
                Next

                ' Six shipping-related text columns are normalised per ship row. The guard per
                ' column means a row becomes Modified only if at least one of them actually
                ' changed.
                For Each Row As AccWinData.dsDoc.AccSellFactorShipRow In ds.AccSellFactorShip
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Keshti), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Keshti = str Then Row.Keshti = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Barbari), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Barbari = str Then Row.Barbari = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Anbar), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Anbar = str Then Row.Anbar = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Shomareh), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Shomareh = str Then Row.Shomareh = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Parvaneh), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Parvaneh = str Then Row.Parvaneh = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.Description), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.Description = str Then Row.Description = str
                Next

                For Each Row As AccWinData.dsDoc.AccWarehouseRow In ds.AccWarehouse
                Next

                ' Three SF-prefixed text columns are normalised per warehouse-detail row.
                For Each Row As AccWinData.dsDoc.AccWarehouseDetailsRow In ds.AccWarehouseDetails
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.SFKeshti), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.SFKeshti = str Then Row.SFKeshti = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.SFBarbari), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.SFBarbari = str Then Row.SFBarbari = str
                    str = Language.StandardText(Language.ReversNumFromStandardText(Row.SFMabda), False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not Row.SFMabda = str Then Row.SFMabda = str
                Next

                ' Every shared adapter that is about to save is given no transaction and switched
                ' to this connection first. After that, all ten Update calls below run over the
                ' one connection opened in this method.
                Common.SetDataAdapterTransaction(SharedData.daDocHeader, Nothing)
                SharedData.SetConnection(SharedData.daDocHeader, stConnection)

                Common.SetDataAdapterTransaction(SharedData.daDocItem, Nothing)
                SharedData.SetConnection(SharedData.daDocItem, stConnection)

                Common.SetDataAdapterTransaction(SharedData.daSellFactor, Nothing)
                SharedData.SetConnection(SharedData.daSellFactor, stConnection)

                Common.SetDataAdapterTransaction(SharedData.daSellFactorTrucks, Nothing)
                SharedData.SetConnection(SharedData.daSellFactorTrucks, stConnection)

                Common.SetDataAdapterTransaction(SharedData.daSellFactorShip, Nothing)
                SharedData.SetConnection(SharedData.daSellFactorShip, stConnection)

                Common.SetDataAdapterTransaction(SharedData.daChequeInfo, Nothing)
                SharedData.SetConnection(SharedData.daChequeInfo, stConnection)

                Common.SetDataAdapterTransaction(SharedData.daChequeIn, Nothing)
                SharedData.SetConnection(SharedData.daChequeIn, stConnection)

                Common.SetDataAdapterTransaction(SharedData.daChequeOut, Nothing)
                SharedData.SetConnection(SharedData.daChequeOut, stConnection)

                Common.SetDataAdapterTransaction(SharedData.daWarehouse, Nothing)
                SharedData.SetConnection(SharedData.daWarehouse, stConnection)

                Common.SetDataAdapterTransaction(SharedData.daWarehouseDetails, Nothing)
                SharedData.SetConnection(SharedData.daWarehouseDetails, stConnection)

                ' No rows are added or deleted here, so each Update sends UPDATE statements only
                ' for rows modified above. The calls are not wrapped in a transaction. If one
                ' throws, the tables already saved stay saved, and Finally still closes the
                ' connection.
                SharedData.daDocHeader.Update(ds.AccDocHeader)
                SharedData.daDocItem.Update(ds.AccDocItem)
                SharedData.daSellFactor.Update(ds.AccSellFactor)
                SharedData.daSellFactorTrucks.Update(ds.AccSellFactorTrucks)
                SharedData.daSellFactorShip.Update(ds.AccSellFactorShip)

                SharedData.daChequeInfo.Update(ds.AccChequeInfo)
                SharedData.daChequeIn.Update(ds.AccChequeIn)
                SharedData.daChequeOut.Update(ds.AccChequeOut)

                SharedData.daWarehouse.Update(ds.AccWarehouse)
                SharedData.daWarehouseDetails.Update(ds.AccWarehouseDetails)

            Finally
                stConnection.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Runs DeleteSellFactorAndRelations for one sell factor, with all three option flags set to 0.
    ''' The first column of the first result row is returned as a Boolean.
    ''' </summary>
    Public Function DeleteFull(ByVal FactorID As Long) As Boolean
        Using cmd As New SqlClient.SqlCommand("DeleteSellFactorAndRelations", SharedData.MainConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            ' Despite its name, the flag records whether this call opened MainConnection. Finally
            ' closes the connection only in that case, so a connection the caller already had open
            ' stays open.
            Dim oldConnectionState As Boolean = False
            If SharedData.MainConnection.State = ConnectionState.Closed Then
                SharedData.MainConnection.Open()
                oldConnectionState = True
            End If
            Try
                cmd.CommandType = CommandType.StoredProcedure
                ' Each parameter is added with an explicit SQL type and then assigned by name. The
                ' factor ID is sent as BigInt and the three options as Bit.
                cmd.Parameters.Add("@SellFactorID", SqlDbType.BigInt)
                cmd.Parameters("@SellFactorID").Value = FactorID
                cmd.Parameters.Add("@OnlyRelation", SqlDbType.Bit)
                cmd.Parameters("@OnlyRelation").Value = 0
                cmd.Parameters.Add("@sNotWare", SqlDbType.Bit)
                cmd.Parameters("@sNotWare").Value = 0
                cmd.Parameters.Add("@sNotFactor", SqlDbType.Bit)
                cmd.Parameters("@sNotFactor").Value = 0

                ' ExecuteScalar returns Nothing when the procedure yields no rows, and
                ' CBool(Nothing) is False. A returned 1 gives True and 0 gives False, while a NULL
                ' cell would fail the conversion.
                Return CBool(cmd.ExecuteScalar)

            Finally
                If oldConnectionState Then SharedData.MainConnection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Sends CommandText to the CreateIDList procedure and returns the text that the procedure
    ''' places in its output parameter.
    ''' </summary>
    Public Function GetValueList(ByVal CommandText As String) As String
        Using cmd As New SqlClient.SqlCommand("CreateIDList", SharedData.MainConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            Dim oldConnectionState As Boolean = False
            If SharedData.MainConnection.State = ConnectionState.Closed Then
                SharedData.MainConnection.Open()
                oldConnectionState = True
            End If
            Try
                cmd.CommandType = CommandType.StoredProcedure
                ' Both parameters are NVarChar with size 8000. The procedure receives the command
                ' text in @@CMD and writes its result into @@RESULT.
                cmd.Parameters.Add("@@CMD", SqlDbType.NVarChar, 8000)
                cmd.Parameters("@@CMD").Value = CommandText
                cmd.Parameters.Add("@@RESULT", SqlDbType.NVarChar, 8000)
                cmd.Parameters("@@RESULT").Direction = ParameterDirection.Output
                ' An output parameter's Value is filled only once execution finishes, so it is
                ' read after ExecuteNonQuery.
                cmd.ExecuteNonQuery()

                ' If the procedure leaves @@RESULT as NULL, Value is DBNull and CStr throws rather
                ' than returning an empty string.
                Return CStr(cmd.Parameters("@@RESULT").Value)

            Finally
                If oldConnectionState Then SharedData.MainConnection.Close()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Asks CheckSellFactorTruckDupplicate whether a truck entry with these details already exists.
    ''' ExID is passed along with them, and the integer result is returned as a Boolean.
    ''' </summary>
    Public Function CheckTruckDupplicate(ByVal ExID As Long, ByVal TruckDate As Date, ByVal TruckNo As String, ByVal Weight As Decimal, ByVal Pack As Integer, ByVal Barname As String, ByVal Serial As String) As Boolean
        ' The inputs are not all converted alike. TruckNo is trimmed and then standardised, so it
        ' must not be Nothing. Barname and Serial are only reversed, without being standardised
        ' again.
        TruckNo = Language.StandardText(TruckNo.Trim, False, SharedData.AppConfig.Global.ChangeDigitShapes)
        Barname = Language.ReversNumFromStandardText(Barname)
        Serial = Language.ReversNumFromStandardText(Serial)

        ' This wrapper uses the same open-if-closed and close-only-if-opened-here handling of
        ' MainConnection as DeleteFull and GetValueList.
        Using cmd As New SqlClient.SqlCommand("CheckSellFactorTruckDupplicate", SharedData.MainConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            Dim oldConnectionState As Boolean = False
            If SharedData.MainConnection.State = ConnectionState.Closed Then
                SharedData.MainConnection.Open()
                oldConnectionState = True
            End If
            Try
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.Add("@ExID", SqlDbType.BigInt)
                cmd.Parameters("@ExID").Value = ExID
                cmd.Parameters.Add("@TruckDate", SqlDbType.DateTime)
                cmd.Parameters("@TruckDate").Value = TruckDate
                cmd.Parameters.Add("@TruckNo", SqlDbType.NVarChar, 50)
                cmd.Parameters("@TruckNo").Value = TruckNo
                cmd.Parameters.Add("@Weight", SqlDbType.Decimal)
                cmd.Parameters("@Weight").Value = Weight
                cmd.Parameters.Add("@Pack", SqlDbType.Int)
                cmd.Parameters("@Pack").Value = Pack
                cmd.Parameters.Add("@Barname", SqlDbType.NVarChar, 50)
                cmd.Parameters("@Barname").Value = Barname
                cmd.Parameters.Add("@Serial", SqlDbType.NVarChar, 50)
                cmd.Parameters("@Serial").Value = Serial

                ' The procedure reports its answer through this output parameter, not through a
                ' result set. That is why the call below is ExecuteNonQuery.
                cmd.Parameters.Add("@RESULT", SqlDbType.Int, 8)
                cmd.Parameters("@RESULT").Direction = ParameterDirection.Output
                cmd.ExecuteNonQuery()

                ' CBool turns any nonzero result into True, so for example 2 gives True and 0
                ' gives False. A NULL result would make the conversion throw.
                Return CBool(cmd.Parameters("@RESULT").Value)

            Finally
                If oldConnectionState Then SharedData.MainConnection.Close()
            End Try
        End Using

    End Function

End Class
