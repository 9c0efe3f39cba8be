' Four strongly typed DataRow classes give named, typed access to the columns of their tables: a
' calendar line memo, a calendar memo, per-staff category settings, and grid column layout
' entries. Each row casts its owning table once in the constructor and keeps it in a field. Every
' property reads or writes one cell through that table's DataColumn object. The getters convert
' with CInt, CDate, CStr, CBool or CType, and these throw on DBNull. Callers must therefore check
' the matching Is...ColumnNull function before reading a column that may be empty, and use the
' Set...ColumnNull sub to empty it.
Imports FENDAZA.Common

Namespace Schema
''' <summary>
''' The debugger steps over every member of this row class. Breakpoints set inside its accessors are
''' not entered by stepping.
''' </summary>
<DebuggerStepThrough()>
Public Class Calendar_line_memoRow
    Inherits DataRow

    ''' <summary>
    ''' Holds the owning table already cast to its concrete type, so each accessor can reach the
    ''' typed column properties without repeating the cast.
    ''' </summary>
    Private m_Calendar_line_memoTable As Calendar_line_memoTable

    ''' <summary>
    ''' The constructor is Friend and needs a DataRowBuilder, which ADO.NET supplies only while a
    ''' DataTable builds a new row. Rows of this type therefore come from their table, not from
    ''' outside code.
    ''' </summary>
    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
        ' Table is set by the base constructor before this line runs. The cast throws
        ' InvalidCastException if the builder belongs to a table of any other type.
        m_Calendar_line_memoTable = CType(Table, Calendar_line_memoTable)
    End Sub

    Public Property Memo_id As Integer
        Get
            ' Indexing by the DataColumn object avoids a lookup by column name. A DBNull cell
            ' makes CInt throw, so callers test IsMemo_idColumnNull first when the id may be
            ' unset.
            Return CInt(Me(m_Calendar_line_memoTable.Memo_idColumn))
        End Get
        Set(value As Integer)
            ' Assigning through the row indexer lets the table validate and convert the value to
            ' the column's data type. On a row that is already in a table, it also moves RowState
            ' from Unchanged to Modified.
            Me(m_Calendar_line_memoTable.Memo_idColumn) = value
        End Set
    End Property

    Public Property Memo_date As Date
        Get
            ' CDate succeeds only for a stored date or a value convertible to one. DBNull makes it
            ' throw InvalidCastException.
            Return CDate(Me(m_Calendar_line_memoTable.Memo_dateColumn))
        End Get
        Set(value As Date)
            Me(m_Calendar_line_memoTable.Memo_dateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Start_room_id and End_room_id are stored in separate columns, and each setter writes only
    ''' its own cell. Nothing here relates the two ids to each other.
    ''' </summary>
    Public Property Start_room_id As Integer
        Get
            Return CInt(Me(m_Calendar_line_memoTable.Start_room_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_line_memoTable.Start_room_idColumn) = value
        End Set
    End Property

    Public Property End_room_id As Integer
        Get
            Return CInt(Me(m_Calendar_line_memoTable.End_room_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_line_memoTable.End_room_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Start_time and End_time are written independently, so this class does not check their order.
    ''' Any rule that the end must follow the start has to be kept by the caller.
    ''' </summary>
    Public Property Start_time As Date
        Get
            Return CDate(Me(m_Calendar_line_memoTable.Start_timeColumn))
        End Get
        Set(value As Date)
            Me(m_Calendar_line_memoTable.Start_timeColumn) = value
        End Set
    End Property

    Public Property End_time As Date
        Get
            Return CDate(Me(m_Calendar_line_memoTable.End_timeColumn))
        End Get
        Set(value As Date)
            Me(m_Calendar_line_memoTable.End_timeColumn) = value
        End Set
    End Property

    Public Property Memo_text As String
        Get
            ' CStr throws on a DBNull cell instead of returning an empty string. Check
            ' IsMemo_textColumnNull when a memo may have no text.
            Return CStr(Me(m_Calendar_line_memoTable.Memo_textColumn))
        End Get
        Set(value As String)
            Me(m_Calendar_line_memoTable.Memo_textColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Parent_memo_id is a plain Integer. An empty parent column cannot be read through this
    ''' property and must be detected with IsParent_memo_idColumnNull before the getter is called.
    ''' </summary>
    Public Property Parent_memo_id As Integer
        Get
            Return CInt(Me(m_Calendar_line_memoTable.Parent_memo_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_line_memoTable.Parent_memo_idColumn) = value
        End Set
    End Property

    Public Property Base_id As Integer
        Get
            Return CInt(Me(m_Calendar_line_memoTable.Base_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_line_memoTable.Base_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The four audit properties below (create and update date and user) are ordinary read-write
    ''' cells. Nothing in this class fills them automatically when other columns change.
    ''' </summary>
    Public Property Create_date As Date
        Get
            Return CDate(Me(m_Calendar_line_memoTable.Create_dateColumn))
        End Get
        Set(value As Date)
            Me(m_Calendar_line_memoTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id As Integer
        Get
            Return CInt(Me(m_Calendar_line_memoTable.Create_user_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_line_memoTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date As Date
        Get
            Return CDate(Me(m_Calendar_line_memoTable.Update_dateColumn))
        End Get
        Set(value As Date)
            Me(m_Calendar_line_memoTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id As Integer
        Get
            Return CInt(Me(m_Calendar_line_memoTable.Update_user_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_line_memoTable.Update_user_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Data_state is an application column of type Enums.DataState, separate from the built-in
    ''' DataRow.RowState. The row indexer changes RowState on every write, but Data_state changes
    ''' only when this setter is called.
    ''' </summary>
    Public Property Data_state As Enums.DataState
        Get
            Return CType(Me(m_Calendar_line_memoTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(value As Enums.DataState)
            Me(m_Calendar_line_memoTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' IsNull reports whether the cell holds DBNull for the current row version. Every
    ''' Is...ColumnNull function below works the same way for its own column.
    ''' </summary>
    Public Function IsMemo_idColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Memo_idColumn)
    End Function

    Public Function IsMemo_dateColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Memo_dateColumn)
    End Function

    Public Function IsStart_room_idColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Start_room_idColumn)
    End Function

    Public Function IsEnd_room_idColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.End_room_idColumn)
    End Function

    Public Function IsStart_timeColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Start_timeColumn)
    End Function

    Public Function IsEnd_timeColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.End_timeColumn)
    End Function

    Public Function IsMemo_textColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Memo_textColumn)
    End Function

    Public Function IsParent_memo_idColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Parent_memo_idColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return IsNull(m_Calendar_line_memoTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Writing Convert.DBNull empties the cell. The table throws NoNullAllowedException if that
    ''' column has AllowDBNull set to False, and each Set...ColumnNull sub below is subject to the
    ''' same rule.
    ''' </summary>
    Public Sub SetMemo_idColumnNull()
        Me(m_Calendar_line_memoTable.Memo_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetMemo_dateColumnNull()
        Me(m_Calendar_line_memoTable.Memo_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetStart_room_idColumnNull()
        Me(m_Calendar_line_memoTable.Start_room_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetEnd_room_idColumnNull()
        Me(m_Calendar_line_memoTable.End_room_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetStart_timeColumnNull()
        Me(m_Calendar_line_memoTable.Start_timeColumn) = Convert.DBNull
    End Sub

    Public Sub SetEnd_timeColumnNull()
        Me(m_Calendar_line_memoTable.End_timeColumn) = Convert.DBNull
    End Sub

    Public Sub SetMemo_textColumnNull()
        Me(m_Calendar_line_memoTable.Memo_textColumn) = Convert.DBNull
    End Sub

    ''' <summary>
    ''' After this call, reading Parent_memo_id throws until a value is set again, so code that
    ''' clears the parent must also guard its later reads.
    ''' </summary>
    Public Sub SetParent_memo_idColumnNull()
        Me(m_Calendar_line_memoTable.Parent_memo_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(m_Calendar_line_memoTable.Base_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(m_Calendar_line_memoTable.Create_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(m_Calendar_line_memoTable.Create_user_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(m_Calendar_line_memoTable.Update_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Calendar_line_memoTable.Update_user_idColumn) = Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clearing Data_state leaves the Data_state getter unusable, because CType cannot convert
    ''' DBNull to Enums.DataState.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(m_Calendar_line_memoTable.Data_stateColumn) = Convert.DBNull
    End Sub
End Class

''' <summary>
''' The calendar memo row follows the same pattern as the line memo row. It has no rooms or times,
''' and adds a sequence number and a background colour.
''' </summary>
<DebuggerStepThrough()>
Public Class Calendar_memoRow
    Inherits DataRow

    ''' <summary>
    ''' Set once in the constructor and shared by every accessor of this row. The accessors depend
    ''' on it to find Calendar_memoTable's typed columns.
    ''' </summary>
    Private m_Calendar_memoTable As Calendar_memoTable

    ''' <summary>
    ''' Only the owning table can call this, through its DataRowBuilder. Outside code obtains rows
    ''' from the table, never by constructing them directly.
    ''' </summary>
    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
        ' The cast fails with InvalidCastException unless the row is being built for a
        ' Calendar_memoTable.
        m_Calendar_memoTable = CType(Table, Calendar_memoTable)
    End Sub

    Public Property Memo_id As Integer
        Get
            Return CInt(Me(m_Calendar_memoTable.Memo_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_memoTable.Memo_idColumn) = value
        End Set
    End Property

    Public Property Memo_date As Date
        Get
            ' Memo_date is the day the memo belongs to, read with CDate. A DBNull cell throws, so
            ' check IsMemo_dateColumnNull first.
            Return CDate(Me(m_Calendar_memoTable.Memo_dateColumn))
        End Get
        Set(value As Date)
            Me(m_Calendar_memoTable.Memo_dateColumn) = value
        End Set
    End Property

    Public Property Memo_text As String
        Get
            Return CStr(Me(m_Calendar_memoTable.Memo_textColumn))
        End Get
        Set(value As String)
            Me(m_Calendar_memoTable.Memo_textColumn) = value
        End Set
    End Property

    Public Property Seq As Integer
        Get
            ' Seq is read as an Integer. If the column stores a floating value, CInt rounds half
            ' to even, so 2.5 reads as 2 and 3.5 as 4.
            Return CInt(Me(m_Calendar_memoTable.SeqColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_memoTable.SeqColumn) = value
        End Set
    End Property

    Public Property Back_color As Integer
        Get
            ' Back_color is kept as a raw Integer. This class performs no conversion to or from a
            ' colour type.
            Return CInt(Me(m_Calendar_memoTable.Back_colorColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_memoTable.Back_colorColumn) = value
        End Set
    End Property

    Public Property Base_id As Integer
        Get
            Return CInt(Me(m_Calendar_memoTable.Base_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_memoTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date As Date
        Get
            Return CDate(Me(m_Calendar_memoTable.Create_dateColumn))
        End Get
        Set(value As Date)
            Me(m_Calendar_memoTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id As Integer
        Get
            Return CInt(Me(m_Calendar_memoTable.Create_user_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_memoTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date As Date
        Get
            Return CDate(Me(m_Calendar_memoTable.Update_dateColumn))
        End Get
        Set(value As Date)
            Me(m_Calendar_memoTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id As Integer
        Get
            Return CInt(Me(m_Calendar_memoTable.Update_user_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Calendar_memoTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state As Enums.DataState
        Get
            ' CType converts the stored cell to Enums.DataState. A DBNull cell throws, so test
            ' IsData_stateColumnNull before reading.
            Return CType(Me(m_Calendar_memoTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(value As Enums.DataState)
            Me(m_Calendar_memoTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsMemo_idColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.Memo_idColumn)
    End Function

    Public Function IsMemo_dateColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.Memo_dateColumn)
    End Function

    Public Function IsMemo_textColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.Memo_textColumn)
    End Function

    ''' <summary>
    ''' Returns True when the sequence cell is DBNull. In that case reading Seq would throw.
    ''' </summary>
    Public Function IsSeqColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.SeqColumn)
    End Function

    Public Function IsBack_colorColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.Back_colorColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return IsNull(m_Calendar_memoTable.Data_stateColumn)
    End Function

    Public Sub SetMemo_idColumnNull()
        Me(m_Calendar_memoTable.Memo_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetMemo_dateColumnNull()
        Me(m_Calendar_memoTable.Memo_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetMemo_textColumnNull()
        Me(m_Calendar_memoTable.Memo_textColumn) = Convert.DBNull
    End Sub

    ''' <summary>
    ''' After clearing Seq, the row no longer has a readable sequence number until one is assigned.
    ''' </summary>
    Public Sub SetSeqColumnNull()
        Me(m_Calendar_memoTable.SeqColumn) = Convert.DBNull
    End Sub

    ''' <summary>
    ''' Emptying the colour cell means the Back_color getter throws until a value is written again.
    ''' </summary>
    Public Sub SetBack_colorColumnNull()
        Me(m_Calendar_memoTable.Back_colorColumn) = Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(m_Calendar_memoTable.Base_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(m_Calendar_memoTable.Create_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(m_Calendar_memoTable.Create_user_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(m_Calendar_memoTable.Update_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Calendar_memoTable.Update_user_idColumn) = Convert.DBNull
    End Sub

    ''' <summary>
    ''' Subject to the table's AllowDBNull setting for Data_state, like every Set...ColumnNull sub.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(m_Calendar_memoTable.Data_stateColumn) = Convert.DBNull
    End Sub
End Class

''' <summary>
''' The row ties a staff id to a medical record category id within a base id, plus the shared audit
''' and Data_state columns. The id, null-check and clear members follow the same pattern as the memo
''' rows.
''' </summary>
<DebuggerStepThrough()>
Public Class Category_settingsRow
    Inherits DataRow

    ''' <summary>
    ''' Caches the owning Category_settingsTable so each accessor can use its typed column
    ''' properties directly.
    ''' </summary>
    Private m_Category_settingsTable As Category_settingsTable

    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
        ' Base construction has already attached the row to its table. This cast throws if that
        ' table is not a Category_settingsTable.
        m_Category_settingsTable = CType(Table, Category_settingsTable)
    End Sub

    Public Property Category_settings_id As Integer
        Get
            Return CInt(Me(m_Category_settingsTable.Category_settings_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Category_settingsTable.Category_settings_idColumn) = value
        End Set
    End Property

    Public Property Staff_id As Integer
        Get
            ' Staff_id and Medical_record_category_id are independent Integer cells. Setting one
            ' does not look up or check the other.
            Return CInt(Me(m_Category_settingsTable.Staff_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Category_settingsTable.Staff_idColumn) = value
        End Set
    End Property

    Public Property Medical_record_category_id As Integer
        Get
            ' A DBNull category id makes CInt throw InvalidCastException. When a setting may lack
            ' a category, IsMedical_record_category_idColumnNull must be checked before reading.
            Return CInt(Me(m_Category_settingsTable.Medical_record_category_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Category_settingsTable.Medical_record_category_idColumn) = value
        End Set
    End Property

    Public Property Base_id As Integer
        Get
            Return CInt(Me(m_Category_settingsTable.Base_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Category_settingsTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date As Date
        Get
            Return CDate(Me(m_Category_settingsTable.Create_dateColumn))
        End Get
        Set(value As Date)
            Me(m_Category_settingsTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id As Integer
        Get
            Return CInt(Me(m_Category_settingsTable.Create_user_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Category_settingsTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date As Date
        Get
            Return CDate(Me(m_Category_settingsTable.Update_dateColumn))
        End Get
        Set(value As Date)
            Me(m_Category_settingsTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id As Integer
        Get
            Return CInt(Me(m_Category_settingsTable.Update_user_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Category_settingsTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state As Enums.DataState
        Get
            Return CType(Me(m_Category_settingsTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(value As Enums.DataState)
            Me(m_Category_settingsTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' True when the primary id cell is DBNull, for example on a new row whose id has not been
    ''' assigned yet.
    ''' </summary>
    Public Function IsCategory_settings_idColumnNull() As Boolean
        Return IsNull(m_Category_settingsTable.Category_settings_idColumn)
    End Function

    Public Function IsStaff_idColumnNull() As Boolean
        Return IsNull(m_Category_settingsTable.Staff_idColumn)
    End Function

    Public Function IsMedical_record_category_idColumnNull() As Boolean
        Return IsNull(m_Category_settingsTable.Medical_record_category_idColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return IsNull(m_Category_settingsTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return IsNull(m_Category_settingsTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return IsNull(m_Category_settingsTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return IsNull(m_Category_settingsTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return IsNull(m_Category_settingsTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return IsNull(m_Category_settingsTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Clearing the id cell is refused with an exception if the table defines this column as
    ''' non-nullable or as a key.
    ''' </summary>
    Public Sub SetCategory_settings_idColumnNull()
        Me(m_Category_settingsTable.Category_settings_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetStaff_idColumnNull()
        Me(m_Category_settingsTable.Staff_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetMedical_record_category_idColumnNull()
        Me(m_Category_settingsTable.Medical_record_category_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(m_Category_settingsTable.Base_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(m_Category_settingsTable.Create_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(m_Category_settingsTable.Create_user_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(m_Category_settingsTable.Update_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Category_settingsTable.Update_user_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(m_Category_settingsTable.Data_stateColumn) = Convert.DBNull
    End Sub
End Class

''' <summary>
''' Each row describes one grid column: its name, width, a type from Enums.CgColumnTypeEnum, a
''' format string, a required flag, its position and its layout id. It also carries the shared audit
''' and Data_state columns.
''' </summary>
<DebuggerStepThrough()>
Public Class Cg_columnRow
    Inherits DataRow

    ''' <summary>
    ''' Caches the typed Cg_columnTable so every property can reach its column objects without a
    ''' cast.
    ''' </summary>
    Private m_Cg_columnTable As Cg_columnTable

    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException if the DataRowBuilder belongs to a table other than a
        ' Cg_columnTable.
        m_Cg_columnTable = CType(Table, Cg_columnTable)
    End Sub

    Public Property Column_id As Integer
        Get
            Return CInt(Me(m_Cg_columnTable.Column_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Cg_columnTable.Column_idColumn) = value
        End Set
    End Property

    Public Property Column_name As String
        Get
            ' Column_name is read with CStr, which throws on DBNull rather than yielding an empty
            ' name.
            Return CStr(Me(m_Cg_columnTable.Column_nameColumn))
        End Get
        Set(value As String)
            Me(m_Cg_columnTable.Column_nameColumn) = value
        End Set
    End Property

    Public Property Column_width As Integer
        Get
            ' Column_width is read as an Integer. If the stored value does not fit in Int32, for
            ' example 3000000000 in a wider column, CInt throws OverflowException.
            Return CInt(Me(m_Cg_columnTable.Column_widthColumn))
        End Get
        Set(value As Integer)
            Me(m_Cg_columnTable.Column_widthColumn) = value
        End Set
    End Property

    Public Property Column_type As Enums.CgColumnTypeEnum
        Get
            ' CType turns the stored cell into Enums.CgColumnTypeEnum. DBNull cannot be converted
            ' and throws.
            Return CType(Me(m_Cg_columnTable.Column_typeColumn), Enums.CgColumnTypeEnum)
        End Get
        Set(value As Enums.CgColumnTypeEnum)
            Me(m_Cg_columnTable.Column_typeColumn) = value
        End Set
    End Property

    Public Property Column_format As String
        Get
            ' The format string is returned exactly as stored. This class does not check whether
            ' it suits Column_type.
            Return CStr(Me(m_Cg_columnTable.Column_formatColumn))
        End Get
        Set(value As String)
            Me(m_Cg_columnTable.Column_formatColumn) = value
        End Set
    End Property

    Public Property Must As Boolean
        Get
            ' CBool converts the stored flag. A DBNull cell throws, so a column whose required
            ' flag was never set must be tested with IsMustColumnNull.
            Return CBool(Me(m_Cg_columnTable.MustColumn))
        End Get
        Set(value As Boolean)
            Me(m_Cg_columnTable.MustColumn) = value
        End Set
    End Property

    Public Property Seq As Integer
        Get
            ' Seq and Layout_id are separate cells. This row does not keep positions unique or
            ' contiguous within a layout, so callers that reorder columns must renumber Seq
            ' themselves.
            Return CInt(Me(m_Cg_columnTable.SeqColumn))
        End Get
        Set(value As Integer)
            Me(m_Cg_columnTable.SeqColumn) = value
        End Set
    End Property

    Public Property Layout_id As Integer
        Get
            ' Layout_id groups column rows. Reading it throws when the cell is DBNull, which
            ' IsLayout_idColumnNull reports beforehand.
            Return CInt(Me(m_Cg_columnTable.Layout_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Cg_columnTable.Layout_idColumn) = value
        End Set
    End Property

    Public Property Base_id As Integer
        Get
            Return CInt(Me(m_Cg_columnTable.Base_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Cg_columnTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date As Date
        Get
            Return CDate(Me(m_Cg_columnTable.Create_dateColumn))
        End Get
        Set(value As Date)
            Me(m_Cg_columnTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id As Integer
        Get
            Return CInt(Me(m_Cg_columnTable.Create_user_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Cg_columnTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date As Date
        Get
            Return CDate(Me(m_Cg_columnTable.Update_dateColumn))
        End Get
        Set(value As Date)
            Me(m_Cg_columnTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id As Integer
        Get
            Return CInt(Me(m_Cg_columnTable.Update_user_idColumn))
        End Get
        Set(value As Integer)
            Me(m_Cg_columnTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state As Enums.DataState
        Get
            Return CType(Me(m_Cg_columnTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(value As Enums.DataState)
            Me(m_Cg_columnTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True when the column id cell holds DBNull. The other Is...ColumnNull functions of
    ''' this class answer the same question for their own cells.
    ''' </summary>
    Public Function IsColumn_idColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Column_idColumn)
    End Function

    Public Function IsColumn_nameColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Column_nameColumn)
    End Function

    Public Function IsColumn_widthColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Column_widthColumn)
    End Function

    Public Function IsColumn_typeColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Column_typeColumn)
    End Function

    Public Function IsColumn_formatColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Column_formatColumn)
    End Function

    ''' <summary>
    ''' Checking this before reading Must avoids the InvalidCastException that CBool raises on
    ''' DBNull.
    ''' </summary>
    Public Function IsMustColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.MustColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.SeqColumn)
    End Function

    Public Function IsLayout_idColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Layout_idColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return IsNull(m_Cg_columnTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Empties the id cell. This is rejected with an exception if the table does not allow nulls in
    ''' it.
    ''' </summary>
    Public Sub SetColumn_idColumnNull()
        Me(m_Cg_columnTable.Column_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetColumn_nameColumnNull()
        Me(m_Cg_columnTable.Column_nameColumn) = Convert.DBNull
    End Sub

    Public Sub SetColumn_widthColumnNull()
        Me(m_Cg_columnTable.Column_widthColumn) = Convert.DBNull
    End Sub

    ''' <summary>
    ''' Once the type cell is cleared, the Column_type getter throws until a value is stored again.
    ''' </summary>
    Public Sub SetColumn_typeColumnNull()
        Me(m_Cg_columnTable.Column_typeColumn) = Convert.DBNull
    End Sub

    Public Sub SetColumn_formatColumnNull()
        Me(m_Cg_columnTable.Column_formatColumn) = Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clearing the required flag leaves Must unreadable rather than False. Callers wanting a
    ''' default must test IsMustColumnNull.
    ''' </summary>
    Public Sub SetMustColumnNull()
        Me(m_Cg_columnTable.MustColumn) = Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(m_Cg_columnTable.SeqColumn) = Convert.DBNull
    End Sub

    Public Sub SetLayout_idColumnNull()
        Me(m_Cg_columnTable.Layout_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(m_Cg_columnTable.Base_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(m_Cg_columnTable.Create_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(m_Cg_columnTable.Create_user_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(m_Cg_columnTable.Update_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Cg_columnTable.Update_user_idColumn) = Convert.DBNull
    End Sub

    ''' <summary>
    ''' Like every Set...ColumnNull sub, this writes Convert.DBNull through the row indexer. A row
    ''' already in a table is therefore marked Modified.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(m_Cg_columnTable.Data_stateColumn) = Convert.DBNull
    End Sub
End Class
End Namespace
