' Moves rows of the AccPaiedFor SQL Server table to and from a typed dsDoc.AccPaiedForDataTable.
' One SqlDataAdapter, one SqlConnection and a one-element array of select commands are each
' created on first use by the Adapter, Connection and CommandCollection properties. Fill and
' GetData run the single SELECT. The Update overloads that take a table, data set or rows let the
' adapter pick INSERT, UPDATE or DELETE from each row's state, while Delete, Insert and the
' value-based Update set command parameters by position and execute directly. SetConnection and
' SetTransaction point every command at a caller's connection and transaction, so all of them can
' run inside that transaction.
Imports System.Data.SqlClient
Namespace dsDocTableAdapters
    ''' <summary>
    ''' Each instance owns its own adapter and command objects; a connection is shared with other
    ''' code only when a caller assigns one through Connection or SetConnection.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.ComponentModel.ToolboxItem(True),
     Global.System.ComponentModel.DataObjectAttribute(True),
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>
    Public Class AccPaiedForTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' Stays Nothing until the Adapter property first runs InitAdapter; WithEvents allows
        ''' adapter events such as RowUpdated to be handled with Handles clauses.
        ''' </summary>
        Private WithEvents _adapter As SqlDataAdapter

        ''' <summary>
        ''' Stays Nothing until Connection is read, which builds it from settings, or assigned,
        ''' which replaces it and rewires every command.
        ''' </summary>
        Private _connection As SqlConnection

        ''' <summary>
        ''' Holds the select commands; index 0 is the only entry and selects the whole table, and
        ''' Fill and GetData both use it.
        ''' </summary>
        Private _commandCollection() As SqlCommand

        ''' <summary>
        ''' Read only by Fill; GetData always fills a fresh table, so this flag has no effect there.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>
        Public Sub New()
            MyBase.New()
            ' Defaults to clearing, so Fill replaces the table's rows rather than adding the query
            ' results to rows already loaded.
            Me.ClearBeforeFill = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>
        Private ReadOnly Property Adapter() As SqlDataAdapter
            Get
                ' Lazy creation: InitAdapter reads Me.Connection, so the first Adapter access may
                ' also create the connection from settings.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>
        Friend Property Connection() As SqlConnection
            Get
                ' The connection is only created here, not opened; each execute path opens and
                ' closes it as needed.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(value As SqlConnection)
                ' The field is stored first, so when the Adapter or CommandCollection reads below
                ' trigger lazy initialization, the new commands already pick up this connection
                ' through Me.Connection.
                Me._connection = value
                ' Each adapter command is checked for Nothing before it is rewired; reading
                ' Me.Adapter here builds the adapter if it does not exist yet.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Walking CommandCollection also forces the select array to be built, so after any
                ' assignment the field _commandCollection is no longer Nothing.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        Me.CommandCollection(i).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>
        Protected ReadOnly Property CommandCollection() As SqlCommand()
            Get
                ' Built once; later reads return the same array, so any change to a command
                ' (connection, transaction) persists between calls.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>
        Public Property ClearBeforeFill() As Boolean
            Get
                ' True by default from the constructor.
                Return Me._clearBeforeFill
            End Get
            Set(value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>
        Private Sub InitAdapter()
            ' Builds the adapter's table mapping and the DELETE, INSERT and UPDATE commands;
            ' SelectCommand is left unset here and assigned by Fill and GetData.
            Me._adapter = New SqlDataAdapter()
            ' Maps the default result-set name "Table" to the AccPaiedFor data table; every column
            ' maps to the same name, so the columns must keep identical names on both sides.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AccPaiedFor"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("ActionType", "ActionType")
            tableMapping.ColumnMappings.Add("ActionID", "ActionID")
            tableMapping.ColumnMappings.Add("PayedType", "PayedType")
            tableMapping.ColumnMappings.Add("PaiedID", "PaiedID")
            tableMapping.ColumnMappings.Add("InsertDate", "InsertDate")
            tableMapping.ColumnMappings.Add("Inserter", "Inserter")
            tableMapping.ColumnMappings.Add("UpdateDate", "UpdateDate")
            tableMapping.ColumnMappings.Add("Updater", "Updater")
            Me._adapter.TableMappings.Add(tableMapping)
            ' Optimistic concurrency: the WHERE clause compares every column with its originally
            ' loaded value, so the row is deleted only if none of the nine stored values changed
            ' since it was read; otherwise zero rows are affected.
            Me._adapter.DeleteCommand = New SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[AccPaiedFor] WHERE (([ID] = @Original_ID) AND ([ActionType] = @Original_ActionType) AND ([ActionID] = @Original_ActionID) AND ([PayedType] = @Original_PayedType) AND ([PaiedID] = @Original_PaiedID) AND ([InsertDate] = @Original_InsertDate) AND ([Inserter] = @Original_Inserter) AND ([UpdateDate] = @Original_UpdateDate) AND ([Updater] = @Original_Updater))"
            Me._adapter.DeleteCommand.CommandType = CommandType.Text
            ' These parameters read DataRowVersion.Original of the named source column during
            ' adapter updates; their order (ID, ActionType, ActionID, PayedType, PaiedID,
            ' InsertDate, Inserter, UpdateDate, Updater) is the index order the Delete method
            ' fills, indexes 0 to 8.
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_ID", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_ActionType", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ActionType", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_ActionID", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ActionID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_PayedType", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PayedType", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_PaiedID", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PaiedID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_InsertDate", SqlDbType.DateTime, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "InsertDate", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_Inserter", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Inserter", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_UpdateDate", SqlDbType.DateTime, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UpdateDate", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New SqlParameter("@Original_Updater", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Updater", DataRowVersion.Original, False, Nothing, "", "", ""))
            ' ID is left out of the column list because the server assigns it; the appended SELECT
            ' with SCOPE_IDENTITY returns the new row, which lets an adapter update copy the
            ' assigned ID and other server values back into the DataRow.
            Me._adapter.InsertCommand = New SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[AccPaiedFor] ([ActionType], [ActionID], [PayedType], [PaiedID], [InsertDate], [Inserter], [UpdateDate], [Updater]) VALUES (@ActionType, @ActionID, @PayedType, @PaiedID, @InsertDate, @Inserter, @UpdateDate, @Updater);" & vbCrLf & "SELECT ID, ActionType, ActionID, PayedType, PaiedID, InsertDate, Inserter, UpdateDate, Updater FROM AccPaiedFor WHERE (ID = SCOPE_IDENTITY())"
            Me._adapter.InsertCommand.CommandType = CommandType.Text
            ' Current-version parameters, indexes 0 to 7, in the order the Insert method sets
            ' them; ID has no parameter here.
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@ActionType", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ActionType", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@ActionID", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ActionID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@PayedType", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PayedType", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@PaiedID", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PaiedID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@InsertDate", SqlDbType.DateTime, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "InsertDate", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@Inserter", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Inserter", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@UpdateDate", SqlDbType.DateTime, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UpdateDate", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New SqlParameter("@Updater", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Updater", DataRowVersion.Current, False, Nothing, "", "", ""))
            ' Sets every column except ID, under the same all-columns original-value check as the
            ' DELETE; the trailing SELECT re-reads the row by @ID so an adapter update refreshes
            ' the DataRow with the stored values.
            Me._adapter.UpdateCommand = New SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[AccPaiedFor] SET [ActionType] = @ActionType, [ActionID] = @ActionID, [PayedType] = @PayedType, [PaiedID] = @PaiedID, [InsertDate] = @InsertDate, [Inserter] = @Inserter, [UpdateDate] = @UpdateDate, [Updater] = @Updater WHERE (([ID] = @Original_ID) AND ([ActionType] = @Original_ActionType) AND ([ActionID] = @Original_ActionID) AND ([PayedType] = @Original_PayedType) AND ([PaiedID] = @Original_PaiedID) AND ([InsertDate] = @Original_InsertDate) AND ([Inserter] = @Original_Inserter) AND ([UpdateDate] = @Original_UpdateDate) AND ([Updater] = @Original_Updater));" & vbCrLf & "SELECT ID, ActionType, ActionID, PayedType, PaiedID, InsertDate, Inserter, UpdateDate, Updater FROM AccPaiedFor WHERE (ID = @ID)"
            Me._adapter.UpdateCommand.CommandType = CommandType.Text
            ' Indexes 0 to 7 hold the new (Current) values, 8 to 16 the Original values for the
            ' WHERE clause, and 17 the @ID used only by the trailing SELECT; the value-based
            ' Update method depends on this exact order.
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@ActionType", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ActionType", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@ActionID", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ActionID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@PayedType", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PayedType", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@PaiedID", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PaiedID", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@InsertDate", SqlDbType.DateTime, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "InsertDate", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Inserter", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Inserter", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@UpdateDate", SqlDbType.DateTime, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UpdateDate", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Updater", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Updater", DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_ID", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_ActionType", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ActionType", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_ActionID", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ActionID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_PayedType", SqlDbType.Int, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PayedType", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_PaiedID", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PaiedID", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_InsertDate", SqlDbType.DateTime, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "InsertDate", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_Inserter", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Inserter", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_UpdateDate", SqlDbType.DateTime, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UpdateDate", DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@Original_Updater", SqlDbType.BigInt, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Updater", DataRowVersion.Original, False, Nothing, "", "", ""))
            ' Only this parameter declares a size (8 bytes, the width of a BigInt); it takes the
            ' Current ID, which equals the original because the statement never changes ID.
            Me._adapter.UpdateCommand.Parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt, 8, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ID", DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>
        Private Sub InitConnection()
            ' The connection string comes from application settings; the connection is not opened
            ' here.
            Me._connection = New SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.brilaren_1393ConnectionString
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>
        Private Sub InitCommandCollection()
            ' VB array bounds are upper bounds, so (0) creates exactly one slot.
            Me._commandCollection = New SqlCommand(0) {}
            Me._commandCollection(0) = New SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' No WHERE clause: every row of the table is returned on each fill.
            Me._commandCollection(0).CommandText = "SELECT ID, ActionType, ActionID, PayedType, PaiedID, InsertDate, Inserter, UpdateDate, Updater FROM dbo.AccPaiedFor"
            Me._commandCollection(0).CommandType = CommandType.Text
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)>
        Public Overloads Overridable Function Fill(dataTable As dsDoc.AccPaiedForDataTable) As Integer
            ' SelectCommand is reassigned on every call, so it always uses command 0 with its
            ' current connection and transaction.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill set to False, existing rows are kept and the query results are
            ' added to them.
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns the number of rows added to the table; if the connection was closed,
            ' DataAdapter.Fill opens it and closes it again itself.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)>
        Public Overloads Overridable Function GetData() As dsDoc.AccPaiedForDataTable
            ' Unlike Fill, always returns a new table, so ClearBeforeFill plays no part here.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsDoc.AccPaiedForDataTable = New dsDoc.AccPaiedForDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>
        Public Overloads Overridable Function Update(dataTable As dsDoc.AccPaiedForDataTable) As Integer
            ' The adapter handles each row by RowState: Added rows run InsertCommand, Modified
            ' rows UpdateCommand, Deleted rows DeleteCommand, and unchanged rows are skipped; a
            ' row whose UPDATE or DELETE affects zero rows raises DBConcurrencyException.
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>
        Public Overloads Overridable Function Update(dataSet As dsDoc) As Integer
            ' Updates only the data set's AccPaiedFor table; other tables in the data set are not
            ' touched.
            Return Me.Adapter.Update(dataSet, "AccPaiedFor")
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>
        Public Overloads Overridable Function Update(dataRow As DataRow) As Integer
            ' Wraps the single row in a one-element array so it follows the same row-state
            ' dispatch as the array overload.
            Return Me.Adapter.Update(New DataRow() {dataRow})
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>
        Public Overloads Overridable Function Update(dataRows() As DataRow) As Integer
            ' The rows may come from any table, but their columns must carry the mapped names,
            ' because the parameters read values by source column name.
            Return Me.Adapter.Update(dataRows)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)>
        Public Overloads Overridable Function Delete(Original_ID As Long, Original_ActionType As Integer, Original_ActionID As Long, Original_PayedType As Integer, Original_PaiedID As Long, Original_InsertDate As Date, Original_Inserter As Long, Original_UpdateDate As Date, Original_Updater As Long) As Integer
            ' Parameters are set by position, matching the order used in InitAdapter; the CType
            ' calls leave the values unchanged because the argument types already match.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ID, Long)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_ActionType, Integer)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_ActionID, Long)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_PayedType, Integer)
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_PaiedID, Long)
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_InsertDate, Date)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Inserter, Long)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_UpdateDate, Date)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_Updater, Long)
            ' The state is captured before opening so the Finally block can restore it.
            Dim previousConnectionState As ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' Bitwise test of the Open flag: a connection that is not open is opened for this
            ' call.
            If ((Me.Adapter.DeleteCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                ' Returns the number of rows deleted; 0 when no row matches all nine original
                ' values, and no exception is raised in that case, unlike the adapter-based
                ' Update.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery()
                Return returnValue
            Finally
                ' Closes only a connection this call opened, so one the caller opened (for example
                ' to hold a transaction) stays open after the call, even when the execute throws.
                If (previousConnectionState = ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)>
        Public Overloads Overridable Function Insert(ActionType As Integer, ActionID As Long, PayedType As Integer, PaiedID As Long, InsertDate As Date, Inserter As Long, UpdateDate As Date, Updater As Long) As Integer
            ' Indexes 0 to 7 follow the INSERT parameter order; ID is not passed because the
            ' server assigns it.
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(ActionType, Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(ActionID, Long)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(PayedType, Integer)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(PaiedID, Long)
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(InsertDate, Date)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(Inserter, Long)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(UpdateDate, Date)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(Updater, Long)
            Dim previousConnectionState As ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                ' ExecuteNonQuery discards the trailing SELECT's rows, so the return value is the
                ' INSERT's affected count (1 on success) and the new ID is not returned to the
                ' caller.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery()
                Return returnValue
            Finally
                If (previousConnectionState = ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)>
        Public Overloads Overridable Function Update(ActionType As Integer, ActionID As Long, PayedType As Integer, PaiedID As Long, InsertDate As Date, Inserter As Long, UpdateDate As Date, Updater As Long, Original_ID As Long, Original_ActionType As Integer, Original_ActionID As Long, Original_PayedType As Integer, Original_PaiedID As Long, Original_InsertDate As Date, Original_Inserter As Long, Original_UpdateDate As Date, Original_Updater As Long, ID As Long) As Integer
            ' Eighteen positional values: 0 to 7 are the new column values, 8 to 16 the originals
            ' for the concurrency check, and 17 the ID for the re-select.
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ActionType, Integer)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(ActionID, Long)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(PayedType, Integer)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(PaiedID, Long)
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(InsertDate, Date)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Inserter, Long)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(UpdateDate, Date)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Updater, Long)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_ID, Long)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Original_ActionType, Integer)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_ActionID, Long)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Original_PayedType, Integer)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_PaiedID, Long)
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Original_InsertDate, Date)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_Inserter, Long)
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_UpdateDate, Date)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_Updater, Long)
            ' Feeds only the trailing SELECT, whose rows ExecuteNonQuery discards; the count
            ' returned comes from the UPDATE.
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(ID, Long)
            Dim previousConnectionState As ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                ' Returns 0 when the stored row no longer matches all nine original values, so
                ' callers must check the count to detect a concurrency conflict.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery()
                Return returnValue
            Finally
                If (previousConnectionState = ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)>
        Public Overloads Overridable Function Update(ActionType As Integer, ActionID As Long, PayedType As Integer, PaiedID As Long, InsertDate As Date, Inserter As Long, UpdateDate As Date, Updater As Long, Original_ID As Long, Original_ActionType As Integer, Original_ActionID As Long, Original_PayedType As Integer, Original_PaiedID As Long, Original_InsertDate As Date, Original_Inserter As Long, Original_UpdateDate As Date, Original_Updater As Long) As Integer
            ' Because ID is never changed, the original ID is passed again as the re-select @ID;
            ' for example, Original_ID 42 fills both index 8 and index 17 with 42.
            Return Me.Update(ActionType, ActionID, PayedType, PaiedID, InsertDate, Inserter, UpdateDate, Updater, Original_ID, Original_ActionType, Original_ActionID, Original_PayedType, Original_PaiedID, Original_InsertDate, Original_Inserter, Original_UpdateDate, Original_Updater, Original_ID)
        End Function

        Public Sub SetTransaction(Trans As SqlTransaction)
            ' Iterating CommandCollection builds the select array if needed, and the Adapter reads
            ' below build the adapter, so this works on a fresh instance. SqlClient requires each
            ' command's Transaction to belong to that command's connection, so SetConnection with
            ' the transaction's connection is needed first; passing Nothing detaches the commands
            ' again.
            For Each a As SqlCommand In CommandCollection
                a.Transaction = Trans
            Next
            Me.Adapter.UpdateCommand.Transaction = Trans
            Me.Adapter.InsertCommand.Transaction = Trans
            Me.Adapter.DeleteCommand.Transaction = Trans
        End Sub

        Public Sub SetConnection(Conn As SqlConnection)
            ' The property setter must run first: it already rewires the adapter commands and
            ' forces the select array to exist, and without it the loop below over the raw
            ' _commandCollection field would hit Nothing on a fresh instance.
            Me.Connection = Conn
            For Each a As SqlCommand In _commandCollection
                a.Connection = Conn
            Next
            ' Repeats what the Connection setter already did; these lines assume all three adapter
            ' commands exist, which InitAdapter always ensures.
            Me.Adapter.UpdateCommand.Connection = Conn
            Me.Adapter.InsertCommand.Connection = Conn
            Me.Adapter.DeleteCommand.Connection = Conn
        End Sub
    End Class
End Namespace
