' Holds one accept layout record as private fields, each exposed through a read/write property
' that returns the field and stores new values unchanged, with no validation, conversion or change
' notification. The record carries a name, twenty Boolean show flags, twenty Integer sequence
' values, an ordering value, an expiry date, a base id, creation and update stamps, and a
' DataState value. The id field also serves as the key: it carries the primary-key attribute and
' is what the overridden PrimaryID returns, so code working through the base Model class sees the
' same number. No property depends on another, so properties may be set in any order.
Imports Microsoft.VisualBasic
Imports System

Namespace Models
	''' <summary>
	''' Serializable lets the runtime's serializers copy every private field below, so adding,
	''' removing or renaming a field changes the serialized shape; DataObject marks the class as a
	''' data object for design-time data-source tools.
	''' </summary>
	<Serializable, System.ComponentModel.DataObject()> _
	Public Class Accept_layout
		Inherits FENDAZA.Common.Model

#Region "Member Variables"
		''' <summary>
		''' Backing field for both Accept_layout_id and PrimaryID; it stays 0 until assigned, so a
		''' new object reports key 0 through both properties.
		''' </summary>
		Private m_Accept_layout_id As Integer
		Private m_Accept_layout_name As String
		''' <summary>
		''' The twenty show flags start as False on a new instance, so every flag reads as off until
		''' set; nothing in this class links a flag to a sequence slot beyond the shared number in
		''' their names.
		''' </summary>
		Private m_Item_show_flag1 As Boolean
		Private m_Item_show_flag2 As Boolean
		Private m_Item_show_flag3 As Boolean
		Private m_Item_show_flag4 As Boolean
		Private m_Item_show_flag5 As Boolean
		Private m_Item_show_flag6 As Boolean
		Private m_Item_show_flag7 As Boolean
		Private m_Item_show_flag8 As Boolean
		Private m_Item_show_flag9 As Boolean
		Private m_Item_show_flag10 As Boolean
		Private m_Item_show_flag11 As Boolean
		Private m_Item_show_flag12 As Boolean
		Private m_Item_show_flag13 As Boolean
		Private m_Item_show_flag14 As Boolean
		Private m_Item_show_flag15 As Boolean
		Private m_Item_show_flag16 As Boolean
		Private m_Item_show_flag17 As Boolean
		Private m_Item_show_flag18 As Boolean
		Private m_Item_show_flag19 As Boolean
		Private m_Item_show_flag20 As Boolean
		''' <summary>
		''' The sequence values start at 0 and are stored as given: no setter checks range, sign or
		''' uniqueness, so two slots can hold the same number, for example Item_seq3 = 2 and
		''' Item_seq7 = 2 both stay 2, and any ordering by these values must settle ties elsewhere.
		''' </summary>
		Private m_Item_seq1 As Integer
		Private m_Item_seq2 As Integer
		Private m_Item_seq3 As Integer
		Private m_Item_seq4 As Integer
		Private m_Item_seq5 As Integer
		Private m_Item_seq6 As Integer
		Private m_Item_seq7 As Integer
		Private m_Item_seq8 As Integer
		Private m_Item_seq9 As Integer
		Private m_Item_seq10 As Integer
		Private m_Item_seq11 As Integer
		Private m_Item_seq12 As Integer
		Private m_Item_seq13 As Integer
		Private m_Item_seq14 As Integer
		Private m_Item_seq15 As Integer
		Private m_Item_seq16 As Integer
		Private m_Item_seq17 As Integer
		Private m_Item_seq18 As Integer
		Private m_Item_seq19 As Integer
		Private m_Item_seq20 As Integer
		Private m_Seq As Integer
		''' <summary>
		''' DateTime fields default to DateTime.MinValue rather than Nothing, so an expiry or update
		''' date that was never assigned reads as that minimum value instead of as empty.
		''' </summary>
		Private m_Expire_date As DateTime
		Private m_Base_id As Integer
		Private m_Create_date As DateTime
		Private m_Create_user_id As Integer
		Private m_Update_date As DateTime
		Private m_Update_user_id As Integer
		''' <summary>
		''' Holds the DataState as a plain enum value; this class never changes it when other
		''' properties are set, so callers must update it themselves after edits.
		''' </summary>
		Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "Constructors"
		''' <summary>
		''' Leaves every field at its type default: 0 for Integer, False for Boolean, Nothing for
		''' String, DateTime.MinValue for DateTime and the zero value for the DataState enum.
		''' </summary>
		Public Sub New()
		End Sub

		Public Sub New(ByVal accept_layout_id As Integer, ByVal accept_layout_name As String, ByVal item_show_flag1 As Boolean, ByVal item_show_flag2 As Boolean, ByVal item_show_flag3 As Boolean, ByVal item_show_flag4 As Boolean, ByVal item_show_flag5 As Boolean, ByVal item_show_flag6 As Boolean, ByVal item_show_flag7 As Boolean, ByVal item_show_flag8 As Boolean, ByVal item_show_flag9 As Boolean, ByVal item_show_flag10 As Boolean, ByVal item_show_flag11 As Boolean, ByVal item_show_flag12 As Boolean, ByVal item_show_flag13 As Boolean, ByVal item_show_flag14 As Boolean, ByVal item_show_flag15 As Boolean, ByVal item_show_flag16 As Boolean, ByVal item_show_flag17 As Boolean, ByVal item_show_flag18 As Boolean, ByVal item_show_flag19 As Boolean, ByVal item_show_flag20 As Boolean, ByVal item_seq1 As Integer, ByVal item_seq2 As Integer, ByVal item_seq3 As Integer, ByVal item_seq4 As Integer, ByVal item_seq5 As Integer, ByVal item_seq6 As Integer, ByVal item_seq7 As Integer, ByVal item_seq8 As Integer, ByVal item_seq9 As Integer, ByVal item_seq10 As Integer, ByVal item_seq11 As Integer, ByVal item_seq12 As Integer, ByVal item_seq13 As Integer, ByVal item_seq14 As Integer, ByVal item_seq15 As Integer, ByVal item_seq16 As Integer, ByVal item_seq17 As Integer, ByVal item_seq18 As Integer, ByVal item_seq19 As Integer, ByVal item_seq20 As Integer, ByVal seq As Integer, ByVal expire_date As DateTime, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
		End Sub

#End Region

#Region "Properties"
		''' <summary>
		''' The attribute arguments mark this property as primary key (True), identity (True) and
		''' not nullable (False) for data-binding tools that read DataObjectField.
		''' </summary>
		<System.ComponentModel.DataObjectField(True, True, False)> _
		Public Property Accept_layout_id() As Integer
			Get
				Return m_Accept_layout_id
			End Get
			Set(ByVal value As Integer)
				m_Accept_layout_id = value
			End Set
		End Property

		''' <summary>
		''' Returns Nothing on a fresh instance; the setter accepts Nothing and empty strings alike
		''' without change.
		''' </summary>
		Public Property Accept_layout_name() As String
			Get
				Return m_Accept_layout_name
			End Get
			Set(ByVal value As String)
				m_Accept_layout_name = value
			End Set
		End Property

		''' <summary>
		''' Each show-flag property reads and writes only its own numbered field, so setting
		''' Item_show_flag1 leaves flags 2 through 20 and all sequence values untouched.
		''' </summary>
		Public Property Item_show_flag1() As Boolean
			Get
				Return m_Item_show_flag1
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag1 = value
			End Set
		End Property

		Public Property Item_show_flag2() As Boolean
			Get
				Return m_Item_show_flag2
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag2 = value
			End Set
		End Property

		Public Property Item_show_flag3() As Boolean
			Get
				Return m_Item_show_flag3
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag3 = value
			End Set
		End Property

		Public Property Item_show_flag4() As Boolean
			Get
				Return m_Item_show_flag4
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag4 = value
			End Set
		End Property

		Public Property Item_show_flag5() As Boolean
			Get
				Return m_Item_show_flag5
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag5 = value
			End Set
		End Property

		Public Property Item_show_flag6() As Boolean
			Get
				Return m_Item_show_flag6
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag6 = value
			End Set
		End Property

		Public Property Item_show_flag7() As Boolean
			Get
				Return m_Item_show_flag7
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag7 = value
			End Set
		End Property

		Public Property Item_show_flag8() As Boolean
			Get
				Return m_Item_show_flag8
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag8 = value
			End Set
		End Property

		Public Property Item_show_flag9() As Boolean
			Get
				Return m_Item_show_flag9
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag9 = value
			End Set
		End Property

		Public Property Item_show_flag10() As Boolean
			Get
				Return m_Item_show_flag10
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag10 = value
			End Set
		End Property

		Public Property Item_show_flag11() As Boolean
			Get
				Return m_Item_show_flag11
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag11 = value
			End Set
		End Property

		Public Property Item_show_flag12() As Boolean
			Get
				Return m_Item_show_flag12
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag12 = value
			End Set
		End Property

		Public Property Item_show_flag13() As Boolean
			Get
				Return m_Item_show_flag13
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag13 = value
			End Set
		End Property

		Public Property Item_show_flag14() As Boolean
			Get
				Return m_Item_show_flag14
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag14 = value
			End Set
		End Property

		Public Property Item_show_flag15() As Boolean
			Get
				Return m_Item_show_flag15
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag15 = value
			End Set
		End Property

		Public Property Item_show_flag16() As Boolean
			Get
				Return m_Item_show_flag16
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag16 = value
			End Set
		End Property

		Public Property Item_show_flag17() As Boolean
			Get
				Return m_Item_show_flag17
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag17 = value
			End Set
		End Property

		Public Property Item_show_flag18() As Boolean
			Get
				Return m_Item_show_flag18
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag18 = value
			End Set
		End Property

		Public Property Item_show_flag19() As Boolean
			Get
				Return m_Item_show_flag19
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag19 = value
			End Set
		End Property

		Public Property Item_show_flag20() As Boolean
			Get
				Return m_Item_show_flag20
			End Get
			Set(ByVal value As Boolean)
				m_Item_show_flag20 = value
			End Set
		End Property

		''' <summary>
		''' Item_seq properties map one-to-one onto their numbered fields; Item_seq1 reads and
		''' writes only m_Item_seq1 and never shifts the other slots.
		''' </summary>
		Public Property Item_seq1() As Integer
			Get
				Return m_Item_seq1
			End Get
			Set(ByVal value As Integer)
				m_Item_seq1 = value
			End Set
		End Property

		Public Property Item_seq2() As Integer
			Get
				Return m_Item_seq2
			End Get
			Set(ByVal value As Integer)
				m_Item_seq2 = value
			End Set
		End Property

		Public Property Item_seq3() As Integer
			Get
				Return m_Item_seq3
			End Get
			Set(ByVal value As Integer)
				m_Item_seq3 = value
			End Set
		End Property

		Public Property Item_seq4() As Integer
			Get
				Return m_Item_seq4
			End Get
			Set(ByVal value As Integer)
				m_Item_seq4 = value
			End Set
		End Property

		Public Property Item_seq5() As Integer
			Get
				Return m_Item_seq5
			End Get
			Set(ByVal value As Integer)
				m_Item_seq5 = value
			End Set
		End Property

		Public Property Item_seq6() As Integer
			Get
				Return m_Item_seq6
			End Get
			Set(ByVal value As Integer)
				m_Item_seq6 = value
			End Set
		End Property

		Public Property Item_seq7() As Integer
			Get
				Return m_Item_seq7
			End Get
			Set(ByVal value As Integer)
				m_Item_seq7 = value
			End Set
		End Property

		Public Property Item_seq8() As Integer
			Get
				Return m_Item_seq8
			End Get
			Set(ByVal value As Integer)
				m_Item_seq8 = value
			End Set
		End Property

		Public Property Item_seq9() As Integer
			Get
				Return m_Item_seq9
			End Get
			Set(ByVal value As Integer)
				m_Item_seq9 = value
			End Set
		End Property

		Public Property Item_seq10() As Integer
			Get
				Return m_Item_seq10
			End Get
			Set(ByVal value As Integer)
				m_Item_seq10 = value
			End Set
		End Property

		Public Property Item_seq11() As Integer
			Get
				Return m_Item_seq11
			End Get
			Set(ByVal value As Integer)
				m_Item_seq11 = value
			End Set
		End Property

		Public Property Item_seq12() As Integer
			Get
				Return m_Item_seq12
			End Get
			Set(ByVal value As Integer)
				m_Item_seq12 = value
			End Set
		End Property

		Public Property Item_seq13() As Integer
			Get
				Return m_Item_seq13
			End Get
			Set(ByVal value As Integer)
				m_Item_seq13 = value
			End Set
		End Property

		Public Property Item_seq14() As Integer
			Get
				Return m_Item_seq14
			End Get
			Set(ByVal value As Integer)
				m_Item_seq14 = value
			End Set
		End Property

		Public Property Item_seq15() As Integer
			Get
				Return m_Item_seq15
			End Get
			Set(ByVal value As Integer)
				m_Item_seq15 = value
			End Set
		End Property

		Public Property Item_seq16() As Integer
			Get
				Return m_Item_seq16
			End Get
			Set(ByVal value As Integer)
				m_Item_seq16 = value
			End Set
		End Property

		Public Property Item_seq17() As Integer
			Get
				Return m_Item_seq17
			End Get
			Set(ByVal value As Integer)
				m_Item_seq17 = value
			End Set
		End Property

		Public Property Item_seq18() As Integer
			Get
				Return m_Item_seq18
			End Get
			Set(ByVal value As Integer)
				m_Item_seq18 = value
			End Set
		End Property

		Public Property Item_seq19() As Integer
			Get
				Return m_Item_seq19
			End Get
			Set(ByVal value As Integer)
				m_Item_seq19 = value
			End Set
		End Property

		Public Property Item_seq20() As Integer
			Get
				Return m_Item_seq20
			End Get
			Set(ByVal value As Integer)
				m_Item_seq20 = value
			End Set
		End Property

		''' <summary>
		''' Seq is separate from the twenty Item_seq values and belongs to the record as a whole;
		''' the class never compares it with any other record's Seq.
		''' </summary>
		Public Property Seq() As Integer
			Get
				Return m_Seq
			End Get
			Set(ByVal value As Integer)
				m_Seq = value
			End Set
		End Property

		''' <summary>
		''' The getter returns whatever was stored, with no comparison against the current time, so
		''' deciding whether the layout has expired is left to callers.
		''' </summary>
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

		''' <summary>
		''' Creation and update stamps are plain settable values; nothing here fills them in on
		''' construction or when another property changes.
		''' </summary>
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

		''' <summary>
		''' Changing the state through this property touches no other field.
		''' </summary>
		Public Property Data_state() As FENDAZA.Common.Enums.DataState
			Get
				Return m_Data_state
			End Get
			Set(ByVal value As FENDAZA.Common.Enums.DataState)
				m_Data_state = value
			End Set
		End Property

		''' <summary>
		''' Overrides the base Model key so generic code gets the layout id; it has no setter, so
		''' the key changes only through Accept_layout_id, and both read the same field.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				Return m_Accept_layout_id
			End Get
		End Property
#End Region

	End Class
End Namespace
