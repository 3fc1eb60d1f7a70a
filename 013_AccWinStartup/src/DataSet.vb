''' <summary>
''' Typed dataset of the startup program: Databases holds the rows of Main's query on
''' master.dbo.sysdatabases, filled with DataTable.Load.
''' </summary>
Partial Public Class DataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class DatabasesDataTable
        Inherits Global.System.Data.DataTable

        ''' <summary>
        ''' The column names match the columns of the sysdatabases query, because DataTable.Load
        ''' pairs reader columns with table columns by name.
        ''' </summary>
        Public Sub New()
            MyBase.New("Databases")
            Columns.Add("name", GetType(String))
            Columns.Add("db_size", GetType(Integer))
            Columns.Add("owner", GetType(String))
            ' dbid is Short and compatibility_level is Byte; the row getters convert the stored
            ' values to these same types.
            Columns.Add("dbid", GetType(Short))
            Columns.Add("created", GetType(Date))
            Columns.Add("status", GetType(Integer))
            Columns.Add("compatibility_level", GetType(Byte))
            Columns.Add("FileName", GetType(String))
        End Sub

        ''' <summary>
        ''' This override and GetRowType make the table build DatabasesRow objects, so its rows can
        ''' be cast to the typed row.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DatabasesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DatabasesRow)
        End Function
    End Class

    Partial Public Class DatabasesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' None of the getters checks for DBNull, and converting DBNull to these types throws. Call
        ''' IsnameNull, Iscompatibility_levelNull or IsFileNameNull before reading those columns;
        ''' dbid and created have no such check.
        ''' </summary>
        Public ReadOnly Property name() As String
            Get
                Return CType(Me("name"), String)
            End Get
        End Property

        Public ReadOnly Property dbid() As Short
            Get
                Return CType(Me("dbid"), Short)
            End Get
        End Property

        Public ReadOnly Property created() As Date
            Get
                Return CType(Me("created"), Date)
            End Get
        End Property

        Public ReadOnly Property compatibility_level() As Byte
            Get
                Return CType(Me("compatibility_level"), Byte)
            End Get
        End Property

        Public ReadOnly Property FileName() As String
            Get
                Return CType(Me("FileName"), String)
            End Get
        End Property

        ''' <summary>
        ''' True when the column holds DBNull, as a NULL from the query is loaded.
        ''' </summary>
        Public Function IsnameNull() As Boolean
            Return IsNull("name")
        End Function

        Public Function Iscompatibility_levelNull() As Boolean
            Return IsNull("compatibility_level")
        End Function

        Public Function IsFileNameNull() As Boolean
            Return IsNull("FileName")
        End Function
    End Class
End Class
