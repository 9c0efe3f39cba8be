Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports FENDAZA.Common


Namespace Schema
''' <summary>
''' Staff_jobRow
''' </summary>
	<DebuggerStepThrough()> _
	Public Class Staff_jobRow
		Inherits DataRow

#Region "Private Member"

		''' <summary>
		''' The owning table is kept here so the many accessors below reach their DataColumns
		''' directly. It is set once in the constructor.
		''' </summary>
		Private m_Staff_jobTable As Staff_jobTable

#End Region

#Region "Normal Member"

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' This cast throws InvalidCastException unless a Staff_jobTable builds the row. A row
			' never moves to another table, so the cached reference stays valid.
			Me.m_Staff_jobTable = CType( Me.Table,Staff_jobTable)
		End Sub

#End Region

#Region "Public Property Definitions"

		''' <summary>
		''' Staff_job_id
		''' </summary>
		Public Property Staff_job_id() As Integer
			Get
				' Every getter here casts the raw cell to its type, so a DBNull cell throws
				' InvalidCastException rather than giving a default. Check the matching
				' Is...ColumnNull function before reading.
				Return CType(Me(Me.m_Staff_jobTable.Staff_job_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Staff_job_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Staff_job_name
		''' </summary>
		Public Property Staff_job_name() As String
			Get
				' A null job name throws instead of returning Nothing or an empty string.
				Return CType(Me(Me.m_Staff_jobTable.Staff_job_nameColumn),String)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Staff_job_nameColumn) = value
			End Set
		End Property
		''' <summary>
		''' Short_name
		''' </summary>
		Public Property Short_name() As String
			Get
				' Short_name is a separate column from Staff_job_name. Either can be null while
				' the other is set, so each needs its own null check.
				Return CType(Me(Me.m_Staff_jobTable.Short_nameColumn),String)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Short_nameColumn) = value
			End Set
		End Property
		''' <summary>
		''' Display_flag1
		''' </summary>
		Public Property Display_flag1() As Boolean
			Get
				' The ten display flags are independent columns, each with its own null check and
				' clear method. A null flag throws instead of reading as False.
				Return CType(Me(Me.m_Staff_jobTable.Display_flag1Column),Boolean)
			End Get
			Set 
				' Assigning a flag raises the row's ColumnChanging and ColumnChanged events for
				' that column alone. Setting all ten flags raises ten separate pairs.
				Me(Me.m_Staff_jobTable.Display_flag1Column) = value
			End Set
		End Property
		''' <summary>
		''' Display_flag2
		''' </summary>
		Public Property Display_flag2() As Boolean
			Get
				Return CType(Me(Me.m_Staff_jobTable.Display_flag2Column),Boolean)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Display_flag2Column) = value
			End Set
		End Property
		''' <summary>
		''' Display_flag3
		''' </summary>
		Public Property Display_flag3() As Boolean
			Get
				Return CType(Me(Me.m_Staff_jobTable.Display_flag3Column),Boolean)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Display_flag3Column) = value
			End Set
		End Property
		''' <summary>
		''' Display_flag4
		''' </summary>
		Public Property Display_flag4() As Boolean
			Get
				Return CType(Me(Me.m_Staff_jobTable.Display_flag4Column),Boolean)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Display_flag4Column) = value
			End Set
		End Property
		''' <summary>
		''' Display_flag5
		''' </summary>
		Public Property Display_flag5() As Boolean
			Get
				Return CType(Me(Me.m_Staff_jobTable.Display_flag5Column),Boolean)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Display_flag5Column) = value
			End Set
		End Property
		''' <summary>
		''' Display_flag6
		''' </summary>
		Public Property Display_flag6() As Boolean
			Get
				Return CType(Me(Me.m_Staff_jobTable.Display_flag6Column),Boolean)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Display_flag6Column) = value
			End Set
		End Property
		''' <summary>
		''' Display_flag7
		''' </summary>
		Public Property Display_flag7() As Boolean
			Get
				Return CType(Me(Me.m_Staff_jobTable.Display_flag7Column),Boolean)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Display_flag7Column) = value
			End Set
		End Property
		''' <summary>
		''' Display_flag8
		''' </summary>
		Public Property Display_flag8() As Boolean
			Get
				Return CType(Me(Me.m_Staff_jobTable.Display_flag8Column),Boolean)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Display_flag8Column) = value
			End Set
		End Property
		''' <summary>
		''' Display_flag9
		''' </summary>
		Public Property Display_flag9() As Boolean
			Get
				Return CType(Me(Me.m_Staff_jobTable.Display_flag9Column),Boolean)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Display_flag9Column) = value
			End Set
		End Property
		''' <summary>
		''' Display_flag10
		''' </summary>
		Public Property Display_flag10() As Boolean
			Get
				' Display_flag10 follows the same rules as flags 1 to 9. Code that loops over the
				' flags must include it.
				Return CType(Me(Me.m_Staff_jobTable.Display_flag10Column),Boolean)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Display_flag10Column) = value
			End Set
		End Property
		''' <summary>
		''' Seq
		''' </summary>
		Public Property Seq() As Integer
			Get
				' A null Seq throws instead of reading as 0, so code that orders jobs by Seq must
				' test IsSeqColumnNull first.
				Return CType(Me(Me.m_Staff_jobTable.SeqColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.SeqColumn) = value
			End Set
		End Property
		''' <summary>
		''' Expire_date
		''' </summary>
		Public Property Expire_date() As DateTime
			Get
				' No default date is substituted for a null. Test IsExpire_dateColumnNull before
				' reading.
				Return CType(Me(Me.m_Staff_jobTable.Expire_dateColumn),DateTime)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Expire_dateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Base_id
		''' </summary>
		Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_Staff_jobTable.Base_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Base_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Create_date
		''' </summary>
		Public Property Create_date() As DateTime
			Get
				Return CType(Me(Me.m_Staff_jobTable.Create_dateColumn),DateTime)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Create_dateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Create_user_id
		''' </summary>
		Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_Staff_jobTable.Create_user_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Create_user_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Update_date
		''' </summary>
		Public Property Update_date() As DateTime
			Get
				Return CType(Me(Me.m_Staff_jobTable.Update_dateColumn),DateTime)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Update_dateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Update_user_id
		''' </summary>
		Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_Staff_jobTable.Update_user_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_jobTable.Update_user_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Data_state
		''' </summary>
		Public Property Data_state() As Enums.DataState
			Get
				' The enum cast does not check that the stored number names a defined member. An
				' undefined number comes back as an unnamed DataState value.
				Return CType(Me(Me.m_Staff_jobTable.Data_stateColumn),Enums.DataState)
			End Get
			Set 
				' The enum is stored through the column's data type. A value the column cannot
				' hold makes the assignment throw.
				Me(Me.m_Staff_jobTable.Data_stateColumn) = value
			End Set
		End Property
