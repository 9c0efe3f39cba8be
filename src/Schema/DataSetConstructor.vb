' Gives named, typed access to the rows of two patient-disease view tables, on top of ADO.NET's
' DataRow. Each row casts its owning table to the matching typed table once, in the constructor.
' Every property, null test and null setter then reaches the row's value through that table's
' DataColumn objects and the DataRow indexer. The getters convert the raw stored object with CInt,
' CDate, CBool, CStr or CType, so a DBNull value makes them throw. Callers therefore test the
' matching Is...ColumnNull function before reading any column that may be empty, and use
' Set...ColumnNull to write DBNull.
Namespace Schema
#Region "患者_傷病履歴情報(VIEW)"

''' <summary>
''' DebuggerStepThrough makes the debugger step over these one-line column accessors instead of into
''' them, so stepping through caller code does not stop inside every property read.
''' </summary>
<DebuggerStepThrough()>
Public Class Patient_disease_userflg_viewRow
    Inherits DataRow

    ''' <summary>
    ''' Holds the same object as Me.Table, already cast to the typed table, so each accessor can use
    ''' a named DataColumn without casting again. Only the constructor assigns it, and every member
    ''' below depends on it being set.
    ''' </summary>
    Private m_Patient_disease_userflg_viewTable As Patient_disease_userflg_viewTable

    ''' <summary>
    ''' DataRowBuilder is only handed out by the framework when a DataTable builds a new row, so
    ''' instances come from the owning table's row-creation path rather than from plain New.
    ''' MyBase.New must run first because Me.Table is bound only after the base row exists. The
    ''' CType then throws InvalidCastException if the row belongs to any table other than
    ''' Patient_disease_userflg_viewTable.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        Me.m_Patient_disease_userflg_viewTable = CType(Me.Table, Patient_disease_userflg_viewTable)
    End Sub

#Region "プロパティ"

    ''' <summary>
    ''' The getter unboxes with CInt: a stored 42 reads back as 42, but DBNull raises
    ''' InvalidCastException instead of returning 0. The setter writes through the indexer. For a
    ''' row already added and unchanged, that write moves RowState to Modified and raises the
    ''' table's column-change events.
    ''' </summary>
    Public Property Patient_disease_id() As Integer
        Get
            Return CInt(Me(Me.m_Patient_disease_userflg_viewTable.Patient_disease_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_disease_userflg_viewTable.Patient_disease_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same CInt rule as Patient_disease_id. No check here ties this value to any
    ''' patient record; whatever integer is assigned is stored.
    ''' </summary>
    Public Property Patient_id() As Integer
        Get
            Return CInt(Me(Me.m_Patient_disease_userflg_viewTable.Patient_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_disease_userflg_viewTable.Patient_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' CDate returns the stored DateTime with its time part intact. An unknown date cannot be read
    ''' as a default value because DBNull throws, so test IsStart_dateColumnNull first.
    ''' </summary>
    Public Property Start_date() As Date
        Get
            Return CDate(Me(Me.m_Patient_disease_userflg_viewTable.Start_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_disease_userflg_viewTable.Start_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this row compares End_date with Start_date, so an end earlier than the start is
    ''' stored and returned as given. A DBNull end date throws on read like every other column.
    ''' </summary>
    Public Property End_date() As Date
        Get
            Return CDate(Me(Me.m_Patient_disease_userflg_viewTable.End_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_disease_userflg_viewTable.End_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' CBool of DBNull throws rather than yielding False. An unset flag and a False flag can
    ''' therefore only be told apart through IsSyu_flagColumnNull.
    ''' </summary>
    Public Property Syu_flag() As Boolean
        Get
            Return CBool(Me(Me.m_Patient_disease_userflg_viewTable.Syu_flagColumn))
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_Patient_disease_userflg_viewTable.Syu_flagColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' CStr also throws InvalidCastException on DBNull rather than returning an empty string, so
    ''' the string columns need the same null test as the numeric ones.
    ''' </summary>
    Public Property Disease_code() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_userflg_viewTable.Disease_codeColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_userflg_viewTable.Disease_codeColumn) = Value
        End Set
    End Property

    Public Property Patient_disease_name() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_userflg_viewTable.Patient_disease_nameColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_userflg_viewTable.Patient_disease_nameColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The text is passed through unchanged, with no check against any list of allowed codes; the
    ''' column's content is returned exactly as stored.
    ''' </summary>
    Public Property Tokuteitaisyo_kbn() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_userflg_viewTable.Tokuteitaisyo_kbnColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_userflg_viewTable.Tokuteitaisyo_kbnColumn) = Value
        End Set
    End Property

    Public Property Tenki_kbn() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_userflg_viewTable.Tenki_kbnColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_userflg_viewTable.Tenki_kbnColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same CBool rule as Syu_flag: an unset value throws on read instead of counting
    ''' as False.
    ''' </summary>
    Public Property Utagai_flag() As Boolean
        Get
            Return CBool(Me(Me.m_Patient_disease_userflg_viewTable.Utagai_flagColumn))
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_Patient_disease_userflg_viewTable.Utagai_flagColumn) = Value
        End Set
    End Property

    Public Property Kyuusei_flag() As Boolean
        Get
            Return CBool(Me(Me.m_Patient_disease_userflg_viewTable.Kyuusei_flagColumn))
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_Patient_disease_userflg_viewTable.Kyuusei_flagColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Read with CInt, so an unset value throws rather than reading as 0.
    ''' </summary>
    Public Property Base_id() As Integer
        Get
            Return CInt(Me(Me.m_Patient_disease_userflg_viewTable.Base_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_disease_userflg_viewTable.Base_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The four audit columns are plain values: nothing in this row stamps the dates or user ids.
    ''' They change only when a caller assigns them, so code that edits a row must set Update_date
    ''' and Update_user_id itself if it wants them current.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CDate(Me(Me.m_Patient_disease_userflg_viewTable.Create_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_disease_userflg_viewTable.Create_dateColumn) = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CInt(Me(Me.m_Patient_disease_userflg_viewTable.Create_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_disease_userflg_viewTable.Create_user_idColumn) = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CDate(Me(Me.m_Patient_disease_userflg_viewTable.Update_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_disease_userflg_viewTable.Update_dateColumn) = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CInt(Me(Me.m_Patient_disease_userflg_viewTable.Update_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_disease_userflg_viewTable.Update_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Data_state is an ordinary stored column, separate from the DataRow's own RowState, so
    ''' changing one never changes the other. The getter converts the boxed value to
    ''' Common.Enums.DataState with CType, and DBNull throws on read.
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Patient_disease_userflg_viewTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            Me(Me.m_Patient_disease_userflg_viewTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' User_flg exists only in this row type, not in Patient_disease_viewRow. Code shared between
    ''' the two row types cannot rely on it.
    ''' </summary>
    Public Property User_flg() As Boolean
        Get
            Return CBool(Me(Me.m_Patient_disease_userflg_viewTable.User_flgColumn))
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_Patient_disease_userflg_viewTable.User_flgColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Modifier_code is also specific to this row type and is read with CStr, so an unset value
    ''' throws.
    ''' </summary>
    Public Property Modifier_code() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_userflg_viewTable.Modifier_codeColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_userflg_viewTable.Modifier_codeColumn) = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Each Is...ColumnNull function passes its cached DataColumn to DataRow.IsNull, which checks
    ''' the row's current value for DBNull. True means the matching typed property would throw on
    ''' read. For example, after SetEnd_dateColumnNull, IsEnd_dateColumnNull returns True until
    ''' End_date is assigned again.
    ''' </summary>
    Public Function IsPatient_disease_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Patient_disease_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Patient_idColumn)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Start_dateColumn)
    End Function

    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.End_dateColumn)
    End Function

    Public Function IsSyu_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Syu_flagColumn)
    End Function

    Public Function IsDisease_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Disease_codeColumn)
    End Function

    Public Function IsPatient_disease_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Patient_disease_nameColumn)
    End Function

    Public Function IsTokuteitaisyo_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Tokuteitaisyo_kbnColumn)
    End Function

    Public Function IsTenki_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Tenki_kbnColumn)
    End Function

    Public Function IsUtagai_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Utagai_flagColumn)
    End Function

    Public Function IsKyuusei_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Kyuusei_flagColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Update_user_idColumn)
    End Function

    ''' <summary>
    ''' Tests only whether the Data_state column holds DBNull. It reports nothing about the row's
    ''' RowState.
    ''' </summary>
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Use this before reading User_flg wherever the column may be empty, since the getter cannot
    ''' return a default.
    ''' </summary>
    Public Function IsUser_flgColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.User_flgColumn)
    End Function

    Public Function IsModifier_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_userflg_viewTable.Modifier_codeColumn)
    End Function

    ''' <summary>
    ''' Each Set...ColumnNull sub writes Convert.DBNull, the same object as DBNull.Value, through
    ''' the indexer. If the column's AllowDBNull is False, the table rejects the write with
    ''' NoNullAllowedException. For example, after SetPatient_disease_idColumnNull,
    ''' IsPatient_disease_idColumnNull returns True and reading Patient_disease_id throws until a
    ''' new integer is set.
    ''' </summary>
    Public Sub SetPatient_disease_idColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Patient_disease_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Start_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.End_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSyu_flagColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Syu_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDisease_codeColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Disease_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_disease_nameColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Patient_disease_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTokuteitaisyo_kbnColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Tokuteitaisyo_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTenki_kbnColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Tenki_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUtagai_flagColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Utagai_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKyuusei_flagColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Kyuusei_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clearing an audit date here does not touch the matching user id column. Each audit column is
    ''' cleared separately.
    ''' </summary>
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clears only the custom state column. The row's RowState changes just as it does for any
    ''' other column write, for instance from Unchanged to Modified.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUser_flgColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.User_flgColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' One of the two null setters, with SetUser_flgColumnNull, that exist only in this row type.
    ''' </summary>
    Public Sub SetModifier_codeColumnNull()
        Me(Me.m_Patient_disease_userflg_viewTable.Modifier_codeColumn) = System.Convert.DBNull
    End Sub

End Class
#End Region

#Region "患者_傷病履歴情報(VIEW)"

''' <summary>
''' Follows the same typed-row pattern over Patient_disease_viewTable. This class adds Medical_no,
''' First_name and Last_name, and has no User_flg or Modifier_code.
''' </summary>
<DebuggerStepThrough()>
Public Class Patient_disease_viewRow
    Inherits DataRow

    ''' <summary>
    ''' Cached typed table for this row type, assigned only by the constructor below and used by
    ''' every accessor.
    ''' </summary>
    Private m_Patient_disease_viewTable As Patient_disease_viewTable

    ''' <summary>
    ''' The cast targets Patient_disease_viewTable. A row of the other view table fails this cast,
    ''' so the two row types are not interchangeable even though most column names match.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        Me.m_Patient_disease_viewTable = CType(Me.Table, Patient_disease_viewTable)
    End Sub

