''' <summary>
''' The user's calendar notes (table UserNotes, filled by SharedData.daUserNotes). Status 0 is a
''' note still to see, 2 a note already seen.
''' </summary>
<Serializable()> Public Class dsCalendar
    Inherits DataSet

    ''' <summary>
    ''' The dataset's sole table, created once in the constructor; Notes always returns this same
    ''' instance.
    ''' </summary>
    Private tableNotes As NotesDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsCalendar"
        tableNotes = New NotesDataTable
        Me.Tables.Add(tableNotes)
    End Sub

    Public ReadOnly Property Notes() As NotesDataTable
        Get
            Return tableNotes
        End Get
    End Property

    Public Class NotesDataTable
        Inherits TypedTableBase(Of NotesRow)

        Public Sub New()
            Me.TableName = "Notes"
            Dim colID As DataColumn = Me.Columns.Add("ID", GetType(Long))
            ' Seed -1 and step -1 give rows added here the IDs -1, -2, -3 and so on, keeping them
            ' apart from any positive key of rows loaded from the database.
            colID.AutoIncrement = True
            colID.AutoIncrementSeed = -1
            colID.AutoIncrementStep = -1
            Me.Columns.Add("UserID", GetType(Long))
            Me.Columns.Add("NoteDate", GetType(Date))
            Me.Columns.Add("Subject", GetType(String))
            Me.Columns.Add("Description", GetType(String))
            ' With default 0, a row never given a Status reads as unseen instead of DBNull, which
            ' the CInt in the Status getter could not convert.
            Me.Columns.Add("Status", GetType(Integer)).DefaultValue = 0
            ' With ID as primary key, Rows.Find works by ID and adding a row with an existing ID
            ' throws a ConstraintException.
            Me.PrimaryKey = New DataColumn() {colID}
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As NotesRow
            Get
                Return CType(Me.Rows(index), NotesRow)
            End Get
        End Property

        Public Function NewNotesRow() As NotesRow
            ' NewRow goes through NewRowFromBuilder, so the cast always succeeds; the row stays
            ' detached until AddNotesRow adds it.
            Return CType(Me.NewRow, NotesRow)
        End Function

        Public Sub AddNotesRow(ByVal row As NotesRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' This override and GetRowType make the table create and report NotesRow objects instead
        ''' of plain DataRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NotesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(NotesRow)
        End Function
    End Class

    Public Class NotesRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property ID() As Long
            Get
                Return CLng(Me("ID"))
            End Get
        End Property
        Public Property UserID() As Long
            Get
                ' UserID and NoteDate have no DBNull check, so reading either while it is null
                ' throws InvalidCastException; Subject and Description return "" instead.
                Return CLng(Me("UserID"))
            End Get
            Set(ByVal value As Long)
                Me("UserID") = value
            End Set
        End Property
        Public Property NoteDate() As Date
            Get
                Return CDate(Me("NoteDate"))
            End Get
            Set(ByVal value As Date)
                Me("NoteDate") = value
            End Set
        End Property
        Public Property Subject() As String
            Get
                Return If(IsDBNull(Me("Subject")), "", CStr(Me("Subject")))
            End Get
            Set(ByVal value As String)
                Me("Subject") = value
            End Set
        End Property
        Public Property Description() As String
            Get
                Return If(IsDBNull(Me("Description")), "", CStr(Me("Description")))
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property
        Public Property Status() As Integer
            Get
                Return CInt(Me("Status"))
            End Get
            Set(ByVal value As Integer)
                Me("Status") = value
            End Set
        End Property
    End Class
End Class
