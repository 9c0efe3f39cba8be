' Holds one record linking Treatment_id to Recommend_treatment_id, with a base id, creation and
' update stamps and a DataState. Each property reads or writes only its own private field, with no
' checks. PrimaryID returns Recommend_id to the base Model class, and serialization stores the
' private fields.
Imports System
Namespace Models
	<System.Serializable()> _
	<System.ComponentModel.DataObjectAttribute()> _
	Public Class Recommend
		Inherits FENDAZA.Common.Model

#Region " Private member variables "


		''' <summary>
		''' Identity value returned by PrimaryID; 0 until set.
		''' </summary>
		Private m_Recommend_id As Integer
		Private m_Treatment_id As Integer
		''' <summary>
		''' Stored independently of Treatment_id; nothing stops the two ids being equal or a pair
		''' being repeated.
		''' </summary>
		Private m_Recommend_treatment_id As Integer
		Private m_Base_id As Integer
		''' <summary>
		''' Audit stamps are filled only by callers; a never-set date reads as DateTime.MinValue.
		''' </summary>
		Private m_Create_date As DateTime
		Private m_Create_user_id As Integer
		Private m_Update_date As DateTime
		Private m_Update_user_id As Integer
		''' <summary>
		''' Enum-typed; a cast can store any underlying integer even with no matching member.
		''' </summary>
		Private m_Data_state As Common.Enums.DataState

#End Region

#Region " Constructors "

		''' <summary>
		''' Leaves every field at its type default.
		''' </summary>
		Public Sub New()
		End Sub
		Public Sub New(ByVal recommend_id As Integer, ByVal treatment_id As Integer, ByVal recommend_treatment_id As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

		End Sub

#End Region

#Region " Public Properties "
		''' <summary>
		''' (True, True, False) marks this as primary key, identity, not nullable.
		''' </summary>
		<System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
		Public Overloads Property Recommend_id() As Integer
			Get
				Return m_Recommend_id
			End Get
			Set(ByVal Value As Integer)
				m_Recommend_id = Value
			End Set
		End Property
		Public Property Treatment_id() As Integer
			Get
				Return m_Treatment_id
			End Get
			Set(ByVal Value As Integer)
				m_Treatment_id = Value
			End Set
		End Property
		Public Property Recommend_treatment_id() As Integer
			Get
				Return m_Recommend_treatment_id
			End Get
			Set(ByVal Value As Integer)
				m_Recommend_treatment_id = Value
			End Set
		End Property
		Public Property Base_id() As Integer
			Get
				Return m_Base_id
			End Get
			Set(ByVal Value As Integer)
				m_Base_id = Value
			End Set
		End Property
		Public Property Create_date() As DateTime
			Get
				Return m_Create_date
			End Get
			Set(ByVal Value As DateTime)
				m_Create_date = Value
			End Set
		End Property
		Public Property Create_user_id() As Integer
			Get
				Return m_Create_user_id
			End Get
			Set(ByVal Value As Integer)
				m_Create_user_id = Value
			End Set
		End Property
		Public Property Update_date() As DateTime
			Get
				Return m_Update_date
			End Get
			Set(ByVal Value As DateTime)
				m_Update_date = Value
			End Set
		End Property
		Public Property Update_user_id() As Integer
			Get
				Return m_Update_user_id
			End Get
			Set(ByVal Value As Integer)
				m_Update_user_id = Value
			End Set
		End Property
		Public Property Data_state() As Common.Enums.DataState
			Get
				Return m_Data_state
			End Get
			Set(ByVal Value As Common.Enums.DataState)
				m_Data_state = Value
			End Set
		End Property
#End Region

#Region " Base methods implementation "

		''' <summary>
		''' Computed from Recommend_id each time it is read.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				Return m_Recommend_id
			End Get
		End Property


#End Region

	End Class
End Namespace