#End Region

#Region "Test for NULL values Function"

		''' <summary>
		''' Staff_job_id NULL Check Function
		''' </summary>
		Public Function IsStaff_job_idColumnNull() As Boolean
			' This is true only for DBNull. A stored 0, False or empty string is not null.
			Return Me.IsNull(Me.m_Staff_jobTable.Staff_job_idColumn)
		End Function
		''' <summary>
		''' Staff_job_name NULL Check Function
		''' </summary>
		Public Function IsStaff_job_nameColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Staff_job_nameColumn)
		End Function
		''' <summary>
		''' Short_name NULL Check Function
		''' </summary>
		Public Function IsShort_nameColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Short_nameColumn)
		End Function
		''' <summary>
		''' Display_flag1 NULL Check Function
		''' </summary>
		Public Function IsDisplay_flag1ColumnNull() As Boolean
			' A flag can be null, True or False. Code that needs a plain Boolean must decide what
			' null means before reading.
			Return Me.IsNull(Me.m_Staff_jobTable.Display_flag1Column)
		End Function
		''' <summary>
		''' Display_flag2 NULL Check Function
		''' </summary>
		Public Function IsDisplay_flag2ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Display_flag2Column)
		End Function
		''' <summary>
		''' Display_flag3 NULL Check Function
		''' </summary>
		Public Function IsDisplay_flag3ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Display_flag3Column)
		End Function
		''' <summary>
		''' Display_flag4 NULL Check Function
		''' </summary>
		Public Function IsDisplay_flag4ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Display_flag4Column)
		End Function
		''' <summary>
		''' Display_flag5 NULL Check Function
		''' </summary>
		Public Function IsDisplay_flag5ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Display_flag5Column)
		End Function
		''' <summary>
		''' Display_flag6 NULL Check Function
		''' </summary>
		Public Function IsDisplay_flag6ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Display_flag6Column)
		End Function
		''' <summary>
		''' Display_flag7 NULL Check Function
		''' </summary>
		Public Function IsDisplay_flag7ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Display_flag7Column)
		End Function
		''' <summary>
		''' Display_flag8 NULL Check Function
		''' </summary>
		Public Function IsDisplay_flag8ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Display_flag8Column)
		End Function
		''' <summary>
		''' Display_flag9 NULL Check Function
		''' </summary>
		Public Function IsDisplay_flag9ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Display_flag9Column)
		End Function
		''' <summary>
		''' Display_flag10 NULL Check Function
		''' </summary>
		Public Function IsDisplay_flag10ColumnNull() As Boolean
			' The null test for the last flag must be included wherever flags 1 to 9 are checked.
			Return Me.IsNull(Me.m_Staff_jobTable.Display_flag10Column)
		End Function
		''' <summary>
		''' Seq NULL Check Function
		''' </summary>
		Public Function IsSeqColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.SeqColumn)
		End Function
		''' <summary>
		''' Expire_date NULL Check Function
		''' </summary>
		Public Function IsExpire_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Expire_dateColumn)
		End Function
		''' <summary>
		''' Base_id NULL Check Function
		''' </summary>
		Public Function IsBase_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Base_idColumn)
		End Function
		''' <summary>
		''' Create_date NULL Check Function
		''' </summary>
		Public Function IsCreate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Create_dateColumn)
		End Function
		''' <summary>
		''' Create_user_id NULL Check Function
		''' </summary>
		Public Function IsCreate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Create_user_idColumn)
		End Function
		''' <summary>
		''' Update_date NULL Check Function
		''' </summary>
		Public Function IsUpdate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Update_dateColumn)
		End Function
		''' <summary>
		''' Update_user_id NULL Check Function
		''' </summary>
		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Update_user_idColumn)
		End Function
		''' <summary>
		''' Data_state NULL Check Function
		''' </summary>
		Public Function IsData_stateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_jobTable.Data_stateColumn)
		End Function

#End Region

#Region "SetNull Method"

		''' <summary>
		''' Set DBNULL for Staff_job_id
		''' </summary>
		Public Sub SetStaff_job_idColumnNull()
			' Each Set...ColumnNull method writes DBNull through the row indexer. It raises the
			' normal change events and throws where the column disallows nulls.
			Me(Me.m_Staff_jobTable.Staff_job_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Staff_job_name
		''' </summary>
		Public Sub SetStaff_job_nameColumnNull()
			Me(Me.m_Staff_jobTable.Staff_job_nameColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Short_name
		''' </summary>
		Public Sub SetShort_nameColumnNull()
			Me(Me.m_Staff_jobTable.Short_nameColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Display_flag1
		''' </summary>
		Public Sub SetDisplay_flag1ColumnNull()
			' Clearing a flag is not the same as setting it False. Afterwards the getter throws
			' until a value is assigned.
			Me(Me.m_Staff_jobTable.Display_flag1Column) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Display_flag2
		''' </summary>
		Public Sub SetDisplay_flag2ColumnNull()
			Me(Me.m_Staff_jobTable.Display_flag2Column) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Display_flag3
		''' </summary>
		Public Sub SetDisplay_flag3ColumnNull()
			Me(Me.m_Staff_jobTable.Display_flag3Column) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Display_flag4
		''' </summary>
		Public Sub SetDisplay_flag4ColumnNull()
			Me(Me.m_Staff_jobTable.Display_flag4Column) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Display_flag5
		''' </summary>
		Public Sub SetDisplay_flag5ColumnNull()
			Me(Me.m_Staff_jobTable.Display_flag5Column) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Display_flag6
		''' </summary>
		Public Sub SetDisplay_flag6ColumnNull()
			Me(Me.m_Staff_jobTable.Display_flag6Column) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Display_flag7
		''' </summary>
		Public Sub SetDisplay_flag7ColumnNull()
			Me(Me.m_Staff_jobTable.Display_flag7Column) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Display_flag8
		''' </summary>
		Public Sub SetDisplay_flag8ColumnNull()
			Me(Me.m_Staff_jobTable.Display_flag8Column) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Display_flag9
		''' </summary>
		Public Sub SetDisplay_flag9ColumnNull()
			Me(Me.m_Staff_jobTable.Display_flag9Column) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Display_flag10
		''' </summary>
		Public Sub SetDisplay_flag10ColumnNull()
			' This clears only Display_flag10. The other flags keep their values.
			Me(Me.m_Staff_jobTable.Display_flag10Column) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Seq
		''' </summary>
		Public Sub SetSeqColumnNull()
			Me(Me.m_Staff_jobTable.SeqColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Expire_date
		''' </summary>
		Public Sub SetExpire_dateColumnNull()
			' After this call, reading Expire_date throws until a date is assigned again.
			Me(Me.m_Staff_jobTable.Expire_dateColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Base_id
		''' </summary>
		Public Sub SetBase_idColumnNull()
			Me(Me.m_Staff_jobTable.Base_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Create_date
		''' </summary>
		Public Sub SetCreate_dateColumnNull()
			Me(Me.m_Staff_jobTable.Create_dateColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Create_user_id
		''' </summary>
		Public Sub SetCreate_user_idColumnNull()
			Me(Me.m_Staff_jobTable.Create_user_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Update_date
		''' </summary>
		Public Sub SetUpdate_dateColumnNull()
			Me(Me.m_Staff_jobTable.Update_dateColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Update_user_id
		''' </summary>
		Public Sub SetUpdate_user_idColumnNull()
			Me(Me.m_Staff_jobTable.Update_user_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Data_state
		''' </summary>
		Public Sub SetData_stateColumnNull()
			' After this call, reading Data_state throws until a value is assigned again.
			Me(Me.m_Staff_jobTable.Data_stateColumn) = Convert.DBNull
		End Sub

#End Region

	End Class
End Namespace
