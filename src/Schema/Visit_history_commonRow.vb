' Gives typed access to one row of the visit history table: patient, visit date and time, account,
' base, audit columns and data state. The constructor caches the owning table cast to
' Visit_history_commonTable, and each accessor indexes the row by that table's DataColumn objects.
' Getters convert with CType and throw on a DBNull cell. Every column has an Is...ColumnNull test
' to call before reading and a Set...ColumnNull method that stores DBNull.
Option Strict On
Option Explicit On

Namespace Schema

    ''' <summary>
    ''' The debugger steps over these one-line accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Visit_history_commonRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Assigned once in the constructor; every property and null helper below depends on it to
        ''' reach its column.
        ''' </summary>
        Private m_Visit_history_commonTable As Visit_history_commonTable

        ''' <summary>
        ''' Only the owning table can supply the DataRowBuilder, so rows are created through that
        ''' table.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Must follow the base constructor, which attaches the row to its table. A table of
            ' any other type makes this cast throw InvalidCastException at row creation.
            Me.m_Visit_history_commonTable = CType(Me.Table, Visit_history_commonTable)
        End Sub

        '来院履歴ID/[Visit_history_id]
        Public Property Visit_history_id() As Integer
            Get
                ' A DBNull id makes CType throw InvalidCastException instead of yielding 0, so
                ' check IsVisit_history_idColumnNull first when the id may be unset.
                Return CType(Me(Me.m_Visit_history_commonTable.Visit_history_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Assigning through the indexer marks an Unchanged attached row as Modified,
                ' unless the write happens inside a BeginEdit block that is later cancelled.
                Me(Me.m_Visit_history_commonTable.Visit_history_idColumn) = value
            End Set
        End Property

        '患者ID/[Patient_id]
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Visit_history_commonTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Visit_history_commonTable.Patient_idColumn) = value
            End Set
        End Property

        '来院日付/[Visit_date]
        Public Property Visit_date() As Date
            Get
                ' The stored value must convert to Date. An empty visit date throws rather than
                ' returning Date.MinValue.
                Return CType(Me(Me.m_Visit_history_commonTable.Visit_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Visit_history_commonTable.Visit_dateColumn) = value
            End Set
        End Property

        '来院時間/[Visit_time]
        Public Property Visit_time() As String
            Get
                ' The time is kept as a String separate from Visit_date, and nothing here combines
                ' the two. DBNull throws here as it does for the other types.
                Return CType(Me(Me.m_Visit_history_commonTable.Visit_timeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Visit_history_commonTable.Visit_timeColumn) = value
            End Set
        End Property

        '会計ID/[Account_id]
        Public Property Account_id() As Integer
            Get
                Return CType(Me(Me.m_Visit_history_commonTable.Account_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Visit_history_commonTable.Account_idColumn) = value
            End Set
        End Property

        '拠点ID/[Base_id]
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Visit_history_commonTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Visit_history_commonTable.Base_idColumn) = value
            End Set
        End Property

        '作成日/[Create_date]
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Visit_history_commonTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Visit_history_commonTable.Create_dateColumn) = value
            End Set
        End Property

        '作成ユーザID/[Create_user_id]
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Visit_history_commonTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Visit_history_commonTable.Create_user_idColumn) = value
            End Set
        End Property

        '更新日/[Update_date]
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Visit_history_commonTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Visit_history_commonTable.Update_dateColumn) = value
            End Set
        End Property

        '更新ユーザID/[Update_user_id]
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Visit_history_commonTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Visit_history_commonTable.Update_user_idColumn) = value
            End Set
        End Property

        'データ状態/[Data_state]
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' DBNull throws, and any stored number converts to DataState even without a named
                ' member. This value is independent of the DataRow's RowState.
                Return CType(Me(Me.m_Visit_history_commonTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Visit_history_commonTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' IsNull checks the cell for DBNull. Use it before the matching getter, since the getters
        ''' do not return a default for an empty cell.
        ''' </summary>
        Public Function IsVisit_history_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Visit_history_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Patient_idColumn)
        End Function

        Public Function IsVisit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Visit_dateColumn)
        End Function

        Public Function IsVisit_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Visit_timeColumn)
        End Function

        Public Function IsAccount_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Account_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Visit_history_commonTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull.Value; a column that disallows nulls rejects this write with an exception.
        ''' </summary>
        Public Sub SetVisit_history_idColumnNull()
            Me(Me.m_Visit_history_commonTable.Visit_history_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Visit_history_commonTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetVisit_dateColumnNull()
            Me(Me.m_Visit_history_commonTable.Visit_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetVisit_timeColumnNull()
            Me(Me.m_Visit_history_commonTable.Visit_timeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAccount_idColumnNull()
            Me(Me.m_Visit_history_commonTable.Account_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Visit_history_commonTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Visit_history_commonTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Visit_history_commonTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Visit_history_commonTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Visit_history_commonTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call IsData_stateColumnNull returns True, and reading Data_state throws until
        ''' a value is assigned.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Visit_history_commonTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
