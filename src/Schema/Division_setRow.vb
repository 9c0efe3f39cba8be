' Gives typed read and write access to one row of a Division_setTable. Each property converts one
' column's stored object to or from a .NET type, each Is...ColumnNull function asks whether that
' column holds DBNull, and each Set...ColumnNull method stores DBNull there. The constructor
' caches the owning table cast to its typed class, and every accessor reaches its column through
' that cached reference. The getters cast without a null check, so callers must test the matching
' Is...ColumnNull function before reading a column that may be empty.
Namespace Schema
    ''' <summary>
    ''' The attribute makes the debugger step over these accessors instead of into them; run-time
    ''' behaviour is unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Division_setRow
        Inherits DataRow

        ''' <summary>
        ''' Typed owner table, assigned once in the constructor; it supplies the DataColumn objects
        ''' that every property and null helper uses as an index.
        ''' </summary>
        Private m_Division_setTable As Division_setTable

        ''' <summary>
        ''' Friend, so rows can be built only inside this assembly from a DataRowBuilder; MyBase.New
        ''' must run first because it attaches the row to its table, which the next step reads.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)

            ' CType throws InvalidCastException if the builder's table is not a Division_setTable,
            ' so no row of this class can exist under another table type.
            m_Division_setTable = CType(Me.Table, Division_setTable)
        End Sub

        ''' <summary>
        ''' Every getter here casts the raw cell with CType; if the Level cell holds DBNull the cast
        ''' throws InvalidCastException instead of returning 0, so check IsLevelColumnNull first
        ''' when the cell may be empty.
        ''' </summary>
        Public Property Level() As Integer
            Get
                Return CType(Me(m_Division_setTable.LevelColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Setters go through the DataRow indexer, so the value is converted to the
                ' column's DataType, column change events fire, and an attached unchanged row
                ' becomes Modified.
                Me(m_Division_setTable.LevelColumn) = Value
            End Set
        End Property

        Public Property Division_set_id() As Integer
            Get
                Return CType(Me(m_Division_setTable.Division_set_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_setTable.Division_set_idColumn) = Value
            End Set
        End Property

        Public Property Parent_division_set_id() As Integer
            Get
                Return CType(Me(m_Division_setTable.Parent_division_set_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_setTable.Parent_division_set_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' String getters also throw on DBNull rather than returning Nothing or an empty string, so
        ''' IsDivision_set_nameColumnNull is how to detect a missing name.
        ''' </summary>
        Public Property Division_set_name() As String
            Get
                Return CType(Me(m_Division_setTable.Division_set_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Division_setTable.Division_set_nameColumn) = Value
            End Set
        End Property

        Public Property Division_set_code() As String
            Get
                Return CType(Me(m_Division_setTable.Division_set_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Division_setTable.Division_set_codeColumn) = Value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CType(Me(m_Division_setTable.SeqColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_setTable.SeqColumn) = Value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                Return CType(Me(m_Division_setTable.Expire_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Division_setTable.Expire_dateColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(m_Division_setTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_setTable.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(m_Division_setTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Division_setTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Division_setTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_setTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(m_Division_setTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Division_setTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Division_setTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_setTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The cell is cast to the DataState enum with no check that the stored number is a named
        ''' member of it; a DBNull cell throws like the other getters.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(m_Division_setTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                Me(m_Division_setTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull function returns True only when the cell holds DBNull; for example,
        ''' after SetLevelColumnNull, IsLevelColumnNull returns True and the Level getter throws
        ''' until a number is assigned again.
        ''' </summary>
        Public Function IsLevelColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.LevelColumn)
        End Function

        Public Function IsDivision_set_idColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Division_set_idColumn)
        End Function

        Public Function IsParent_division_set_idColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Parent_division_set_idColumn)
        End Function

        Public Function IsDivision_set_nameColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Division_set_nameColumn)
        End Function

        Public Function IsDivision_set_codeColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Division_set_codeColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.SeqColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Expire_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_Division_setTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull method writes DBNull through the same indexer as the setters; on a
        ''' column whose AllowDBNull is False, ADO.NET rejects it with NoNullAllowedException.
        ''' </summary>
        Public Sub SetLevelColumnNull()
            Me(m_Division_setTable.LevelColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDivision_set_idColumnNull()
            Me(m_Division_setTable.Division_set_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetParent_division_set_idColumnNull()
            Me(m_Division_setTable.Parent_division_set_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDivision_set_nameColumnNull()
            Me(m_Division_setTable.Division_set_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDivision_set_codeColumnNull()
            Me(m_Division_setTable.Division_set_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(m_Division_setTable.SeqColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExpire_dateColumnNull()
            Me(m_Division_setTable.Expire_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(m_Division_setTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(m_Division_setTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Division_setTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Division_setTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Division_setTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call the Data_state getter cannot be used until a value is set again, because
        ''' the enum cast cannot take DBNull.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(m_Division_setTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
