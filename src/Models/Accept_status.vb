' Holds one accept status record: a name, an Integer back colour, a delete flag, an ordering
' value, an expiry date, a base id, creation and update stamps and a DataState value, each behind
' a property that stores and returns its field unchanged. Accept_status_id is both the attributed
' primary key and the value returned by the overridden PrimaryID.
Imports Microsoft.VisualBasic
Imports System

Namespace Models
	<Serializable, System.ComponentModel.DataObject()> _
	Public Class Accept_status
		Inherits FENDAZA.Common.Model

#Region "Member Variables"
		Private m_Accept_status_id As Integer
		Private m_Accept_status_name As String
		''' <summary>
		''' Stored as a raw Integer; no conversion to or from a colour type happens in this class.
		''' </summary>
		Private m_Back_color As Integer
		''' <summary>
		''' Setting this flag only changes the stored Boolean; the record is not removed from
		''' anything and its other properties stay readable.
		''' </summary>
		Private m_Delete_flag As Boolean
		Private m_Seq As Integer
		''' <summary>
		''' Defaults to DateTime.MinValue when never assigned, and no getter checks it against the
		''' current date.
		''' </summary>
		Private m_Expire_date As DateTime
		Private m_Base_id As Integer
		Private m_Create_date As DateTime
		Private m_Create_user_id As Integer
		Private m_Update_date As DateTime
		Private m_Update_user_id As Integer
		Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "Constructors"
		Public Sub New()
		End Sub

		Public Sub New(ByVal accept_status_id As Integer, ByVal accept_status_name As String, ByVal back_color As Integer, ByVal delete_flag As Boolean, ByVal seq As Integer, ByVal expire_date As DateTime, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
		End Sub

#End Region

#Region "Properties"
		<System.ComponentModel.DataObjectField(True, True, False)> _
		Public Property Accept_status_id() As Integer
			Get
				Return m_Accept_status_id
			End Get
			Set(ByVal value As Integer)
				m_Accept_status_id = value
			End Set
		End Property

		Public Property Accept_status_name() As String
			Get
				Return m_Accept_status_name
			End Get
			Set(ByVal value As String)
				m_Accept_status_name = value
			End Set
		End Property

		Public Property Back_color() As Integer
			Get
				Return m_Back_color
			End Get
			Set(ByVal value As Integer)
				m_Back_color = value
			End Set
		End Property

		Public Property Delete_flag() As Boolean
			Get
				Return m_Delete_flag
			End Get
			Set(ByVal value As Boolean)
				m_Delete_flag = value
			End Set
		End Property

		Public Property Seq() As Integer
			Get
				Return m_Seq
			End Get
			Set(ByVal value As Integer)
				m_Seq = value
			End Set
		End Property

		Public Property Expire_date() As DateTime
			Get
				Return m_Expire_date
			End Get
			Set(ByVal value As DateTime)
				m_Expire_date = value
			End Set
		End Property

		Public Property Base_id() As Integer
			Get
				Return m_Base_id
			End Get
			Set(ByVal value As Integer)
				m_Base_id = value
			End Set
		End Property

		Public Property Create_date() As DateTime
			Get
				Return m_Create_date
			End Get
			Set(ByVal value As DateTime)
				m_Create_date = value
			End Set
		End Property

		Public Property Create_user_id() As Integer
			Get
				Return m_Create_user_id
			End Get
			Set(ByVal value As Integer)
				m_Create_user_id = value
			End Set
		End Property

		Public Property Update_date() As DateTime
			Get
				Return m_Update_date
			End Get
			Set(ByVal value As DateTime)
				m_Update_date = value
			End Set
		End Property

		Public Property Update_user_id() As Integer
			Get
				Return m_Update_user_id
			End Get
			Set(ByVal value As Integer)
				m_Update_user_id = value
			End Set
		End Property

		Public Property Data_state() As FENDAZA.Common.Enums.DataState
			Get
				Return m_Data_state
			End Get
			Set(ByVal value As FENDAZA.Common.Enums.DataState)
				m_Data_state = value
			End Set
		End Property

		''' <summary>
		''' Reads the same field as Accept_status_id, so assigning that property changes the key
		''' seen through the base Model class.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				Return m_Accept_status_id
			End Get
		End Property
#End Region

	End Class
End Namespace
