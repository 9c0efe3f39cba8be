Imports Microsoft.VisualBasic
Imports System

Namespace Models
	''' <summary>
	''' Holds a flat analysis row that joins payment, line-item and address columns. Unlike the
	''' other models, it has no Data_state, Base_id or create/update fields. No property carries
	''' DataObjectField, so designers see no key column.
	''' </summary>
	<Serializable, System.ComponentModel.DataObject()> _
	Public Class Account_analysis_view
		Inherits FENDAZA.Common.Model

#Region "Member Variables"
		''' <summary>
		''' Integer defaults to 0, so a row that is not yet filled reads as patient 0; nothing here
		''' tells that apart from a real id of 0.
		''' </summary>
		Private m_Patient_id As Integer
		''' <summary>
		''' Held as a String, so leading zeros survive; it may be Nothing, and no format or length
		''' check is made here.
		''' </summary>
		Private m_Zip_code_home As String
		''' <summary>
		''' DateTime is a value type, so an unset row holds DateTime.MinValue rather than Nothing;
		''' any time-of-day part is kept, so grouping by day needs .Date on the caller's side.
		''' </summary>
		Private m_Pay_date As DateTime
		Private m_Advertise_id As Integer
		''' <summary>
		''' Stored as given and not derived from any date here, so it is not kept in step with
		''' Pay_date; with no range check, a negative age is accepted.
		''' </summary>
		Private m_Age As Integer
		Private m_Accounting_unit_id As Integer
		''' <summary>
		''' Account_line_id is the only line-level id, so several rows may share Patient_id and
		''' Pay_date.
		''' </summary>
		Private m_Account_line_id As Integer
		''' <summary>
		''' An enum field starts at the value 0 and accepts any Integer cast to the enum, whether or
		''' not a named member exists for it.
		''' </summary>
		Private m_Account_item_kbn As FENDAZA.Common.Enums.AccountItemKbn
		''' <summary>
		''' Treatment_id, Course_id and Goods_id are Integers and cannot be Nothing. A row without
		''' one of them holds whatever number the loader set, 0 by default.
		''' </summary>
		Private m_Treatment_id As Integer
		Private m_Course_id As Integer
		Private m_Goods_id As Integer
		''' <summary>
		''' Position_id and Position2_id, like Staff_id and Staff2_id, are independent pairs;
		''' nothing requires the second to differ from the first or to be set when the first is.
		''' </summary>
		Private m_Position_id As Integer
		Private m_Position2_id As Integer
		Private m_Staff_id As Integer
		Private m_Staff2_id As Integer
		''' <summary>
		''' Amount and Amount_true are separate values; neither is computed from the other here.
		''' </summary>
		Private m_Amount As Decimal
		Private m_Amount_true As Decimal
		''' <summary>
		''' Course_balance is stored as given; it is not recomputed from Amount or Quantity when
		''' those change.
		''' </summary>
		Private m_Course_balance As Decimal
		''' <summary>
		''' Starts at enum value 0 like Account_item_kbn; no rule here ties the two enums together.
		''' </summary>
		Private m_Course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn
		''' <summary>
		''' Quantity is Decimal, so fractional quantities such as 0.5 are kept exactly.
		''' </summary>
		Private m_Quantity As Decimal
		''' <summary>
		''' The two analysis ids are independent; 0 is the default for either, as for the other id
		''' fields.
		''' </summary>
		Private m_Analysis_item_id1 As Integer
		Private m_Analysis_item_id2 As Integer
		''' <summary>
		''' An Integer with default 0, so a top-level item and an item whose parent id is 0 look the
		''' same here.
		''' </summary>
		Private m_Parent_account_item_id As Integer
		''' <summary>
		''' Code, Pref and City are Strings that stay Nothing until set, so callers that concatenate
		''' or compare them must allow for Nothing.
		''' </summary>
		Private m_Code As String
		Private m_Pref As String
		Private m_City As String
#End Region

#Region "Constructors"
		''' <summary>
		''' Leaves every field at its default (0, Nothing, DateTime.MinValue, enum value 0); callers
		''' fill the row through the property setters.
		''' </summary>
		Public Sub New()
		End Sub

		Public Sub New(ByVal patient_id As Integer, ByVal zip_code_home As String, ByVal pay_date As DateTime, ByVal advertise_id As Integer, ByVal age As Integer, ByVal accounting_unit_id As Integer, ByVal account_line_id As Integer, ByVal account_item_kbn As FENDAZA.Common.Enums.AccountItemKbn, ByVal treatment_id As Integer, ByVal course_id As Integer, ByVal goods_id As Integer, ByVal position_id As Integer, ByVal position2_id As Integer, ByVal staff_id As Integer, ByVal staff2_id As Integer, ByVal amount As Decimal, ByVal amount_true As Decimal, ByVal course_balance As Decimal, ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn, ByVal quantity As Decimal, ByVal analysis_item_id1 As Integer, ByVal analysis_item_id2 As Integer, ByVal parent_account_item_id As Integer, ByVal code As String, ByVal pref As String, ByVal city As String)
		End Sub

#End Region

