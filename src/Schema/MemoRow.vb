' Exposes each column of a memo table row as a typed property, plus a null test and a null setter
' for every column. The constructor caches the owning table, cast to MemoTable, and every accessor
' reads or writes through that table's column objects. Typed getters convert the stored object
' with CInt, CStr, CDate or CType, so a column holding DBNull must be checked with the matching
' Is...ColumnNull function before it is read. Set...ColumnNull is the only way to write DBNull,
' because each typed setter takes a value-typed or String argument.
Imports FENDAZA.Common.Enums

Namespace Schema

	''' <summary>
	''' Tells the debugger to step over these members, so stepping into a property call goes on to
	''' the caller instead of into the accessor body.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Public Class MemoRow
		Inherits System.Data.DataRow

		''' <summary>
		''' Set once in the constructor. A DataRow stays with the table that built it, so the cached
		''' reference stays valid for the row's lifetime.
		''' </summary>
		Private m_MemoTable As MemoTable

		''' <summary>
		''' Friend, so rows are built by the table's row factory and not by outside code.
		''' </summary>
		Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
			MyBase.New(rb)
			' CType throws InvalidCastException if the builder belongs to a table that is not a
			' MemoTable, so this row type only works inside that table.
			m_MemoTable = CType(Me.Table, MemoTable)
		End Sub

