' Maps one row of the tooth state table onto typed properties: an ID, a category enum, a code and
' name, a sequence number and an expiry date. It also carries the shared base ID, audit stamps and
' data state. The constructor stores the owning table cast to its typed form, and all getters,
' setters and null helpers go through that table's column objects. Every getter casts straight
' from the stored object, so callers catch a database null with the IsXColumnNull test before
' reading and write one with the SetXColumnNull routine.
Namespace Schema

    ''' <summary>
    ''' The debugger steps over these accessors, so stepping into a property returns straight to the
    ''' caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Tooth_stateRow
        Inherits DataRow

        ''' <summary>
        ''' Cached typed owning table, assigned once in the constructor and read by every member
        ''' below.
        ''' </summary>
        Private m_Tooth_stateTable As Tooth_stateTable

        ''' <summary>
        ''' Friend, so only code in this assembly can construct the row, and it needs the
        ''' DataRowBuilder the framework passes when a table creates a row.
        ''' </summary>
        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)

            ' Throws InvalidCastException if the row belongs to any table other than a
            ' Tooth_stateTable.
            m_Tooth_stateTable = CType(Table, Tooth_stateTable)
        End Sub

        ''' <summary>
        ''' 歯の状態ID
        ''' </summary>
        Public Property Tooth_state_id As Integer
            Get
                ' A missing ID throws on the cast, so check a row that has been added but has no
                ' ID yet with IsTooth_state_idColumnNull first.
                Return CType(Me(m_Tooth_stateTable.Tooth_state_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_Tooth_stateTable.Tooth_state_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 歯の状態区分
        ''' </summary>
        Public Property Tooth_state_kbn As Common.Enums.ToothStateKbn
            Get
                ' Converted to the ToothStateKbn enum with no check that the number is a defined
                ' member, so an unknown category comes back as its raw value.
                Return CType(Me(m_Tooth_stateTable.Tooth_state_kbnColumn), Common.Enums.ToothStateKbn)
            End Get

            Set(Value As Common.Enums.ToothStateKbn)
                Me(m_Tooth_stateTable.Tooth_state_kbnColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 歯の状態コード
        ''' </summary>
        Public Property Tooth_state_code As String
            Get
                ' The code is text, so it is compared as a string and keeps any leading zeros.
                Return CType(Me(m_Tooth_stateTable.Tooth_state_codeColumn), String)
            End Get

            Set(Value As String)
                Me(m_Tooth_stateTable.Tooth_state_codeColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 歯の状態名称
        ''' </summary>
        Public Property Tooth_state_name As String
            Get
                Return CType(Me(m_Tooth_stateTable.Tooth_state_nameColumn), String)
            End Get

            Set(Value As String)
                Me(m_Tooth_stateTable.Tooth_state_nameColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 順序
        ''' </summary>
        Public Property Seq As Integer
            Get
                ' Seq is a plain integer; this row enforces no uniqueness or range on it, and any
                ' ordering by it is done by callers.
                Return CType(Me(m_Tooth_stateTable.SeqColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_Tooth_stateTable.SeqColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 有効期間
        ''' </summary>
        Public Property Expire_date As Date
            Get
                ' Returned exactly as stored; this row does not compare it with the current date,
                ' so callers decide whether the state has lapsed.
                Return CType(Me(m_Tooth_stateTable.Expire_dateColumn), Date)
            End Get

            Set(Value As Date)
                ' Writing through the indexer raises column change events and marks an attached,
                ' unchanged row as Modified.
                Me(m_Tooth_stateTable.Expire_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 基準ID
        ''' </summary>
        Public Property Base_id As Integer
            Get
                Return CType(Me(m_Tooth_stateTable.Base_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_Tooth_stateTable.Base_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Property Create_date As Date
            Get
                ' The audit columns are ordinary read/write properties; nothing in this row fills
                ' them in on create or update.
                Return CType(Me(m_Tooth_stateTable.Create_dateColumn), Date)
            End Get

            Set(Value As Date)
                Me(m_Tooth_stateTable.Create_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 作成職員ID
        ''' </summary>
        Public Property Create_user_id As Integer
            Get
                Return CType(Me(m_Tooth_stateTable.Create_user_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_Tooth_stateTable.Create_user_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Property Update_date As Date
            Get
                Return CType(Me(m_Tooth_stateTable.Update_dateColumn), Date)
            End Get

            Set(Value As Date)
                Me(m_Tooth_stateTable.Update_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 更新職員ID
        ''' </summary>
        Public Property Update_user_id As Integer
            Get
                Return CType(Me(m_Tooth_stateTable.Update_user_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_Tooth_stateTable.Update_user_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' データ状態
        ''' </summary>
        Public Property Data_state As Common.Enums.DataState
            Get
                Return CType(Me(m_Tooth_stateTable.Data_stateColumn), Common.Enums.DataState)
            End Get

            Set(Value As Common.Enums.DataState)
                Me(m_Tooth_stateTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each test returns True for a database null and reads the current row version, so on a
        ''' deleted row it throws like the getters. Call it before the matching getter whenever a
        ''' column may be unset.
        ''' </summary>
        Public Function IsTooth_state_idColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Tooth_state_idColumn)
        End Function
        Public Function IsTooth_state_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Tooth_state_kbnColumn)
        End Function
        Public Function IsTooth_state_codeColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Tooth_state_codeColumn)
        End Function
        Public Function IsTooth_state_nameColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Tooth_state_nameColumn)
        End Function
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.SeqColumn)
        End Function
        ''' <summary>
        ''' An unset expiry reads as True here, while the Expire_date getter throws instead of
        ''' returning a default date.
        ''' </summary>
        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Expire_dateColumn)
        End Function
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Base_idColumn)
        End Function
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Create_dateColumn)
        End Function
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Create_user_idColumn)
        End Function
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Update_dateColumn)
        End Function
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Update_user_idColumn)
        End Function
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_Tooth_stateTable.Data_stateColumn)
        End Function


        ''' <summary>
        ''' Writes DBNull; a column that forbids nulls throws NoNullAllowedException, and the write
        ''' raises the table's column change events.
        ''' </summary>
        Public Sub SetTooth_state_idColumnNull()
            Me(m_Tooth_stateTable.Tooth_state_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetTooth_state_kbnColumnNull()
            Me(m_Tooth_stateTable.Tooth_state_kbnColumn) = Convert.DBNull
        End Sub
        Public Sub SetTooth_state_codeColumnNull()
            Me(m_Tooth_stateTable.Tooth_state_codeColumn) = Convert.DBNull
        End Sub
        Public Sub SetTooth_state_nameColumnNull()
            Me(m_Tooth_stateTable.Tooth_state_nameColumn) = Convert.DBNull
        End Sub
        Public Sub SetSeqColumnNull()
            Me(m_Tooth_stateTable.SeqColumn) = Convert.DBNull
        End Sub
        ''' <summary>
        ''' Clearing the expiry this way is the only way to mark it unset, because the Date setter
        ''' cannot take a null.
        ''' </summary>
        Public Sub SetExpire_dateColumnNull()
            Me(m_Tooth_stateTable.Expire_dateColumn) = Convert.DBNull
        End Sub
        Public Sub SetBase_idColumnNull()
            Me(m_Tooth_stateTable.Base_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetCreate_dateColumnNull()
            Me(m_Tooth_stateTable.Create_dateColumn) = Convert.DBNull
        End Sub
        Public Sub SetCreate_user_idColumnNull()
            Me(m_Tooth_stateTable.Create_user_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetUpdate_dateColumnNull()
            Me(m_Tooth_stateTable.Update_dateColumn) = Convert.DBNull
        End Sub
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Tooth_stateTable.Update_user_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetData_stateColumnNull()
            Me(m_Tooth_stateTable.Data_stateColumn) = Convert.DBNull
        End Sub
    End Class
End Namespace
