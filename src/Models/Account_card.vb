Imports Microsoft.VisualBasic
Imports System

Namespace Models
	''' <summary>
	''' Holds one card payment line. Nothing here stops several rows from holding the same
	''' Account_id. Renaming an m_ field breaks previously saved binary-serialized data.
	''' </summary>
	<Serializable, System.ComponentModel.DataObject()> _
	Public Class Account_card
		Inherits FENDAZA.Common.Model

#Region "Member Variables"
		''' <summary>
		''' Shared by the Account_card_id property and PrimaryID, so one assignment changes both.
		''' </summary>
		Private m_Account_card_id As Integer
		''' <summary>
		''' Plain Integer with no lookup, so a value pointing at no account is accepted here.
		''' </summary>
		Private m_Account_id As Integer
		''' <summary>
		''' Pay_date is separate from Create_date; it holds DateTime.MinValue until set, as it is a
		''' value type.
		''' </summary>
		Private m_Pay_date As DateTime
		Private m_Card_category_id As Integer
		''' <summary>
		''' Card_category_id and Payment_type_id are independent Integers; no check ties a payment
		''' type to a card category.
		''' </summary>
		Private m_Payment_type_id As Integer
		''' <summary>
		''' No check on sign or size, and no arithmetic ties this amount to
		''' Account.Amount_card_total.
		''' </summary>
		Private m_Amount_card As Decimal
		''' <summary>
		''' Base_id is stored as given; no lookup checks it against any other row.
		''' </summary>
		Private m_Base_id As Integer
		''' <summary>
		''' The create and update audit fields are only stored: nothing here stamps the current time
		''' or user, so callers must set them.
		''' </summary>
		Private m_Create_date As DateTime
		Private m_Create_user_id As Integer
		Private m_Update_date As DateTime
		Private m_Update_user_id As Integer
		''' <summary>
		''' Defaults to the DataState value 0 on a new instance; the setter accepts any value with
		''' no transition check, so any state can follow any other.
		''' </summary>
		Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "Constructors"
		''' <summary>
		''' Leaves all fields at their defaults, including Account_card_id 0 and so PrimaryID 0.
		''' </summary>
		Public Sub New()
		End Sub

		Public Sub New(ByVal account_card_id As Integer, ByVal account_id As Integer, ByVal pay_date As DateTime, ByVal card_category_id As Integer, ByVal payment_type_id As Integer, ByVal amount_card As Decimal, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
		End Sub

#End Region

#Region "Properties"
		''' <summary>
		''' Marked as primary key, identity and not nullable for designers; it is 0 until assigned.
		''' </summary>
		<System.ComponentModel.DataObjectField(True, True, False)> _
		Public Property Account_card_id() As Integer
			Get
				Return m_Account_card_id
			End Get
			Set(ByVal value As Integer)
				m_Account_card_id = value
			End Set
		End Property

		Public Property Account_id() As Integer
			Get
				Return m_Account_id
			End Get
			Set(ByVal value As Integer)
				m_Account_id = value
			End Set
		End Property

		Public Property Pay_date() As DateTime
			Get
				Return m_Pay_date
			End Get
			Set(ByVal value As DateTime)
				m_Pay_date = value
			End Set
		End Property

		Public Property Card_category_id() As Integer
			Get
				Return m_Card_category_id
			End Get
			Set(ByVal value As Integer)
				m_Card_category_id = value
			End Set
		End Property

		Public Property Payment_type_id() As Integer
			Get
				Return m_Payment_type_id
			End Get
			Set(ByVal value As Integer)
				m_Payment_type_id = value
			End Set
		End Property

		Public Property Amount_card() As Decimal
			Get
				Return m_Amount_card
			End Get
			Set(ByVal value As Decimal)
				' The setter and getter pass the Decimal through unchanged, so 1500.00 reads back
				' as 1500.00 with its scale kept.
				m_Amount_card = value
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
		''' Mirrors Account_card_id for the base model.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				' Reads the field directly: after Account_card_id = 42, PrimaryID returns 42 with
				' no other call needed.
				Return m_Account_card_id
			End Get
		End Property
#End Region

	End Class
End Namespace
