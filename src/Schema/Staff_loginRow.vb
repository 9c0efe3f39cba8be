Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports FENDAZA.Common


Namespace Schema
''' <summary>
''' Staff_loginRow
''' </summary>
	<DebuggerStepThrough()> _
	Public Class Staff_loginRow
		Inherits DataRow

#Region "Private Member"

		''' <summary>
		''' The owning table is kept here so each accessor reaches its DataColumn directly. It is
		''' set once in the constructor.
		''' </summary>
		Private m_Staff_loginTable As Staff_loginTable

#End Region

#Region "Normal Member"

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' This cast throws InvalidCastException unless a Staff_loginTable builds the row. A
			' row stays bound to that table, so the cached reference cannot go stale.
			Me.m_Staff_loginTable = CType( Me.Table,Staff_loginTable)
		End Sub

#End Region

#Region "Public Property Definitions"

		''' <summary>
		''' Staff_login_id
		''' </summary>
		Public Property Staff_login_id() As Integer
			Get
				' Every getter here casts the raw cell to its type, so a DBNull cell throws
				' InvalidCastException. Check the matching Is...ColumnNull function first.
				Return CType(Me(Me.m_Staff_loginTable.Staff_login_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_loginTable.Staff_login_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Staff_id
		''' </summary>
		Public Property Staff_id() As Integer
			Get
				' A null Staff_id throws instead of reading as 0.
				Return CType(Me(Me.m_Staff_loginTable.Staff_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_loginTable.Staff_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Server_info_id
		''' </summary>
		Public Property Server_info_id() As Integer
			Get
				' Server_info_id is read the same way as Staff_id. A null throws, so test
				' IsServer_info_idColumnNull first.
				Return CType(Me(Me.m_Staff_loginTable.Server_info_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_loginTable.Server_info_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Use_flag
		''' </summary>
		Public Property Use_flag() As Boolean
			Get
				' A null Use_flag throws instead of reading as False, which keeps a missing value
				' and False distinct.
				Return CType(Me(Me.m_Staff_loginTable.Use_flagColumn),Boolean)
			End Get
			Set 
				Me(Me.m_Staff_loginTable.Use_flagColumn) = value
			End Set
		End Property
		''' <summary>
		''' Base_id
		''' </summary>
		Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_Staff_loginTable.Base_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_loginTable.Base_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Create_date
		''' </summary>
		Public Property Create_date() As DateTime
			Get
				Return CType(Me(Me.m_Staff_loginTable.Create_dateColumn),DateTime)
			End Get
			Set 
				Me(Me.m_Staff_loginTable.Create_dateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Create_user_id
		''' </summary>
		Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_Staff_loginTable.Create_user_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_loginTable.Create_user_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Update_date
		''' </summary>
		Public Property Update_date() As DateTime
			Get
				Return CType(Me(Me.m_Staff_loginTable.Update_dateColumn),DateTime)
			End Get
			Set 
				Me(Me.m_Staff_loginTable.Update_dateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Update_user_id
		''' </summary>
		Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_Staff_loginTable.Update_user_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_loginTable.Update_user_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Data_state
		''' </summary>
		Public Property Data_state() As Enums.DataState
			Get
				' The enum cast does not check that the stored number names a defined member. An
				' undefined number comes back as an unnamed DataState value.
				Return CType(Me(Me.m_Staff_loginTable.Data_stateColumn),Enums.DataState)
			End Get
			Set 
				Me(Me.m_Staff_loginTable.Data_stateColumn) = value
			End Set
		End Property
#End Region

#Region "Test for NULL values Function"

		''' <summary>
		''' Staff_login_id NULL Check Function
		''' </summary>
		Public Function IsStaff_login_idColumnNull() As Boolean
			' This is true only for DBNull. A stored 0, False or empty string is not null.
			Return Me.IsNull(Me.m_Staff_loginTable.Staff_login_idColumn)
		End Function
		''' <summary>
		''' Staff_id NULL Check Function
		''' </summary>
		Public Function IsStaff_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_loginTable.Staff_idColumn)
		End Function
		''' <summary>
		''' Server_info_id NULL Check Function
		''' </summary>
		Public Function IsServer_info_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_loginTable.Server_info_idColumn)
		End Function
		''' <summary>
		''' Use_flag NULL Check Function
		''' </summary>
		Public Function IsUse_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_loginTable.Use_flagColumn)
		End Function
		''' <summary>
		''' Base_id NULL Check Function
		''' </summary>
		Public Function IsBase_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_loginTable.Base_idColumn)
		End Function
		''' <summary>
		''' Create_date NULL Check Function
		''' </summary>
		Public Function IsCreate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_loginTable.Create_dateColumn)
		End Function
		''' <summary>
		''' Create_user_id NULL Check Function
		''' </summary>
		Public Function IsCreate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_loginTable.Create_user_idColumn)
		End Function
		''' <summary>
		''' Update_date NULL Check Function
		''' </summary>
		Public Function IsUpdate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_loginTable.Update_dateColumn)
		End Function
		''' <summary>
		''' Update_user_id NULL Check Function
		''' </summary>
		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_loginTable.Update_user_idColumn)
		End Function
		''' <summary>
		''' Data_state NULL Check Function
		''' </summary>
		Public Function IsData_stateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_loginTable.Data_stateColumn)
		End Function

#End Region

#Region "SetNull Method"

		''' <summary>
		''' Set DBNULL for Staff_login_id
		''' </summary>
		Public Sub SetStaff_login_idColumnNull()
			' Each Set...ColumnNull method writes DBNull through the row indexer. It raises the
			' normal change events and throws where the column disallows nulls.
			Me(Me.m_Staff_loginTable.Staff_login_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Staff_id
		''' </summary>
		Public Sub SetStaff_idColumnNull()
			Me(Me.m_Staff_loginTable.Staff_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Server_info_id
		''' </summary>
		Public Sub SetServer_info_idColumnNull()
			Me(Me.m_Staff_loginTable.Server_info_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Use_flag
		''' </summary>
		Public Sub SetUse_flagColumnNull()
			' Clearing Use_flag is not the same as setting it False. Afterwards the getter throws
			' until a value is assigned.
			Me(Me.m_Staff_loginTable.Use_flagColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Base_id
		''' </summary>
		Public Sub SetBase_idColumnNull()
			Me(Me.m_Staff_loginTable.Base_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Create_date
		''' </summary>
		Public Sub SetCreate_dateColumnNull()
			Me(Me.m_Staff_loginTable.Create_dateColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Create_user_id
		''' </summary>
		Public Sub SetCreate_user_idColumnNull()
			Me(Me.m_Staff_loginTable.Create_user_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Update_date
		''' </summary>
		Public Sub SetUpdate_dateColumnNull()
			Me(Me.m_Staff_loginTable.Update_dateColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Update_user_id
		''' </summary>
		Public Sub SetUpdate_user_idColumnNull()
			Me(Me.m_Staff_loginTable.Update_user_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Data_state
		''' </summary>
		Public Sub SetData_stateColumnNull()
			Me(Me.m_Staff_loginTable.Data_stateColumn) = Convert.DBNull
		End Sub

#End Region

	End Class
End Namespace