#Region "項目定義"
        ''' <summary>
        ''' The attribute pairs the table's TABLE_NAME constant with the database column name and a
        ''' display label, and it is repeated on each property below in the same form.
        ''' </summary>
        <ColumnNameAttribute(MemoTable.TABLE_NAME, "memo_id", "メモID")> _
        Public Property Memo_id() As Integer
            Get
                ' Indexing by the DataColumn object avoids a lookup by name. CInt of a DBNull
                ' value throws InvalidCastException, so check IsMemo_idColumnNull first on rows
                ' where the id may not be set yet.
                Return CInt(Me(m_MemoTable.Memo_idColumn))
            End Get
            Set(ByVal value As Integer)
                ' Assigning through the row indexer raises the table's ColumnChanging and
                ' ColumnChanged events. On an attached, unchanged row it also moves RowState to
                ' Modified.
                Me(m_MemoTable.Memo_idColumn) = value
            End Set
        End Property

        <ColumnNameAttribute(MemoTable.TABLE_NAME, "patient_id", "患者ID")> _
        Public Property Patient_id() As Integer
            Get
                Return CInt(Me(m_MemoTable.Patient_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(m_MemoTable.Patient_idColumn) = value
            End Set
        End Property

        <ColumnNameAttribute(MemoTable.TABLE_NAME, "memo", "メモ")> _
        Public Property Memo() As String
            Get
                ' CStr does not map DBNull to an empty string; it throws. A null memo must be
                ' detected with IsMemoColumnNull.
                Return CStr(Me(m_MemoTable.MemoColumn))
            End Get
            Set(ByVal value As String)
                Me(m_MemoTable.MemoColumn) = value
            End Set
        End Property

        <ColumnNameAttribute(MemoTable.TABLE_NAME, "memo_text", "メモタイトル")> _
        Public Property Memo_text() As String
            Get
                Return CStr(Me(m_MemoTable.Memo_textColumn))
            End Get
            Set(ByVal value As String)
                Me(m_MemoTable.Memo_textColumn) = value
            End Set
        End Property

        <ColumnNameAttribute(MemoTable.TABLE_NAME, "base_id", "文書ID")> _
        Public Property Base_id() As Integer
            Get
                Return CInt(Me(m_MemoTable.Base_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(m_MemoTable.Base_idColumn) = value
            End Set
        End Property

		<ColumnNameAttribute(MemoTable.TABLE_NAME, "create_date", "作成日")> _
		Public Property Create_date() As Date
			Get
				' CDate returns the stored value with any time part kept, so comparisons on this
				' property compare full timestamps, not calendar days.
				Return CDate(Me(m_MemoTable.Create_dateColumn))
			End Get
			Set(ByVal value As Date)
				Me(m_MemoTable.Create_dateColumn) = value
			End Set
		End Property

		<ColumnNameAttribute(MemoTable.TABLE_NAME, "create_user_id", "作成者ID")> _
		Public Property Create_user_id() As Integer
			Get
				Return CInt(Me(m_MemoTable.Create_user_idColumn))
			End Get
			Set(ByVal value As Integer)
				Me(m_MemoTable.Create_user_idColumn) = value
			End Set
		End Property

		<ColumnNameAttribute(MemoTable.TABLE_NAME, "update_date", "更新日")> _
		Public Property Update_date() As Date
			Get
				Return CDate(Me(m_MemoTable.Update_dateColumn))
			End Get
			Set(ByVal value As Date)
				Me(m_MemoTable.Update_dateColumn) = value
			End Set
		End Property

		<ColumnNameAttribute(MemoTable.TABLE_NAME, "update_user_id", "更新者ID")> _
		Public Property Update_user_id() As Integer
			Get
				Return CInt(Me(m_MemoTable.Update_user_idColumn))
			End Get
			Set(ByVal value As Integer)
				Me(m_MemoTable.Update_user_idColumn) = value
			End Set
		End Property

		<ColumnNameAttribute(MemoTable.TABLE_NAME, "data_state", "論理削除")> _
		Public Property Data_state() As DataState
			Get
				' The enum conversion does not validate. A stored 1 becomes the DataState member
				' whose underlying value is 1, and a number with no member still converts without
				' error.
				Return CType(Me(m_MemoTable.Data_stateColumn), DataState)
			End Get
			Set(ByVal value As DataState)
				Me(m_MemoTable.Data_stateColumn) = value
			End Set
		End Property

#End Region

#Region "NULLチェックメソッド"
        ''' <summary>
        ''' Each function asks the base DataRow whether the column's current value is DBNull,
        ''' without converting it, so it is safe to call before the typed getter.
        ''' </summary>
        Public Function IsMemo_idColumnNull() As Boolean
            Return MyBase.IsNull(Me.m_MemoTable.Memo_idColumn)
        End Function
        Public Function IsPatient_idColumnNull() As Boolean
            Return MyBase.IsNull(Me.m_MemoTable.Patient_idColumn)
        End Function
        Public Function IsMemoColumnNull() As Boolean
            Return MyBase.IsNull(Me.m_MemoTable.MemoColumn)
        End Function
        Public Function IsMemo_textColumnNull() As Boolean
            Return MyBase.IsNull(Me.m_MemoTable.Memo_textColumn)
        End Function
        Public Function IsBase_idColumnNull() As Boolean
            Return MyBase.IsNull(Me.m_MemoTable.Base_idColumn)
        End Function
        Public Function IsCreate_dateColumnNull() As Boolean
			Return MyBase.IsNull(Me.m_MemoTable.Create_dateColumn)
		End Function
		Public Function IsCreate_user_idColumnNull() As Boolean
			Return MyBase.IsNull(Me.m_MemoTable.Create_user_idColumn)
		End Function
		Public Function IsUpdate_dateColumnNull() As Boolean
			Return MyBase.IsNull(Me.m_MemoTable.Update_dateColumn)
		End Function
		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return MyBase.IsNull(Me.m_MemoTable.Update_user_idColumn)
		End Function
		Public Function IsData_stateColumnNull() As Boolean
			Return MyBase.IsNull(Me.m_MemoTable.Data_stateColumn)
		End Function
#End Region

#Region "NULL設定メソッド"
        ''' <summary>
        ''' Writes DBNull through the same indexer as the setters. A column that disallows nulls
        ''' rejects it with an exception from the data table.
        ''' </summary>
        Public Sub SetMemo_idColumnNull()
            Me(m_MemoTable.Memo_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetPatient_idColumnNull()
            Me(m_MemoTable.Patient_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetMemoColumnNull()
            Me(m_MemoTable.MemoColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetMemo_textColumnNull()
            Me(m_MemoTable.Memo_textColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetBase_idColumnNull()
            Me(m_MemoTable.Base_idColumn) = System.Convert.DBNull
        End Sub
		Public Sub SetCreate_dateColumnNull()
			Me(m_MemoTable.Create_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetCreate_user_idColumnNull()
			Me(m_MemoTable.Create_user_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUpdate_dateColumnNull()
			Me(m_MemoTable.Update_dateColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetUpdate_user_idColumnNull()
			Me(m_MemoTable.Update_user_idColumn) = System.Convert.DBNull
		End Sub
		Public Sub SetData_stateColumnNull()
			Me(m_MemoTable.Data_stateColumn) = System.Convert.DBNull
		End Sub
#End Region
	End Class
End Namespace
