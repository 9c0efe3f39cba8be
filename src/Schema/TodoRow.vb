' Wraps one row of the to-do table so callers read and write its columns through typed properties
' instead of untyped indexers. The constructor caches the owning table, and every property, null
' test and null setter reaches its column through that cached table. Getters cast the stored value
' with no null check, so a database null makes them throw. Callers test with the IsXColumnNull
' function before reading, and clear a value with the SetXColumnNull routine.
Namespace Schema

    ''' <summary>
    ''' Makes the debugger step over these thin accessors, so stepping into a property call returns
    ''' to the caller instead of stopping inside the cast or the indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TodoRow
        Inherits DataRow

        ''' <summary>
        ''' Typed view of the table that owns this row, set once in the constructor and used by
        ''' every member below to reach its column objects.
        ''' </summary>
        Private m_TodoTable As TodoTable

        ''' <summary>
        ''' Friend, so code outside this assembly cannot create the row directly; a DataRow is only
        ''' built from the builder the framework supplies when a table makes a new row.
        ''' </summary>
        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)

            m_TodoTable = CType(Table, TodoTable)
        End Sub

        ''' <summary>
        ''' To-DoのID
        ''' </summary>
        Public Property Todo_id As Integer
            Get
                ' A database null here makes the Integer cast throw, so check IsTodo_idColumnNull
                ' before reading a row that may not have an ID yet.
                Return CType(Me(m_TodoTable.Todo_idColumn), Integer)
            End Get

            Set(Value As Integer)
                ' Writing through the DataRow indexer raises the table's column change events, and
                ' on an attached, unchanged row it moves RowState to Modified.
                Me(m_TodoTable.Todo_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 患者ID
        ''' </summary>
        Public Property Patient_id As Integer
            Get
                Return CType(Me(m_TodoTable.Patient_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_TodoTable.Patient_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' To-Do登録日
        ''' </summary>
        Public Property Todo_date As Date
            Get
                ' Returns the stored Date exactly as kept; any time part in the column is not
                ' trimmed here.
                Return CType(Me(m_TodoTable.Todo_dateColumn), Date)
            End Get

            Set(Value As Date)
                Me(m_TodoTable.Todo_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 担当ID
        ''' </summary>
        Public Property Staff_id As Integer
            Get
                Return CType(Me(m_TodoTable.Staff_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_TodoTable.Staff_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 内容(RTF)
        ''' </summary>
        Public Property Content As String
            Get
                ' Content and Content_text are separate columns, so setting one does not update
                ' the other; callers must keep the two in step.
                Return CType(Me(m_TodoTable.ContentColumn), String)
            End Get

            Set(Value As String)
                Me(m_TodoTable.ContentColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 内容(PlainText)
        ''' </summary>
        Public Property Content_text As String
            Get
                Return CType(Me(m_TodoTable.Content_textColumn), String)
            End Get

            Set(Value As String)
                Me(m_TodoTable.Content_textColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 優先区分
        ''' </summary>
        Public Property Priority_kbn As Common.Enums.Priority
            Get
                ' The stored number is converted to the Priority enum without a range check, so a
                ' value that names no member still comes back as that number.
                Return CType(Me(m_TodoTable.Priority_kbnColumn), Common.Enums.Priority)
            End Get

            Set(Value As Common.Enums.Priority)
                Me(m_TodoTable.Priority_kbnColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 完了済フラグ
        ''' </summary>
        Public Property Completion_flag As Boolean
            Get
                ' A null completion flag throws here instead of reading as False, so test
                ' IsCompletion_flagColumnNull when the flag may be unset.
                Return CType(Me(m_TodoTable.Completion_flagColumn), Boolean)
            End Get

            Set(Value As Boolean)
                Me(m_TodoTable.Completion_flagColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 基準ID
        ''' </summary>
        Public Property Base_id As Integer
            Get
                Return CType(Me(m_TodoTable.Base_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_TodoTable.Base_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 登録日時
        ''' </summary>
        Public Property Create_date As Date
            Get
                ' The create and update stamps are plain read/write columns; nothing in this row
                ' fills them, so whoever saves the row must set them.
                Return CType(Me(m_TodoTable.Create_dateColumn), Date)
            End Get

            Set(Value As Date)
                Me(m_TodoTable.Create_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 登録者ID
        ''' </summary>
        Public Property Create_user_id As Integer
            Get
                Return CType(Me(m_TodoTable.Create_user_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_TodoTable.Create_user_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 最終更新日時
        ''' </summary>
        Public Property Update_date As Date
            Get
                Return CType(Me(m_TodoTable.Update_dateColumn), Date)
            End Get

            Set(Value As Date)
                Me(m_TodoTable.Update_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' 最終更新職員ID
        ''' </summary>
        Public Property Update_user_id As Integer
            Get
                Return CType(Me(m_TodoTable.Update_user_idColumn), Integer)
            End Get

            Set(Value As Integer)
                Me(m_TodoTable.Update_user_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' データ状態
        ''' </summary>
        Public Property Data_state As Common.Enums.DataState
            Get
                ' Cast to the DataState enum the same way as Priority_kbn, with the same null and
                ' range behaviour.
                Return CType(Me(m_TodoTable.Data_stateColumn), Common.Enums.DataState)
            End Get

            Set(Value As Common.Enums.DataState)
                Me(m_TodoTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each IsXColumnNull test returns True for a database null and is the guard to call before
        ''' the matching getter. It reads the row's current version, so on a deleted row it throws
        ''' just as the getters do.
        ''' </summary>
        Public Function IsTodo_idColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Todo_idColumn)
        End Function
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Patient_idColumn)
        End Function
        Public Function IsTodo_dateColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Todo_dateColumn)
        End Function
        Public Function IsStaff_idColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Staff_idColumn)
        End Function
        Public Function IsContentColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.ContentColumn)
        End Function
        Public Function IsContent_textColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Content_textColumn)
        End Function
        Public Function IsPriority_kbnColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Priority_kbnColumn)
        End Function
        Public Function IsCompletion_flagColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Completion_flagColumn)
        End Function
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Base_idColumn)
        End Function
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Create_dateColumn)
        End Function
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Create_user_idColumn)
        End Function
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Update_dateColumn)
        End Function
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Update_user_idColumn)
        End Function
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_TodoTable.Data_stateColumn)
        End Function


        ''' <summary>
        ''' Each SetXColumnNull writes DBNull, the only way to clear the value-type columns because
        ''' their typed setters cannot take a null. A column that forbids nulls makes this throw
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetTodo_idColumnNull()
            Me(m_TodoTable.Todo_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetPatient_idColumnNull()
            Me(m_TodoTable.Patient_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetTodo_dateColumnNull()
            Me(m_TodoTable.Todo_dateColumn) = Convert.DBNull
        End Sub
        Public Sub SetStaff_idColumnNull()
            Me(m_TodoTable.Staff_idColumn) = Convert.DBNull
        End Sub
        ''' <summary>
        ''' Clearing Content leaves Content_text as it was, so clear both when the note is emptied.
        ''' </summary>
        Public Sub SetContentColumnNull()
            Me(m_TodoTable.ContentColumn) = Convert.DBNull
        End Sub
        Public Sub SetContent_textColumnNull()
            Me(m_TodoTable.Content_textColumn) = Convert.DBNull
        End Sub
        Public Sub SetPriority_kbnColumnNull()
            Me(m_TodoTable.Priority_kbnColumn) = Convert.DBNull
        End Sub
        Public Sub SetCompletion_flagColumnNull()
            Me(m_TodoTable.Completion_flagColumn) = Convert.DBNull
        End Sub
        Public Sub SetBase_idColumnNull()
            Me(m_TodoTable.Base_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetCreate_dateColumnNull()
            Me(m_TodoTable.Create_dateColumn) = Convert.DBNull
        End Sub
        Public Sub SetCreate_user_idColumnNull()
            Me(m_TodoTable.Create_user_idColumn) = Convert.DBNull
        End Sub
        Public Sub SetUpdate_dateColumnNull()
            Me(m_TodoTable.Update_dateColumn) = Convert.DBNull
        End Sub
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_TodoTable.Update_user_idColumn) = Convert.DBNull
        End Sub
        ''' <summary>
        ''' Once Data_state is null, reading the Data_state property throws until a value is written
        ''' again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(m_TodoTable.Data_stateColumn) = Convert.DBNull
        End Sub
    End Class
End Namespace
