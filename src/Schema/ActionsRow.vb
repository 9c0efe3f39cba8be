' Gives typed access to one row of an actions table. Each property reads or writes one column
' through the DataRow indexer and casts the stored object to a fixed Visual Basic type. Each
' column also has a pair of methods: IsXxxColumnNull tests it for DBNull and SetXxxColumnNull
' clears it. Every member gets its DataColumn from the ActionsTable reference cached in the
' constructor. Reading a column that holds DBNull throws, so callers test the matching
' IsXxxColumnNull first, and SetXxxColumnNull is the only member here that stores a null.
Namespace Schema

''' <summary>
''' With this attribute the debugger steps over the bodies of these accessors instead of stepping
''' into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ActionsRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' This is the owning table, cast once and never reassigned. Every accessor below uses it to
    ''' get its DataColumn, so it must be set before any property is touched.
    ''' </summary>
    Private m_ActionsTable As ActionsTable

    ''' <summary>
    ''' The constructor is Friend, so only code in this assembly can build the row. The DataTable
    ''' machinery passes in the builder when it creates rows.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' This cast throws InvalidCastException if the row belongs to any table other than an
        ' ActionsTable. Without the cached value, every accessor would dereference Nothing.
        m_ActionsTable = CType(Me.Table, ActionsTable)
    End Sub
    
    Public Property Actions_id() As Integer
        Get
            ' CType unboxes the stored object. A DBNull value raises InvalidCastException rather
            ' than returning 0, so check IsActions_idColumnNull first.
            Return CType(Me(Me.m_ActionsTable.Actions_idColumn), Integer)
        End Get
        Set
            ' The write goes through the DataRow indexer, so column-change events, table
            ' constraints and the row's RowState change apply just as they do for any untyped
            ' write.
            Me(Me.m_ActionsTable.Actions_idColumn) = value
        End Set
    End Property

    Public Property Actions_name() As String
        Get
            ' A String cast of DBNull throws instead of yielding Nothing, so an empty name must be
            ' tested with IsActions_nameColumnNull.
            Return CType(Me(Me.m_ActionsTable.Actions_nameColumn), String)
        End Get
        Set
            Me(Me.m_ActionsTable.Actions_nameColumn) = value
        End Set
    End Property

    Public Property Priority_flag() As Boolean
        Get
            ' A Boolean has no third state, so an unset flag can only be detected through
            ' IsPriority_flagColumnNull; the getter throws rather than returning False.
            Return CType(Me(Me.m_ActionsTable.Priority_flagColumn), Boolean)
        End Get
        Set
            Me(Me.m_ActionsTable.Priority_flagColumn) = value
        End Set
    End Property

    Public Property Price() As Decimal
        Get
            ' Decimal keeps fractional amounts exact, so 0.10 plus 0.20 gives exactly 0.30 with no
            ' binary rounding.
            Return CType(Me(Me.m_ActionsTable.PriceColumn), Decimal)
        End Get
        Set
            Me(Me.m_ActionsTable.PriceColumn) = value
        End Set
    End Property

    Public Property Time() As [String]
        Get
            ' The value is held as text, not as a Date or TimeSpan. It is returned exactly as
            ' stored, with no parsing or format check.
            Return CType(Me(Me.m_ActionsTable.TimeColumn), [String])
        End Get
        Set
            Me(Me.m_ActionsTable.TimeColumn) = value
        End Set
    End Property

    Public Property Course_treatment_flag() As Boolean
        Get
            Return CType(Me(Me.m_ActionsTable.Course_treatment_flagColumn), Boolean)
        End Get
        Set
            Me(Me.m_ActionsTable.Course_treatment_flagColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_ActionsTable.SeqColumn), Integer)
        End Get
        Set
            Me(Me.m_ActionsTable.SeqColumn) = value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            ' Date has no null, and Nothing would become Date.MinValue. A missing expiry is
            ' therefore visible only through IsExpire_dateColumnNull, and this getter throws on
            ' it.
            Return CType(Me(Me.m_ActionsTable.Expire_dateColumn), Date)
        End Get
        Set
            Me(Me.m_ActionsTable.Expire_dateColumn) = value
        End Set
    End Property

    Public Property Contract_state() As FENDAZA.Common.Enums.ContractState
        Get
            ' CType to the enum converts the stored value without checking that it is a defined
            ' member, so an unexpected number comes back as an unnamed enum value rather than
            ' failing here.
            Return CType(Me(Me.m_ActionsTable.Contract_stateColumn), FENDAZA.Common.Enums.ContractState)
        End Get
        Set
            ' The enum value is handed to the indexer, and the column's own DataType decides how
            ' it is stored or whether it is rejected.
            Me(Me.m_ActionsTable.Contract_stateColumn) = value
        End Set
    End Property

    Public Property Reserve_remark() As String
        Get
            Return CType(Me(Me.m_ActionsTable.Reserve_remarkColumn), String)
        End Get
        Set
            Me(Me.m_ActionsTable.Reserve_remarkColumn) = value
        End Set
    End Property

    Public Property Reserve_remark_priority_flag() As Boolean
        Get
            Return CType(Me(Me.m_ActionsTable.Reserve_remark_priority_flagColumn), Boolean)
        End Get
        Set
            Me(Me.m_ActionsTable.Reserve_remark_priority_flagColumn) = value
        End Set
    End Property

    Public Property Video_chat_flag() As Boolean
        Get
            Return CType(Me(Me.m_ActionsTable.Video_chat_flagColumn), Boolean)
        End Get
        Set
            Me(Me.m_ActionsTable.Video_chat_flagColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_ActionsTable.Base_idColumn), Integer)
        End Get
        Set
            Me(Me.m_ActionsTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            ' As with the other Date columns, an unset value throws here instead of giving a
            ' default.
            Return CType(Me(Me.m_ActionsTable.Create_dateColumn), Date)
        End Get
        Set
            Me(Me.m_ActionsTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_ActionsTable.Create_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_ActionsTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_ActionsTable.Update_dateColumn), Date)
        End Get
        Set
            Me(Me.m_ActionsTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_ActionsTable.Update_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_ActionsTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' As with Contract_state, the conversion does not validate that the stored value names
            ' a member of DataState.
            Return CType(Me(Me.m_ActionsTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_ActionsTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsActions_idColumnNull() As Boolean
        ' DataRow.IsNull reports True for DBNull. Call this before reading Actions_id, whose
        ' getter throws on null.
        Return Me.IsNull(Me.m_ActionsTable.Actions_idColumn)
    End Function

    Public Function IsActions_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Actions_nameColumn)
    End Function

    Public Function IsPriority_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Priority_flagColumn)
    End Function

    Public Function IsPriceColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.PriceColumn)
    End Function

    Public Function IsTimeColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.TimeColumn)
    End Function

    Public Function IsCourse_treatment_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Course_treatment_flagColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.SeqColumn)
    End Function

    Public Function IsExpire_dateColumnNull() As Boolean
        ' This is the only way to tell an absent expiry apart from a real one, because Date cannot
        ' carry null.
        Return Me.IsNull(Me.m_ActionsTable.Expire_dateColumn)
    End Function

    Public Function IsContract_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Contract_stateColumn)
    End Function

    Public Function IsReserve_remarkColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Reserve_remarkColumn)
    End Function

    Public Function IsReserve_remark_priority_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Reserve_remark_priority_flagColumn)
    End Function

    Public Function IsVideo_chat_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Video_chat_flagColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ActionsTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        ' Every property above has one of these checks, and this one guards the Data_state getter.
        Return Me.IsNull(Me.m_ActionsTable.Data_stateColumn)
    End Function

    Public Sub SetActions_idColumnNull()
        ' Convert.DBNull is the same object as DBNull.Value. After this call
        ' IsActions_idColumnNull returns True, and Actions_id throws until a value is assigned
        ' again.
        Me(Me.m_ActionsTable.Actions_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetActions_nameColumnNull()
        Me(Me.m_ActionsTable.Actions_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPriority_flagColumnNull()
        Me(Me.m_ActionsTable.Priority_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPriceColumnNull()
        Me(Me.m_ActionsTable.PriceColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTimeColumnNull()
        Me(Me.m_ActionsTable.TimeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCourse_treatment_flagColumnNull()
        Me(Me.m_ActionsTable.Course_treatment_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_ActionsTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExpire_dateColumnNull()
        Me(Me.m_ActionsTable.Expire_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetContract_stateColumnNull()
        ' This clears the contract state; Contract_state will then throw until the column is set
        ' again.
        Me(Me.m_ActionsTable.Contract_stateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReserve_remarkColumnNull()
        Me(Me.m_ActionsTable.Reserve_remarkColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReserve_remark_priority_flagColumnNull()
        Me(Me.m_ActionsTable.Reserve_remark_priority_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetVideo_chat_flagColumnNull()
        Me(Me.m_ActionsTable.Video_chat_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_ActionsTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_ActionsTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_ActionsTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_ActionsTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_ActionsTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' This clears Data_state; the write goes through the indexer, so events and RowState
        ' updates apply as for any other set.
        Me(Me.m_ActionsTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
