Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports FENDAZA.Common


Namespace Schema
''' <summary>
''' Special_noteRow
''' </summary>
	<DebuggerStepThrough()> _
	Public Class Special_noteRow
		Inherits DataRow

#Region "Private Member"

		''' <summary>
		''' The owning table is kept here so each accessor reaches its DataColumn without a name
		''' lookup. It is assigned once in the constructor and never reassigned.
		''' </summary>
		Private m_Special_noteTable As Special_noteTable

#End Region

#Region "Normal Member"

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' This cast throws InvalidCastException unless a Special_noteTable builds the row. A
			' row belongs to the table that created it for its whole life, so the cached reference
			' stays valid.
			Me.m_Special_noteTable = CType( Me.Table,Special_noteTable)
		End Sub

#End Region

#Region "Public Property Definitions"

		''' <summary>
		''' Special_note_id
		''' </summary>
		Public Property Special_note_id() As Integer
			Get
				' Every getter in this class casts the stored value straight to its type, so a
				' DBNull cell throws InvalidCastException. Call the matching Is...ColumnNull
				' function before reading any column that can be empty.
				Return CType(Me(Me.m_Special_noteTable.Special_note_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Special_noteTable.Special_note_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Special_note_name
		''' </summary>
		Public Property Special_note_name() As String
			Get
				' A null name throws rather than returning Nothing or an empty string.
				Return CType(Me(Me.m_Special_noteTable.Special_note_nameColumn),String)
			End Get
			Set 
				Me(Me.m_Special_noteTable.Special_note_nameColumn) = value
			End Set
		End Property
		''' <summary>
		''' Symbol
		''' </summary>
		Public Property Symbol() As String
			Get
				Return CType(Me(Me.m_Special_noteTable.SymbolColumn),String)
			End Get
			Set 
				Me(Me.m_Special_noteTable.SymbolColumn) = value
			End Set
		End Property
		''' <summary>
		''' Reservation_show_flag
		''' </summary>
		Public Property Reservation_show_flag() As Boolean
			Get
				' A null flag throws instead of reading as False, which keeps a missing value and
				' False distinct.
				Return CType(Me(Me.m_Special_noteTable.Reservation_show_flagColumn),Boolean)
			End Get
			Set 
				Me(Me.m_Special_noteTable.Reservation_show_flagColumn) = value
			End Set
		End Property
		''' <summary>
		''' Seq
		''' </summary>
		Public Property Seq() As Integer
			Get
				' A null Seq throws instead of reading as 0. Between BeginEdit and EndEdit,
				' getters read the proposed value, not the committed one.
				Return CType(Me(Me.m_Special_noteTable.SeqColumn),Integer)
			End Get
			Set 
				Me(Me.m_Special_noteTable.SeqColumn) = value
			End Set
		End Property
		''' <summary>
		''' Expire_date
		''' </summary>
		Public Property Expire_date() As DateTime
			Get
				' No default date is substituted for a null. Test IsExpire_dateColumnNull before
				' reading.
				Return CType(Me(Me.m_Special_noteTable.Expire_dateColumn),DateTime)
			End Get
			Set 
				Me(Me.m_Special_noteTable.Expire_dateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Back_color
		''' </summary>
		Public Property Back_color() As Integer
			Get
				Return CType(Me(Me.m_Special_noteTable.Back_colorColumn),Integer)
			End Get
			Set 
				Me(Me.m_Special_noteTable.Back_colorColumn) = value
			End Set
		End Property
		''' <summary>
		''' Base_id
		''' </summary>
		Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_Special_noteTable.Base_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Special_noteTable.Base_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Create_date
		''' </summary>
		Public Property Create_date() As DateTime
			Get
				Return CType(Me(Me.m_Special_noteTable.Create_dateColumn),DateTime)
			End Get
			Set 
				Me(Me.m_Special_noteTable.Create_dateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Create_user_id
		''' </summary>
		Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_Special_noteTable.Create_user_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Special_noteTable.Create_user_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Update_date
		''' </summary>
		Public Property Update_date() As DateTime
			Get
				Return CType(Me(Me.m_Special_noteTable.Update_dateColumn),DateTime)
			End Get
			Set 
				Me(Me.m_Special_noteTable.Update_dateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Update_user_id
		''' </summary>
		Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_Special_noteTable.Update_user_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Special_noteTable.Update_user_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Data_state
		''' </summary>
		Public Property Data_state() As Enums.DataState
			Get
				' The enum cast does not check that the stored number names a defined member, so
				' an undefined number comes back as an unnamed DataState value.
				Return CType(Me(Me.m_Special_noteTable.Data_stateColumn),Enums.DataState)
			End Get
			Set 
				' The value is stored through the column's data type, and the assignment raises
				' the row's ColumnChanging and ColumnChanged events.
				Me(Me.m_Special_noteTable.Data_stateColumn) = value
			End Set
		End Property
#End Region

#Region "Test for NULL values Function"

		''' <summary>
		''' Special_note_id NULL Check Function
		''' </summary>
		Public Function IsSpecial_note_idColumnNull() As Boolean
			' This is true only for DBNull. A stored 0, False or empty string is not null.
			Return Me.IsNull(Me.m_Special_noteTable.Special_note_idColumn)
		End Function
		''' <summary>
		''' Special_note_name NULL Check Function
		''' </summary>
		Public Function IsSpecial_note_nameColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.Special_note_nameColumn)
		End Function
		''' <summary>
		''' Symbol NULL Check Function
		''' </summary>
		Public Function IsSymbolColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.SymbolColumn)
		End Function
		''' <summary>
		''' Reservation_show_flag NULL Check Function
		''' </summary>
		Public Function IsReservation_show_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.Reservation_show_flagColumn)
		End Function
		''' <summary>
		''' Seq NULL Check Function
		''' </summary>
		Public Function IsSeqColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.SeqColumn)
		End Function
		''' <summary>
		''' Expire_date NULL Check Function
		''' </summary>
		Public Function IsExpire_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.Expire_dateColumn)
		End Function
		''' <summary>
		''' Back_color NULL Check Function
		''' </summary>
		Public Function IsBack_colorColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.Back_colorColumn)
		End Function
		''' <summary>
		''' Base_id NULL Check Function
		''' </summary>
		Public Function IsBase_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.Base_idColumn)
		End Function
		''' <summary>
		''' Create_date NULL Check Function
		''' </summary>
		Public Function IsCreate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.Create_dateColumn)
		End Function
		''' <summary>
		''' Create_user_id NULL Check Function
		''' </summary>
		Public Function IsCreate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.Create_user_idColumn)
		End Function
		''' <summary>
		''' Update_date NULL Check Function
		''' </summary>
		Public Function IsUpdate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.Update_dateColumn)
		End Function
		''' <summary>
		''' Update_user_id NULL Check Function
		''' </summary>
		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.Update_user_idColumn)
		End Function
		''' <summary>
		''' Data_state NULL Check Function
		''' </summary>
		Public Function IsData_stateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Special_noteTable.Data_stateColumn)
		End Function

#End Region

#Region "SetNull Method"

		''' <summary>
		''' Set DBNULL for Special_note_id
		''' </summary>
		Public Sub SetSpecial_note_idColumnNull()
			' Each Set...ColumnNull method writes DBNull through the row indexer. It raises the
			' same change events as an ordinary assignment and throws where the column disallows
			' nulls.
			Me(Me.m_Special_noteTable.Special_note_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Special_note_name
		''' </summary>
		Public Sub SetSpecial_note_nameColumnNull()
			Me(Me.m_Special_noteTable.Special_note_nameColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Symbol
		''' </summary>
		Public Sub SetSymbolColumnNull()
			Me(Me.m_Special_noteTable.SymbolColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Reservation_show_flag
		''' </summary>
		Public Sub SetReservation_show_flagColumnNull()
			Me(Me.m_Special_noteTable.Reservation_show_flagColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Seq
		''' </summary>
		Public Sub SetSeqColumnNull()
			Me(Me.m_Special_noteTable.SeqColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Expire_date
		''' </summary>
		Public Sub SetExpire_dateColumnNull()
			' After this call, reading Expire_date throws until a date is assigned again.
			Me(Me.m_Special_noteTable.Expire_dateColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Back_color
		''' </summary>
		Public Sub SetBack_colorColumnNull()
			Me(Me.m_Special_noteTable.Back_colorColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Base_id
		''' </summary>
		Public Sub SetBase_idColumnNull()
			Me(Me.m_Special_noteTable.Base_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Create_date
		''' </summary>
		Public Sub SetCreate_dateColumnNull()
			Me(Me.m_Special_noteTable.Create_dateColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Create_user_id
		''' </summary>
		Public Sub SetCreate_user_idColumnNull()
			Me(Me.m_Special_noteTable.Create_user_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Update_date
		''' </summary>
		Public Sub SetUpdate_dateColumnNull()
			Me(Me.m_Special_noteTable.Update_dateColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Update_user_id
		''' </summary>
		Public Sub SetUpdate_user_idColumnNull()
			Me(Me.m_Special_noteTable.Update_user_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Data_state
		''' </summary>
		Public Sub SetData_stateColumnNull()
			Me(Me.m_Special_noteTable.Data_stateColumn) = Convert.DBNull
		End Sub

#End Region

	End Class
End Namespace
