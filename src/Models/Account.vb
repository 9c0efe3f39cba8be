' Holds one payment record for a patient as private fields behind read/write properties that store
' and return values unchanged. The fields cover pay date and time, amount fields for totals, tax,
' payment methods, deposits, points and uncollected balances, point and receipt flags, an
' insurance category, online-payment process values, register cash and change, remarks, and the
' usual base id, creation, update and DataState values. None of the amounts is computed from the
' others, so whatever code fills the record must keep the totals consistent. Account_id is the
' primary key and the value PrimaryID returns.
Imports Microsoft.VisualBasic
Imports System

Namespace Models
	<Serializable, System.ComponentModel.DataObject()> _
	Public Class Account
		Inherits FENDAZA.Common.Model

#Region "Member Variables"
		''' <summary>
		''' Key field shared by Account_id and PrimaryID; it stays 0 until assigned.
		''' </summary>
		Private m_Account_id As Integer
		Private m_Patient_id As Integer
		''' <summary>
		''' Date and time are held separately: Pay_date is a DateTime while Pay_time is a String, so
		''' no parsing or format check ties them together here, and the time part of Pay_date is
		''' whatever the caller supplied.
		''' </summary>
		Private m_Pay_date As DateTime
		Private m_Pay_time As String
		Private m_Advertise_id As Integer
		''' <summary>
		''' All amounts use Decimal, which keeps base-10 fractions exact, and each starts at 0; no
		''' setter rejects negative values or rounds.
		''' </summary>
		Private m_Amount_total_at As Decimal
		Private m_Amount_total_tax As Decimal
		Private m_Amount_total As Decimal
		''' <summary>
		''' The _true amounts are stored independently of the matching fields above; assigning
		''' Amount_total does not copy into Amount_total_true or the reverse.
		''' </summary>
		Private m_Amount_total_at_true As Decimal
		Private m_Amount_total_tax_true As Decimal
		Private m_Amount_total_true As Decimal
		Private m_Course_balance_total As Decimal
		Private m_Amount_deposit As Decimal
		Private m_Amount_receipt_uncollect As Decimal
		Private m_Amount_receipt_all As Decimal
		Private m_Amount_cash As Decimal
		Private m_Amount_point_appropriation As Decimal
		Private m_Amount_bank As Decimal
		''' <summary>
		''' The three deposit appropriation amounts and Amount_deposit are separate fields; the
		''' class does not check that the appropriations add up to, or stay within, the deposit.
		''' </summary>
		Private m_Amount_deposit_appropriation_cash As Decimal
		Private m_Amount_deposit_appropriation_bank As Decimal
		Private m_Amount_deposit_appropriation_card As Decimal
		Private m_Amount_card_total As Decimal
		''' <summary>
		''' Left at DateTime.MinValue until set, so a record with no uncollected payment date reads
		''' as that minimum value rather than Nothing.
		''' </summary>
		Private m_Uncollect_payment_date As DateTime
		Private m_Amount_uncollect As Decimal
		Private m_Amount_pay_all As Decimal
		''' <summary>
		''' The point, introduce, birth-month and receipt flags all start False and change only when
		''' set; nothing in this class acts on them.
		''' </summary>
		Private m_Point_add_flag As Boolean
		Private m_Introduce_point_flag As Boolean
		''' <summary>
		''' Stored as the InsuranceKbn value given; an integer cast to the enum type is kept even if
		''' it matches no named member.
		''' </summary>
		Private m_Insurance_kbn As FENDAZA.Common.Enums.InsuranceKbn
		Private m_Tempreg_flag As Boolean
		Private m_Remarks As String
		Private m_Age As Integer
		Private m_Accounting_unit_id As Integer
		Private m_Birthmonth_point_flag As Boolean
		Private m_Discount_id As Integer
		Private m_Print_receipt_flag As Boolean
		''' <summary>
		''' Kept as a raw Integer with no enum or range check in this class.
		''' </summary>
		Private m_Online_payment_state As Integer
		''' <summary>
		''' Process_id and Process_pass are plain String fields, Nothing on a fresh instance, passed
		''' through without trimming or encoding.
		''' </summary>
		Private m_Process_id As String
		Private m_Process_pass As String
		Private m_Amount_add_tax As Decimal
		Private m_Amount_cash_register As Decimal
		Private m_Amount_receipt_register As Decimal
		''' <summary>
		''' Change_register is not derived from the register cash and receipt amounts; for example,
		''' with Amount_cash_register 5000 and Amount_receipt_register 4200 it still reads 0 until a
		''' caller assigns it.
		''' </summary>
		Private m_Change_register As Decimal
		Private m_Receipt_remarks As String
		Private m_Base_id As Integer
		Private m_Create_date As DateTime
		Private m_Create_user_id As Integer
		Private m_Update_date As DateTime
		Private m_Update_user_id As Integer
		Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "Constructors"
		''' <summary>
		''' Leaves all amounts at 0, all flags False, all strings Nothing and all dates at
		''' DateTime.MinValue.
		''' </summary>
		Public Sub New()
		End Sub

		Public Sub New(ByVal account_id As Integer, ByVal patient_id As Integer, ByVal pay_date As DateTime, ByVal pay_time As String, ByVal advertise_id As Integer, ByVal amount_total_at As Decimal, ByVal amount_total_tax As Decimal, ByVal amount_total As Decimal, ByVal amount_total_at_true As Decimal, ByVal amount_total_tax_true As Decimal, ByVal amount_total_true As Decimal, ByVal course_balance_total As Decimal, ByVal amount_deposit As Decimal, ByVal amount_receipt_uncollect As Decimal, ByVal amount_receipt_all As Decimal, ByVal amount_cash As Decimal, ByVal amount_point_appropriation As Decimal, ByVal amount_bank As Decimal, ByVal amount_deposit_appropriation_cash As Decimal, ByVal amount_deposit_appropriation_bank As Decimal, ByVal amount_deposit_appropriation_card As Decimal, ByVal amount_card_total As Decimal, ByVal uncollect_payment_date As DateTime, ByVal amount_uncollect As Decimal, ByVal amount_pay_all As Decimal, ByVal point_add_flag As Boolean, ByVal introduce_point_flag As Boolean, ByVal insurance_kbn As FENDAZA.Common.Enums.InsuranceKbn, ByVal tempreg_flag As Boolean, ByVal remarks As String, ByVal age As Integer, ByVal accounting_unit_id As Integer, ByVal birthmonth_point_flag As Boolean, ByVal discount_id As Integer, ByVal print_receipt_flag As Boolean, ByVal online_payment_state As Integer, ByVal process_id As String, ByVal process_pass As String, ByVal amount_add_tax As Decimal, ByVal amount_cash_register As Decimal, ByVal amount_receipt_register As Decimal, ByVal change_register As Decimal, ByVal receipt_remarks As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
		End Sub

#End Region

#Region "Properties"
		''' <summary>
		''' Primary key, identity and not nullable for tools that read DataObjectField.
		''' </summary>
		<System.ComponentModel.DataObjectField(True, True, False)> _
		Public Property Account_id() As Integer
			Get
				Return m_Account_id
			End Get
			Set(ByVal value As Integer)
				m_Account_id = value
			End Set
		End Property

		Public Property Patient_id() As Integer
			Get
				Return m_Patient_id
			End Get
			Set(ByVal value As Integer)
				m_Patient_id = value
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

		Public Property Pay_time() As String
			Get
				Return m_Pay_time
			End Get
			Set(ByVal value As String)
				m_Pay_time = value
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

		Public Property Amount_total_at() As Decimal
			Get
				Return m_Amount_total_at
			End Get
			Set(ByVal value As Decimal)
				m_Amount_total_at = value
			End Set
		End Property

		Public Property Amount_total_tax() As Decimal
			Get
				Return m_Amount_total_tax
			End Get
			Set(ByVal value As Decimal)
				m_Amount_total_tax = value
			End Set
		End Property

		''' <summary>
		''' The setter does not recompute this from its parts: after setting Amount_total_at to 1000
		''' and Amount_total_tax to 100 on a new object, Amount_total still reads 0 until it is
		''' assigned.
		''' </summary>
		Public Property Amount_total() As Decimal
			Get
				Return m_Amount_total
			End Get
			Set(ByVal value As Decimal)
				m_Amount_total = value
			End Set
		End Property

		Public Property Amount_total_at_true() As Decimal
			Get
				Return m_Amount_total_at_true
			End Get
			Set(ByVal value As Decimal)
				m_Amount_total_at_true = value
			End Set
		End Property

		Public Property Amount_total_tax_true() As Decimal
			Get
				Return m_Amount_total_tax_true
			End Get
			Set(ByVal value As Decimal)
				m_Amount_total_tax_true = value
			End Set
		End Property

		Public Property Amount_total_true() As Decimal
			Get
				Return m_Amount_total_true
			End Get
			Set(ByVal value As Decimal)
				m_Amount_total_true = value
			End Set
		End Property

		Public Property Course_balance_total() As Decimal
			Get
				Return m_Course_balance_total
			End Get
			Set(ByVal value As Decimal)
				m_Course_balance_total = value
			End Set
		End Property

		Public Property Amount_deposit() As Decimal
			Get
				Return m_Amount_deposit
			End Get
			Set(ByVal value As Decimal)
				m_Amount_deposit = value
			End Set
		End Property

		Public Property Amount_receipt_uncollect() As Decimal
			Get
				Return m_Amount_receipt_uncollect
			End Get
			Set(ByVal value As Decimal)
				m_Amount_receipt_uncollect = value
			End Set
		End Property

		Public Property Amount_receipt_all() As Decimal
			Get
				Return m_Amount_receipt_all
			End Get
			Set(ByVal value As Decimal)
				m_Amount_receipt_all = value
			End Set
		End Property

		Public Property Amount_cash() As Decimal
			Get
				Return m_Amount_cash
			End Get
			Set(ByVal value As Decimal)
				m_Amount_cash = value
			End Set
		End Property

		Public Property Amount_point_appropriation() As Decimal
			Get
				Return m_Amount_point_appropriation
			End Get
			Set(ByVal value As Decimal)
				m_Amount_point_appropriation = value
			End Set
		End Property

		Public Property Amount_bank() As Decimal
			Get
				Return m_Amount_bank
			End Get
			Set(ByVal value As Decimal)
				m_Amount_bank = value
			End Set
		End Property

		Public Property Amount_deposit_appropriation_cash() As Decimal
			Get
				Return m_Amount_deposit_appropriation_cash
			End Get
			Set(ByVal value As Decimal)
				m_Amount_deposit_appropriation_cash = value
			End Set
		End Property

		Public Property Amount_deposit_appropriation_bank() As Decimal
			Get
				Return m_Amount_deposit_appropriation_bank
			End Get
			Set(ByVal value As Decimal)
				m_Amount_deposit_appropriation_bank = value
			End Set
		End Property

		Public Property Amount_deposit_appropriation_card() As Decimal
			Get
				Return m_Amount_deposit_appropriation_card
			End Get
			Set(ByVal value As Decimal)
				m_Amount_deposit_appropriation_card = value
			End Set
		End Property

		Public Property Amount_card_total() As Decimal
			Get
				Return m_Amount_card_total
			End Get
			Set(ByVal value As Decimal)
				m_Amount_card_total = value
			End Set
		End Property

		Public Property Uncollect_payment_date() As DateTime
			Get
				Return m_Uncollect_payment_date
			End Get
			Set(ByVal value As DateTime)
				m_Uncollect_payment_date = value
			End Set
		End Property

		Public Property Amount_uncollect() As Decimal
			Get
				Return m_Amount_uncollect
			End Get
			Set(ByVal value As Decimal)
				m_Amount_uncollect = value
			End Set
		End Property

		''' <summary>
		''' Stored as given and never checked against the sum of the cash, bank, card and point
		''' amounts.
		''' </summary>
		Public Property Amount_pay_all() As Decimal
			Get
				Return m_Amount_pay_all
			End Get
			Set(ByVal value As Decimal)
				m_Amount_pay_all = value
			End Set
		End Property

		Public Property Point_add_flag() As Boolean
			Get
				Return m_Point_add_flag
			End Get
			Set(ByVal value As Boolean)
				m_Point_add_flag = value
			End Set
		End Property

		Public Property Introduce_point_flag() As Boolean
			Get
				Return m_Introduce_point_flag
			End Get
			Set(ByVal value As Boolean)
				m_Introduce_point_flag = value
			End Set
		End Property

		Public Property Insurance_kbn() As FENDAZA.Common.Enums.InsuranceKbn
			Get
				Return m_Insurance_kbn
			End Get
			Set(ByVal value As FENDAZA.Common.Enums.InsuranceKbn)
				m_Insurance_kbn = value
			End Set
		End Property

		Public Property Tempreg_flag() As Boolean
			Get
				Return m_Tempreg_flag
			End Get
			Set(ByVal value As Boolean)
				m_Tempreg_flag = value
			End Set
		End Property

		''' <summary>
		''' Remarks and Receipt_remarks are separate strings; setting one leaves the other
		''' unchanged.
		''' </summary>
		Public Property Remarks() As String
			Get
				Return m_Remarks
			End Get
			Set(ByVal value As String)
				m_Remarks = value
			End Set
		End Property

		''' <summary>
		''' Age is a stored Integer, not calculated from any date here, so it does not change as
		''' time passes.
		''' </summary>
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

		Public Property Birthmonth_point_flag() As Boolean
			Get
				Return m_Birthmonth_point_flag
			End Get
			Set(ByVal value As Boolean)
				m_Birthmonth_point_flag = value
			End Set
		End Property

		Public Property Discount_id() As Integer
			Get
				Return m_Discount_id
			End Get
			Set(ByVal value As Integer)
				m_Discount_id = value
			End Set
		End Property

		Public Property Print_receipt_flag() As Boolean
			Get
				Return m_Print_receipt_flag
			End Get
			Set(ByVal value As Boolean)
				m_Print_receipt_flag = value
			End Set
		End Property

		Public Property Online_payment_state() As Integer
			Get
				Return m_Online_payment_state
			End Get
			Set(ByVal value As Integer)
				m_Online_payment_state = value
			End Set
		End Property

		Public Property Process_id() As String
			Get
				Return m_Process_id
			End Get
			Set(ByVal value As String)
				m_Process_id = value
			End Set
		End Property

		Public Property Process_pass() As String
			Get
				Return m_Process_pass
			End Get
			Set(ByVal value As String)
				m_Process_pass = value
			End Set
		End Property

		''' <summary>
		''' Independent of Amount_total_tax and Amount_total_tax_true; none of the three is derived
		''' from another.
		''' </summary>
		Public Property Amount_add_tax() As Decimal
			Get
				Return m_Amount_add_tax
			End Get
			Set(ByVal value As Decimal)
				m_Amount_add_tax = value
			End Set
		End Property

		Public Property Amount_cash_register() As Decimal
			Get
				Return m_Amount_cash_register
			End Get
			Set(ByVal value As Decimal)
				m_Amount_cash_register = value
			End Set
		End Property

		Public Property Amount_receipt_register() As Decimal
			Get
				Return m_Amount_receipt_register
			End Get
			Set(ByVal value As Decimal)
				m_Amount_receipt_register = value
			End Set
		End Property

		Public Property Change_register() As Decimal
			Get
				Return m_Change_register
			End Get
			Set(ByVal value As Decimal)
				m_Change_register = value
			End Set
		End Property

		Public Property Receipt_remarks() As String
			Get
				Return m_Receipt_remarks
			End Get
			Set(ByVal value As String)
				m_Receipt_remarks = value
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

		''' <summary>
		''' Not updated by any other setter, so callers must mark the record's state themselves
		''' after editing amounts.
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
		''' Returns the same field as Account_id; being read-only, it changes only when Account_id
		''' is set.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				Return m_Account_id
			End Get
		End Property
#End Region

	End Class
End Namespace