#Region "Properties"
		Public Property Patient_id() As Integer
			Get
				Return m_Patient_id
			End Get
			Set(ByVal value As Integer)
				m_Patient_id = value
			End Set
		End Property

		Public Property Zip_code_home() As String
			Get
				Return m_Zip_code_home
			End Get
			Set(ByVal value As String)
				m_Zip_code_home = value
			End Set
		End Property

		''' <summary>
		''' The getter returns the stored value unchanged; no time zone conversion is done, so Kind
		''' stays whatever the setter received.
		''' </summary>
		Public Property Pay_date() As DateTime
			Get
				Return m_Pay_date
			End Get
			Set(ByVal value As DateTime)
				m_Pay_date = value
			End Set
		End Property

		Public Property Advertise_id() As Integer
			Get
				Return m_Advertise_id
			End Get
			Set(ByVal value As Integer)
				m_Advertise_id = value
			End Set
		End Property

		Public Property Age() As Integer
			Get
				Return m_Age
			End Get
			Set(ByVal value As Integer)
				m_Age = value
			End Set
		End Property

		Public Property Accounting_unit_id() As Integer
			Get
				Return m_Accounting_unit_id
			End Get
			Set(ByVal value As Integer)
				m_Accounting_unit_id = value
			End Set
		End Property

		''' <summary>
		''' Setting it does not touch Patient_id or Pay_date; each property writes only its own
		''' field.
		''' </summary>
		Public Property Account_line_id() As Integer
			Get
				Return m_Account_line_id
			End Get
			Set(ByVal value As Integer)
				m_Account_line_id = value
			End Set
		End Property

		Public Property Account_item_kbn() As FENDAZA.Common.Enums.AccountItemKbn
			Get
				Return m_Account_item_kbn
			End Get
			Set(ByVal value As FENDAZA.Common.Enums.AccountItemKbn)
				m_Account_item_kbn = value
			End Set
		End Property

		Public Property Treatment_id() As Integer
			Get
				Return m_Treatment_id
			End Get
			Set(ByVal value As Integer)
				m_Treatment_id = value
			End Set
		End Property

		Public Property Course_id() As Integer
			Get
				Return m_Course_id
			End Get
			Set(ByVal value As Integer)
				m_Course_id = value
			End Set
		End Property

		Public Property Goods_id() As Integer
			Get
				Return m_Goods_id
			End Get
			Set(ByVal value As Integer)
				m_Goods_id = value
			End Set
		End Property

		Public Property Position_id() As Integer
			Get
				Return m_Position_id
			End Get
			Set(ByVal value As Integer)
				m_Position_id = value
			End Set
		End Property

		Public Property Position2_id() As Integer
			Get
				Return m_Position2_id
			End Get
			Set(ByVal value As Integer)
				m_Position2_id = value
			End Set
		End Property

		Public Property Staff_id() As Integer
			Get
				Return m_Staff_id
			End Get
			Set(ByVal value As Integer)
				m_Staff_id = value
			End Set
		End Property

		Public Property Staff2_id() As Integer
			Get
				Return m_Staff2_id
			End Get
			Set(ByVal value As Integer)
				m_Staff2_id = value
			End Set
		End Property

		''' <summary>
		''' Decimal keeps scale exactly: setting 1234.50 reads back as 1234.50, with no rounding or
		''' sign check in the setter.
		''' </summary>
		Public Property Amount() As Decimal
			Get
				Return m_Amount
			End Get
			Set(ByVal value As Decimal)
				m_Amount = value
			End Set
		End Property

		''' <summary>
		''' Kept apart from Amount, so for example Amount 1000 with Amount_true 900 is stored as two
		''' values, with no difference field here.
		''' </summary>
		Public Property Amount_true() As Decimal
			Get
				Return m_Amount_true
			End Get
			Set(ByVal value As Decimal)
				m_Amount_true = value
			End Set
		End Property

		Public Property Course_balance() As Decimal
			Get
				Return m_Course_balance
			End Get
			Set(ByVal value As Decimal)
				m_Course_balance = value
			End Set
		End Property

		Public Property Course_account_kbn() As FENDAZA.Common.Enums.CourseAccountKbn
			Get
				Return m_Course_account_kbn
			End Get
			Set(ByVal value As FENDAZA.Common.Enums.CourseAccountKbn)
				m_Course_account_kbn = value
			End Set
		End Property

		''' <summary>
		''' No check on sign, so 0 or a negative quantity is stored as is.
		''' </summary>
		Public Property Quantity() As Decimal
			Get
				Return m_Quantity
			End Get
			Set(ByVal value As Decimal)
				m_Quantity = value
			End Set
		End Property

		Public Property Analysis_item_id1() As Integer
			Get
				Return m_Analysis_item_id1
			End Get
			Set(ByVal value As Integer)
				m_Analysis_item_id1 = value
			End Set
		End Property

		Public Property Analysis_item_id2() As Integer
			Get
				Return m_Analysis_item_id2
			End Get
			Set(ByVal value As Integer)
				m_Analysis_item_id2 = value
			End Set
		End Property

		Public Property Parent_account_item_id() As Integer
			Get
				Return m_Parent_account_item_id
			End Get
			Set(ByVal value As Integer)
				m_Parent_account_item_id = value
			End Set
		End Property

		Public Property Code() As String
			Get
				Return m_Code
			End Get
			Set(ByVal value As String)
				m_Code = value
			End Set
		End Property

		Public Property Pref() As String
			Get
				Return m_Pref
			End Get
			Set(ByVal value As String)
				m_Pref = value
			End Set
		End Property

		Public Property City() As String
			Get
				Return m_City
			End Get
			Set(ByVal value As String)
				m_City = value
			End Set
		End Property

		''' <summary>
		''' PrimaryID always returns 0, so every row reports the same key. Code that tells models
		''' apart by PrimaryID will see all rows of this view as one.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				Return 0
			End Get
		End Property

#End Region

	End Class
End Namespace
