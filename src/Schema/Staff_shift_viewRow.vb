Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports System.Data.SqlTypes


Namespace Schema
''' <summary>
''' Staff_shift_viewRow
''' </summary>
	<DebuggerStepThrough()> _
	Public Class Staff_shift_viewRow
		Inherits DataRow

#Region "Private Member"

		''' <summary>
		''' The owning table is kept here so each accessor can reach its DataColumn directly. It is
		''' set once in the constructor.
		''' </summary>
		Private m_Staff_shift_viewTable As Staff_shift_viewTable

#End Region

#Region "Normal Member"

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			' This cast throws InvalidCastException unless a Staff_shift_viewTable builds the row.
			' A row stays bound to one table, so the cached reference cannot go stale.
			Me.m_Staff_shift_viewTable = CType( Me.Table,Staff_shift_viewTable)
		End Sub

#End Region

#Region "Public Property Definitions"

		''' <summary>
		''' Data_id
		''' </summary>
		Public Property Data_id() As Integer
			Get
				' A null Data_id throws InvalidCastException instead of reading as 0. Call
				' IsData_idColumnNull first.
				Return CType(Me(Me.m_Staff_shift_viewTable.Data_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_shift_viewTable.Data_idColumn) = value
			End Set
		End Property
		''' <summary>
		''' Date
		''' </summary>
		Public Property [Date]() As String
			Get
				' Date comes back as text, not DateTime, so comparing or sorting the result orders
				' characters, not days.
				Return CType(Me(Me.m_Staff_shift_viewTable.DateColumn),String)
			End Get
			Set 
				Me(Me.m_Staff_shift_viewTable.DateColumn) = value
			End Set
		End Property
		''' <summary>
		''' Shift_id
		''' </summary>
		Public Property Shift_id() As Integer
			Get
				Return CType(Me(Me.m_Staff_shift_viewTable.Shift_idColumn),Integer)
			End Get
			Set 
				Me(Me.m_Staff_shift_viewTable.Shift_idColumn) = value
			End Set
		End Property
#End Region

#Region "Test for NULL values Function"

		''' <summary>
		''' Data_id NULL Check Function
		''' </summary>
		Public Function IsData_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_shift_viewTable.Data_idColumn)
		End Function
		''' <summary>
		''' Date NULL Check Function
		''' </summary>
		Public Function IsDateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_shift_viewTable.DateColumn)
		End Function
		''' <summary>
		''' Shift_id NULL Check Function
		''' </summary>
		Public Function IsShift_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Staff_shift_viewTable.Shift_idColumn)
		End Function

#End Region

#Region "SetNull Method"

		''' <summary>
		''' Set DBNULL for Data_id
		''' </summary>
		Public Sub SetData_idColumnNull()
			' This throws if the column disallows nulls.
			Me(Me.m_Staff_shift_viewTable.Data_idColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Date
		''' </summary>
		Public Sub SetDateColumnNull()
			Me(Me.m_Staff_shift_viewTable.DateColumn) = Convert.DBNull
		End Sub
		''' <summary>
		''' Set DBNULL for Shift_id
		''' </summary>
		Public Sub SetShift_idColumnNull()
			Me(Me.m_Staff_shift_viewTable.Shift_idColumn) = Convert.DBNull
		End Sub

#End Region

	End Class
End Namespace