#Region "プロパティ"

    ''' <summary>
    ''' Properties shared with Patient_disease_userflg_viewRow read this class's own table columns.
    ''' A value set through one row type is never visible through the other, and copying between
    ''' them must be done column by column.
    ''' </summary>
    Public Property Patient_disease_id() As Integer
        Get
            Return CInt(Me(Me.m_Patient_disease_viewTable.Patient_disease_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_disease_viewTable.Patient_disease_idColumn) = Value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CInt(Me(Me.m_Patient_disease_viewTable.Patient_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_disease_viewTable.Patient_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The value is kept as a String, so it is returned exactly as stored, with no parsing or
    ''' padding. CStr throws on DBNull.
    ''' </summary>
    Public Property Medical_no() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_viewTable.Medical_noColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_viewTable.Medical_noColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' First and last names are separate columns, and neither property combines them. Display code
    ''' must join them itself and test IsFirst_nameColumnNull and IsLast_nameColumnNull separately,
    ''' since either may be DBNull while the other is set.
    ''' </summary>
    Public Property First_name() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_viewTable.First_nameColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_viewTable.First_nameColumn) = Value
        End Set
    End Property

    Public Property Last_name() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_viewTable.Last_nameColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_viewTable.Last_nameColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Start and end dates follow the same CDate rule as in the other row type. An unset date
    ''' throws instead of reading as a default value.
    ''' </summary>
    Public Property Start_date() As Date
        Get
            Return CDate(Me(Me.m_Patient_disease_viewTable.Start_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_disease_viewTable.Start_dateColumn) = Value
        End Set
    End Property

    Public Property End_date() As Date
        Get
            Return CDate(Me(Me.m_Patient_disease_viewTable.End_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_disease_viewTable.End_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The flags read with CBool and throw on DBNull, so an unset flag never reads as False.
    ''' </summary>
    Public Property Syu_flag() As Boolean
        Get
            Return CBool(Me(Me.m_Patient_disease_viewTable.Syu_flagColumn))
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_Patient_disease_viewTable.Syu_flagColumn) = Value
        End Set
    End Property

    Public Property Disease_code() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_viewTable.Disease_codeColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_viewTable.Disease_codeColumn) = Value
        End Set
    End Property

    Public Property Patient_disease_name() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_viewTable.Patient_disease_nameColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_viewTable.Patient_disease_nameColumn) = Value
        End Set
    End Property

    Public Property Tokuteitaisyo_kbn() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_viewTable.Tokuteitaisyo_kbnColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_viewTable.Tokuteitaisyo_kbnColumn) = Value
        End Set
    End Property

    Public Property Tenki_kbn() As String
        Get
            Return CStr(Me(Me.m_Patient_disease_viewTable.Tenki_kbnColumn))
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_disease_viewTable.Tenki_kbnColumn) = Value
        End Set
    End Property

    Public Property Utagai_flag() As Boolean
        Get
            Return CBool(Me(Me.m_Patient_disease_viewTable.Utagai_flagColumn))
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_Patient_disease_viewTable.Utagai_flagColumn) = Value
        End Set
    End Property

    Public Property Kyuusei_flag() As Boolean
        Get
            Return CBool(Me(Me.m_Patient_disease_viewTable.Kyuusei_flagColumn))
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_Patient_disease_viewTable.Kyuusei_flagColumn) = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CInt(Me(Me.m_Patient_disease_viewTable.Base_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_disease_viewTable.Base_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' As in the other row type, nothing here updates the audit columns. Callers assign the dates
    ''' and user ids explicitly.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CDate(Me(Me.m_Patient_disease_viewTable.Create_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_disease_viewTable.Create_dateColumn) = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CInt(Me(Me.m_Patient_disease_viewTable.Create_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_disease_viewTable.Create_user_idColumn) = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CDate(Me(Me.m_Patient_disease_viewTable.Update_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_disease_viewTable.Update_dateColumn) = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CInt(Me(Me.m_Patient_disease_viewTable.Update_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_disease_viewTable.Update_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a column and converted to Common.Enums.DataState with CType. It is independent of
    ''' RowState, and DBNull throws on read.
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Patient_disease_viewTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            Me(Me.m_Patient_disease_viewTable.Data_stateColumn) = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' These functions mirror the properties above, one per column, and each returns True exactly
    ''' when the matching getter would throw because the value is DBNull.
    ''' </summary>
    Public Function IsPatient_disease_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Patient_disease_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Patient_idColumn)
    End Function

    ''' <summary>
    ''' Needed before reading Medical_no from rows where that column may be empty.
    ''' </summary>
    Public Function IsMedical_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Medical_noColumn)
    End Function

    Public Function IsFirst_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.First_nameColumn)
    End Function

    Public Function IsLast_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Last_nameColumn)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Start_dateColumn)
    End Function

    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.End_dateColumn)
    End Function

    Public Function IsSyu_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Syu_flagColumn)
    End Function

    Public Function IsDisease_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Disease_codeColumn)
    End Function

    Public Function IsPatient_disease_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Patient_disease_nameColumn)
    End Function

    Public Function IsTokuteitaisyo_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Tokuteitaisyo_kbnColumn)
    End Function

    Public Function IsTenki_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Tenki_kbnColumn)
    End Function

    Public Function IsUtagai_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Utagai_flagColumn)
    End Function

    Public Function IsKyuusei_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Kyuusei_flagColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_disease_viewTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' These subs write DBNull to one column each. A column with AllowDBNull set to False raises
    ''' NoNullAllowedException, and on an attached row the write marks the row Modified like any
    ''' other assignment.
    ''' </summary>
    Public Sub SetPatient_disease_idColumnNull()
        Me(Me.m_Patient_disease_viewTable.Patient_disease_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_disease_viewTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' After this call, IsMedical_noColumnNull returns True and Medical_no throws until a string is
    ''' assigned.
    ''' </summary>
    Public Sub SetMedical_noColumnNull()
        Me(Me.m_Patient_disease_viewTable.Medical_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFirst_nameColumnNull()
        Me(Me.m_Patient_disease_viewTable.First_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetLast_nameColumnNull()
        Me(Me.m_Patient_disease_viewTable.Last_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(Me.m_Patient_disease_viewTable.Start_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Patient_disease_viewTable.End_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSyu_flagColumnNull()
        Me(Me.m_Patient_disease_viewTable.Syu_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDisease_codeColumnNull()
        Me(Me.m_Patient_disease_viewTable.Disease_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_disease_nameColumnNull()
        Me(Me.m_Patient_disease_viewTable.Patient_disease_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTokuteitaisyo_kbnColumnNull()
        Me(Me.m_Patient_disease_viewTable.Tokuteitaisyo_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTenki_kbnColumnNull()
        Me(Me.m_Patient_disease_viewTable.Tenki_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUtagai_flagColumnNull()
        Me(Me.m_Patient_disease_viewTable.Utagai_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKyuusei_flagColumnNull()
        Me(Me.m_Patient_disease_viewTable.Kyuusei_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_disease_viewTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_disease_viewTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_disease_viewTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_disease_viewTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_disease_viewTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clears the custom state column only. The row's own RowState follows the usual rule for any
    ''' column write.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_disease_viewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class

#End Region

End Namespace
