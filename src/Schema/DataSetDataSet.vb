' Wraps four database tables as strongly typed ADO.NET rows, each class giving named, typed access
' to its row's cells instead of indexing by column name or ordinal. Each row caches its owning
' typed table once in the constructor and takes the column objects from it. As a result, every
' property get or set is one DataRow indexer call on a specific DataColumn plus a CType
' conversion. Nullable cells are handled per column by an Is...ColumnNull test and a
' Set...ColumnNull writer that stores DBNull. Callers test for null before reading, because the
' typed getters convert the raw cell value and never substitute a default for DBNull.
Option Strict Off
Option Explicit On

Namespace Schema

    ''' <summary>
    ''' The attribute makes the debugger step over every accessor of this class, so stepping into a
    ''' property call lands back in the calling code instead of inside these one-line members.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ToyokeiroRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed view of the owning table, cast once in the constructor so each accessor can reach
        ''' its DataColumn objects without recasting Me.Table on every get or set.
        ''' </summary>
        Private tableToyokeiro As ToyokeiroTable

        ''' <summary>
        ''' Friend, so rows can only be built from within this assembly, and the DataRowBuilder
        ''' argument comes from DataTable.NewRow or from loading data, never from user code.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is only set after MyBase.New has bound the row to its table, so this cast
            ' must follow the base call; if the table is not a ToyokeiroTable the cast throws
            ' InvalidCastException and no row is produced.
            Me.tableToyokeiro = CType(Me.Table, ToyokeiroTable)
        End Sub

        Public Property Toyokeiro_code() As String
            Get
                ' The indexer returns the row's default version of the cell, which is the proposed
                ' value during an edit and the current value otherwise. A stored DBNull makes this
                ' String conversion throw, so call IsToyokeiro_codeColumnNull first when the cell
                ' may be empty.
                Return CType(Me(Me.tableToyokeiro.Toyokeiro_codeColumn), String)
            End Get
            Set(ByVal value As String)
                ' Assignment goes through the DataRow indexer, so the table's ColumnChanging and
                ' ColumnChanged events fire and the value is converted to the column's DataType
                ' before it is stored.
                Me(Me.tableToyokeiro.Toyokeiro_codeColumn) = value
            End Set
        End Property

        Public Property Toyokeiro_mei() As String
            Get
                Return CType(Me(Me.tableToyokeiro.Toyokeiro_meiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableToyokeiro.Toyokeiro_meiColumn) = value
            End Set
        End Property

        Public Property Toyokeiro_daibunrui_code() As String
            Get
                ' Same pattern as the code property above, including the failure on DBNull;
                ' reading and writing the code and the name are independent, so nothing keeps the
                ' two cells consistent with each other.
                Return CType(Me(Me.tableToyokeiro.Toyokeiro_daibunrui_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableToyokeiro.Toyokeiro_daibunrui_codeColumn) = value
            End Set
        End Property

        Public Property Toyokeiro_daibunrui_mei() As String
            Get
                Return CType(Me(Me.tableToyokeiro.Toyokeiro_daibunrui_meiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableToyokeiro.Toyokeiro_daibunrui_meiColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                ' Integer conversion of the cell: a stored 5 comes back as 5, but a stored DBNull
                ' throws instead of returning 0, unlike CType(Nothing, Integer), which yields 0.
                Return CType(Me(Me.tableToyokeiro.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableToyokeiro.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                ' Date cells follow the same strict conversion, so an unset Create_date has to be
                ' detected with IsCreate_dateColumnNull; there is no Date.MinValue fallback.
                Return CType(Me(Me.tableToyokeiro.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableToyokeiro.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableToyokeiro.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableToyokeiro.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                ' The update audit pair (Update_date and Update_user_id) is not filled in here;
                ' whoever changes the row is responsible for setting both cells.
                Return CType(Me(Me.tableToyokeiro.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableToyokeiro.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableToyokeiro.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableToyokeiro.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                ' Converts the stored cell to the DataState enum by its underlying number, so a
                ' cell holding 2 yields the member whose value is 2; a number with no defined
                ' member still converts without error, while DBNull throws.
                Return CType(Me(Me.tableToyokeiro.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
                ' The enum value is handed to the indexer as is; the column's DataType decides
                ' whether it is kept as the enum or converted to a number on storage.
                Me(Me.tableToyokeiro.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsToyokeiro_codeColumnNull() As Boolean
            ' DataRow.IsNull is true only when the cell holds DBNull, which makes it the required
            ' guard before calling the matching typed getter.
            Return Me.IsNull(Me.tableToyokeiro.Toyokeiro_codeColumn)
        End Function

        Public Function IsToyokeiro_meiColumnNull() As Boolean
            Return Me.IsNull(Me.tableToyokeiro.Toyokeiro_meiColumn)
        End Function

        Public Function IsToyokeiro_daibunrui_codeColumnNull() As Boolean
            Return Me.IsNull(Me.tableToyokeiro.Toyokeiro_daibunrui_codeColumn)
        End Function

        Public Function IsToyokeiro_daibunrui_meiColumnNull() As Boolean
            Return Me.IsNull(Me.tableToyokeiro.Toyokeiro_daibunrui_meiColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableToyokeiro.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableToyokeiro.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableToyokeiro.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableToyokeiro.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableToyokeiro.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableToyokeiro.Data_stateColumn)
        End Function

        Public Sub SetToyokeiro_codeColumnNull()
            ' Writes Convert.DBNull (the same object as DBNull.Value) rather than Nothing so that
            ' IsNull reports the cell as empty and an adapter sends a database NULL; a column with
            ' AllowDBNull set to False raises an error here.
            Me(Me.tableToyokeiro.Toyokeiro_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetToyokeiro_meiColumnNull()
            Me(Me.tableToyokeiro.Toyokeiro_meiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetToyokeiro_daibunrui_codeColumnNull()
            Me(Me.tableToyokeiro.Toyokeiro_daibunrui_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetToyokeiro_daibunrui_meiColumnNull()
            Me(Me.tableToyokeiro.Toyokeiro_daibunrui_meiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            ' Clearing Base_id this way is the only route to an empty integer cell, because the
            ' Integer property setter cannot express an absent value.
            Me(Me.tableToyokeiro.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableToyokeiro.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableToyokeiro.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableToyokeiro.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableToyokeiro.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' After this call, reading Data_state throws until a value is assigned again, so
            ' callers that clear it must also check IsData_stateColumnNull before reading.
            Me(Me.tableToyokeiro.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Treatment_categoryRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Cached typed table for this row; every accessor below depends on it being set, which the
        ''' constructor guarantees before any member can be called.
        ''' </summary>
        Private tableTreatment_category As Treatment_categoryTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast must succeed for the row to exist; a mismatch throws InvalidCastException
            ' before any accessor can run.
            Me.tableTreatment_category = CType(Me.Table, Treatment_categoryTable)
        End Sub

        Public Property Treatment_category_id() As Integer
            Get
                ' A stored 12 comes back as 12; a DBNull identifier throws, so newly created rows
                ' whose id has not been assigned should be checked with
                ' IsTreatment_category_idColumnNull before reading it.
                Return CType(Me(Me.tableTreatment_category.Treatment_category_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_category.Treatment_category_idColumn) = value
            End Set
        End Property

        Public Property Treatment_category_name() As String
            Get
                ' String conversion of the cell; an empty string is returned as is, while DBNull
                ' throws, so the two empty states are told apart only through
                ' IsTreatment_category_nameColumnNull.
                Return CType(Me(Me.tableTreatment_category.Treatment_category_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableTreatment_category.Treatment_category_nameColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                ' Seq is read and written as a plain Integer; nothing here checks that values are
                ' unique or contiguous across rows, so two rows may hold the same number.
                Return CType(Me(Me.tableTreatment_category.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_category.SeqColumn) = value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                ' Returns the stored Date unchanged; no comparison with the current date happens
                ' in this row, so any expiry decision belongs to the caller. A missing Expire_date
                ' must be tested with IsExpire_dateColumnNull, because reading it throws.
                Return CType(Me(Me.tableTreatment_category.Expire_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTreatment_category.Expire_dateColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableTreatment_category.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_category.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableTreatment_category.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTreatment_category.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableTreatment_category.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_category.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableTreatment_category.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTreatment_category.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableTreatment_category.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_category.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                ' Same enum conversion as in the other row classes: the cell's number selects the
                ' member of the same value, and DBNull throws.
                Return CType(Me(Me.tableTreatment_category.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
                Me(Me.tableTreatment_category.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsTreatment_category_idColumnNull() As Boolean
            ' The identifier cell can hold DBNull even though its getter returns Integer, so this
            ' test is the safe way to see whether an id has been assigned.
            Return Me.IsNull(Me.tableTreatment_category.Treatment_category_idColumn)
        End Function

        Public Function IsTreatment_category_nameColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_category.Treatment_category_nameColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_category.SeqColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            ' True only when the cell holds DBNull; a stored Date of any value, including the
            ' earliest possible one, counts as not null.
            Return Me.IsNull(Me.tableTreatment_category.Expire_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_category.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_category.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_category.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_category.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_category.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_category.Data_stateColumn)
        End Function

        Public Sub SetTreatment_category_idColumnNull()
            ' Empties the identifier cell; if the column is part of the table's primary key or
            ' disallows DBNull, the assignment raises an error.
            Me(Me.tableTreatment_category.Treatment_category_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_category_nameColumnNull()
            Me(Me.tableTreatment_category.Treatment_category_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.tableTreatment_category.SeqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExpire_dateColumnNull()
            ' Lets a caller remove an expiry entirely, since the Date setter always needs a
            ' concrete date.
            Me(Me.tableTreatment_category.Expire_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.tableTreatment_category.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableTreatment_category.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableTreatment_category.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableTreatment_category.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableTreatment_category.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.tableTreatment_category.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Treatment_courseRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Cached typed table for the course row, assigned once in the constructor and read by
        ''' every accessor in this class.
        ''' </summary>
        Private tableTreatment_course As Treatment_courseTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Runs after MyBase.New so Me.Table is already bound; if the table is not a
            ' Treatment_courseTable the cast throws InvalidCastException.
            Me.tableTreatment_course = CType(Me.Table, Treatment_courseTable)
        End Sub

        Public Property Treatment_course_id() As Integer
            Get
                Return CType(Me(Me.tableTreatment_course.Treatment_course_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_course.Treatment_course_idColumn) = value
            End Set
        End Property

        Public Property Treatment_id() As Integer
            Get
                ' Treatment_id is an ordinary Integer cell here; no relation or parent lookup is
                ' performed by this property, it only converts and stores the number.
                Return CType(Me(Me.tableTreatment_course.Treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_course.Treatment_idColumn) = value
            End Set
        End Property

        Public Property Count() As Integer
            Get
                ' A stored 3 comes back as 3; DBNull throws, so a row whose Count was never filled
                ' must be checked with IsCountColumnNull first. Setting a negative number is
                ' accepted unless the column itself rejects it.
                Return CType(Me(Me.tableTreatment_course.CountColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_course.CountColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableTreatment_course.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_course.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableTreatment_course.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTreatment_course.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableTreatment_course.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_course.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableTreatment_course.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTreatment_course.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableTreatment_course.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_course.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                ' Converts the cell to DataState by its underlying number; an undefined number
                ' converts without error, while DBNull throws.
                Return CType(Me(Me.tableTreatment_course.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
                Me(Me.tableTreatment_course.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsTreatment_course_idColumnNull() As Boolean
            ' Is the guard for the identifier getter, which fails on DBNull instead of returning
            ' 0.
            Return Me.IsNull(Me.tableTreatment_course.Treatment_course_idColumn)
        End Function

        Public Function IsTreatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_course.Treatment_idColumn)
        End Function

        Public Function IsCountColumnNull() As Boolean
            ' Distinguishes an unset Count from a stored 0, which the Integer getter alone cannot
            ' do because it throws on DBNull rather than returning zero.
            Return Me.IsNull(Me.tableTreatment_course.CountColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_course.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_course.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_course.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_course.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_course.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_course.Data_stateColumn)
        End Function

        Public Sub SetTreatment_course_idColumnNull()
            Me(Me.tableTreatment_course.Treatment_course_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_idColumnNull()
            Me(Me.tableTreatment_course.Treatment_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCountColumnNull()
            ' Writes DBNull so the count reads as absent; a column with AllowDBNull set to False
            ' raises an error here.
            Me(Me.tableTreatment_course.CountColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.tableTreatment_course.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableTreatment_course.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableTreatment_course.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableTreatment_course.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableTreatment_course.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.tableTreatment_course.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Treatment_roomRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Cached typed table for the room row; without it each accessor would have to cast
        ''' Me.Table again.
        ''' </summary>
        Private tableTreatment_room As Treatment_roomTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Must follow the base constructor because Me.Table is only available after
            ' MyBase.New; a table of another type makes this cast throw.
            Me.tableTreatment_room = CType(Me.Table, Treatment_roomTable)
        End Sub

        Public Property Treatment_room_id() As Integer
            Get
                ' Returns the stored identifier as an Integer, so a stored 7 is returned as 7.
                ' DBNull throws, so rows not yet given an id need IsTreatment_room_idColumnNull
                ' first.
                Return CType(Me(Me.tableTreatment_room.Treatment_room_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_room.Treatment_room_idColumn) = value
            End Set
        End Property

        Public Property Treatment_id() As Integer
            Get
                ' Plain Integer cell converted on read and stored through the indexer on write;
                ' the row does not check that a matching treatment exists.
                Return CType(Me(Me.tableTreatment_room.Treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_room.Treatment_idColumn) = value
            End Set
        End Property

        Public Property Room_id() As Integer
            Get
                ' Same conversion as Treatment_id above; the row does not check that the two ids
                ' form a unique pair, so duplicates are left to the table's constraints, if any.
                Return CType(Me(Me.tableTreatment_room.Room_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_room.Room_idColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableTreatment_room.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_room.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableTreatment_room.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTreatment_room.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableTreatment_room.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_room.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableTreatment_room.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTreatment_room.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableTreatment_room.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTreatment_room.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                ' Enum conversion of the stored number, throwing on DBNull like the other getters.
                Return CType(Me(Me.tableTreatment_room.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
                Me(Me.tableTreatment_room.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsTreatment_room_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_room.Treatment_room_idColumn)
        End Function

        Public Function IsTreatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_room.Treatment_idColumn)
        End Function

        Public Function IsRoom_idColumnNull() As Boolean
            ' True only for DBNull, so this is the guard to use before reading Room_id.
            Return Me.IsNull(Me.tableTreatment_room.Room_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_room.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_room.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_room.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_room.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_room.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableTreatment_room.Data_stateColumn)
        End Function

        Public Sub SetTreatment_room_idColumnNull()
            Me(Me.tableTreatment_room.Treatment_room_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_idColumnNull()
            Me(Me.tableTreatment_room.Treatment_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRoom_idColumnNull()
            ' Clears the room reference by storing DBNull; the Integer setter offers no way to do
            ' this.
            Me(Me.tableTreatment_room.Room_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.tableTreatment_room.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableTreatment_room.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableTreatment_room.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableTreatment_room.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableTreatment_room.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' Stores DBNull so that IsData_stateColumnNull becomes true; reading Data_state then
            ' throws until a value is assigned again.
            Me(Me.tableTreatment_room.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
