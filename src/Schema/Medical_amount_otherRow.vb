' A typed DataRow for a Medical_amount_otherTable, where each property reads or writes one column
' through the DataRow indexer and casts the cell to a fixed .NET type. The column objects come
' from the owning table, which the constructor caches, so every accessor depends on that reference
' being set. For each column, an Is...ColumnNull function tests for DBNull and a Set...ColumnNull
' sub stores DBNull. Because the getters cast without checking, callers must test the matching Is
' function before reading a column that may hold null.
Option Strict Off
Option Explicit On

Namespace Schema
    ''' <summary>
    ''' The debugger steps over these one-line accessors instead of stopping inside them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
Public Class Medical_amount_otherRow
	Inherits System.Data.DataRow

    ''' <summary>
    ''' Typed reference to the owning table, assigned once in the constructor and used by every
    ''' property and null helper to look up its DataColumn.
    ''' </summary>
    Private m_Medical_amount_otherTable As Medical_amount_otherTable

	''' <summary>
	''' Friend restricts construction to this assembly; the DataRowBuilder can only come from the
	''' framework when a table creates a row.
	''' </summary>
	Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
		MyBase.New(rb)

		' Must follow MyBase.New, because the base constructor is what attaches the row to its
		' table; the CType throws InvalidCastException if that table is not a
		' Medical_amount_otherTable.
		Me.m_Medical_amount_otherTable = CType(Me.Table,Medical_amount_otherTable)
	End Sub

	Public Property Medical_amount_other_id() As Integer
		Get
			' A DBNull cell cannot be converted to Integer, so this getter throws rather than
			' returning 0; call IsMedical_amount_other_idColumnNull first.
			Return CType(Me(Me.m_Medical_amount_otherTable.Medical_amount_other_idColumn),Integer)
		End Get
		Set
			' Writing through the indexer lets the DataTable check the value against the column's
			' type and constraints, and it marks an Unchanged row as Modified.
			Me(Me.m_Medical_amount_otherTable.Medical_amount_other_idColumn) = value
		End Set
	End Property

	Public Property Patient_id() As Integer
		Get
			Return CType(Me(Me.m_Medical_amount_otherTable.Patient_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Patient_idColumn) = value
		End Set
	End Property

	Public Property Patient_public_money_id() As Integer
		Get
			Return CType(Me(Me.m_Medical_amount_otherTable.Patient_public_money_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Patient_public_money_idColumn) = value
		End Set
	End Property

	Public Property Examination_month() As String
		Get
			' A null month is not turned into Nothing or an empty string here; the conversion from
			' DBNull fails, so test IsExamination_monthColumnNull before reading.
			Return CType(Me(Me.m_Medical_amount_otherTable.Examination_monthColumn),String)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Examination_monthColumn) = value
		End Set
	End Property

	Public Property Examination_date() As Date
		Get
			' Like the other value-type getters, a null date throws instead of yielding a default
			' Date.
			Return CType(Me(Me.m_Medical_amount_otherTable.Examination_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Examination_dateColumn) = value
		End Set
	End Property

	Public Property Clinic_name() As String
		Get
			Return CType(Me(Me.m_Medical_amount_otherTable.Clinic_nameColumn),String)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Clinic_nameColumn) = value
		End Set
	End Property

	Public Property Amount() As Decimal
		Get
			' For example, a row whose amount cell is DBNull throws here, while one holding 1500
			' returns 1500D.
			Return CType(Me(Me.m_Medical_amount_otherTable.AmountColumn),Decimal)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.AmountColumn) = value
		End Set
	End Property

	Public Property Base_id() As Integer
		Get
			Return CType(Me(Me.m_Medical_amount_otherTable.Base_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Base_idColumn) = value
		End Set
	End Property

	Public Property Create_date() As Date
		Get
			Return CType(Me(Me.m_Medical_amount_otherTable.Create_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Create_dateColumn) = value
		End Set
	End Property

	Public Property Create_user_id() As Integer
		Get
			Return CType(Me(Me.m_Medical_amount_otherTable.Create_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Create_user_idColumn) = value
		End Set
	End Property

	Public Property Update_date() As Date
		Get
			Return CType(Me(Me.m_Medical_amount_otherTable.Update_dateColumn),Date)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Update_dateColumn) = value
		End Set
	End Property

	Public Property Update_user_id() As Integer
		Get
			Return CType(Me(Me.m_Medical_amount_otherTable.Update_user_idColumn),Integer)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Update_user_idColumn) = value
		End Set
	End Property

	Public Property Data_state() As Integer
		Get
			' Any integer stored in the column is returned as is; no range is enforced by this
			' class.
			Return CType(Me(Me.m_Medical_amount_otherTable.Data_stateColumn),Integer)
		End Get
		Set
			Me(Me.m_Medical_amount_otherTable.Data_stateColumn) = value
		End Set
	End Property

	Public Function IsMedical_amount_other_idColumnNull() As Boolean
		' IsNull compares the row's current value for this column with DBNull, so it reflects
		' unsaved edits too.
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Medical_amount_other_idColumn)
	End Function

	Public Function IsPatient_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Patient_idColumn)
	End Function

	Public Function IsPatient_public_money_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Patient_public_money_idColumn)
	End Function

	Public Function IsExamination_monthColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Examination_monthColumn)
	End Function

	Public Function IsExamination_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Examination_dateColumn)
	End Function

	Public Function IsClinic_nameColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Clinic_nameColumn)
	End Function

	Public Function IsAmountColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.AmountColumn)
	End Function

	Public Function IsBase_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Base_idColumn)
	End Function

	Public Function IsCreate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Create_dateColumn)
	End Function

	Public Function IsCreate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Create_user_idColumn)
	End Function

	Public Function IsUpdate_dateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Update_dateColumn)
	End Function

	Public Function IsUpdate_user_idColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Update_user_idColumn)
	End Function

	Public Function IsData_stateColumnNull() As Boolean
		Return Me.IsNull(Me.m_Medical_amount_otherTable.Data_stateColumn)
	End Function

	Public Sub SetMedical_amount_other_idColumnNull()
		' Storing DBNull succeeds only when the column allows nulls; otherwise the DataTable
		' raises NoNullAllowedException.
		Me(Me.m_Medical_amount_otherTable.Medical_amount_other_idColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetPatient_idColumnNull()
		Me(Me.m_Medical_amount_otherTable.Patient_idColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetPatient_public_money_idColumnNull()
		Me(Me.m_Medical_amount_otherTable.Patient_public_money_idColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetExamination_monthColumnNull()
		Me(Me.m_Medical_amount_otherTable.Examination_monthColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetExamination_dateColumnNull()
		Me(Me.m_Medical_amount_otherTable.Examination_dateColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetClinic_nameColumnNull()
		Me(Me.m_Medical_amount_otherTable.Clinic_nameColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetAmountColumnNull()
		Me(Me.m_Medical_amount_otherTable.AmountColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetBase_idColumnNull()
		Me(Me.m_Medical_amount_otherTable.Base_idColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetCreate_dateColumnNull()
		Me(Me.m_Medical_amount_otherTable.Create_dateColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetCreate_user_idColumnNull()
		Me(Me.m_Medical_amount_otherTable.Create_user_idColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetUpdate_dateColumnNull()
		Me(Me.m_Medical_amount_otherTable.Update_dateColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetUpdate_user_idColumnNull()
		Me(Me.m_Medical_amount_otherTable.Update_user_idColumn) = System.Convert.DBNull
	End Sub

	Public Sub SetData_stateColumnNull()
		' As with the other Set...ColumnNull subs, the row is afterwards reported as null by the
		' matching Is function, and reading the property throws until a value is written again.
		Me(Me.m_Medical_amount_otherTable.Data_stateColumn) = System.Convert.DBNull
	End Sub
End Class
End Namespace
