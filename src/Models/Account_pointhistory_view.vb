' Holds one entry of a patient's account and point history as a serializable model. The entry
' combines payment totals, deposit and point appropriation, uncollected balance and point earnings
' in one flat row. A Data_kbn value of the AccountPointhistoryKbn enum and a Data_id number sit
' alongside these, and Point_kbn carries a PointKbn value. Each property is a plain getter and
' setter over its own private field, with no validation and no totals computed from their parts,
' so whatever fills the object must supply each figure. PrimaryID returns a constant instead of
' reading any field.
Option Explicit On 
Option Strict On

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums


Namespace Models

	''' <summary>
	''' Serializable copies all the private fields, which are enums, Integer, Date, String, Decimal
	''' and Boolean. DataObject marks the class for design-time data source binding.
	''' </summary>
	<System.Serializable()> _
	<System.ComponentModel.DataObject()> _
	Public Class Account_pointhistory_view
		Inherits Common.Model


#Region " Constructors "

		''' <summary>
		''' Leaves every field at its default: Decimal and Integer 0, Boolean False, Date
		''' Date.MinValue and String Nothing. Each enum field gets the value whose underlying number
		''' is 0, whether or not the enum names such a member.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' The 38 parameters mirror the properties below, in order and type, from Data_kbn through
		''' Point_all; Account_remarks and Point_remarks have no parameter. Many adjacent parameters
		''' share the Decimal type, so a list shifted by one would still compile. A property added,
		''' removed or retyped therefore needs the same change here.
		''' </summary>
		Public Sub New(ByVal data_kbn As FENDAZA.Common.Enums.AccountPointhistoryKbn, _
                     ByVal data_id As Integer, _
                     ByVal patient_id As Integer, _
                     ByVal pay_date As Date, _
                     ByVal pay_time As String, _
                     ByVal advertise_id As Integer, _
                     ByVal amount_total_at As Decimal, _
                     ByVal amount_total_tax As Decimal, _
                     ByVal amount_total As Decimal, _
                     ByVal amount_total_at_true As Decimal, _
                     ByVal amount_total_tax_true As Decimal, _
                     ByVal amount_total_true As Decimal, _
                     ByVal course_balance_total As Decimal, _
                     ByVal amount_deposit As Decimal, _
                     ByVal amount_receipt_uncollect As Decimal, _
                     ByVal amount_receipt_all As Decimal, _
                     ByVal amount_cash As Decimal, _
                     ByVal amount_point_appropriation As Decimal, _
                     ByVal amount_bank As Decimal, _
                     ByVal amount_deposit_appropriation_cash As Decimal, _
                     ByVal amount_deposit_appropriation_bank As Decimal, _
                     ByVal amount_deposit_appropriation_card As Decimal, _
                     ByVal amount_card_total As Decimal, _
                     ByVal uncollect_payment_date As Date, _
                     ByVal amount_uncollect As Decimal, _
                     ByVal amount_pay_all As Decimal, _
                     ByVal tempreg_flag As Boolean, _
                     ByVal accounting_unit_id As Integer, _
                     ByVal amount_add_tax As Decimal, _
                     ByVal point_kbn As FENDAZA.Common.Enums.PointKbn, _
                     ByVal point_cash As Decimal, _
                     ByVal point_bank As Decimal, _
                     ByVal point_card As Decimal, _
                     ByVal point_introduce As Decimal, _
                     ByVal point_birthmonth As Decimal, _
                     ByVal point_appropriation As Decimal, _
                     ByVal point_regulation As Decimal, _
                     ByVal point_all As Decimal)

		End Sub

#End Region


#Region " Properties "
		''' <summary>
		''' Holds an AccountPointhistoryKbn value. The setter accepts any number explicitly
		''' converted to the enum, not only its named members, since nothing here checks
		''' Enum.IsDefined.
		''' </summary>
		Public Property Data_kbn() As FENDAZA.Common.Enums.AccountPointhistoryKbn
			Get
				Return Me.m_Data_kbn
			End Get
			Set(ByVal value As FENDAZA.Common.Enums.AccountPointhistoryKbn)
				Me.m_Data_kbn = value
			End Set
		End Property
		Private m_Data_kbn As FENDAZA.Common.Enums.AccountPointhistoryKbn

		Public Property Data_id() As Integer
			Get
				Return Me.m_Data_id
			End Get
			Set(ByVal value As Integer)
				Me.m_Data_id = value
			End Set
		End Property
		Private m_Data_id As Integer

		Public Property Patient_id() As Integer
			Get
				Return Me.m_Patient_id
			End Get
			Set(ByVal value As Integer)
				Me.m_Patient_id = value
			End Set
		End Property
		Private m_Patient_id As Integer

		''' <summary>
		''' Pay_date and Pay_time are stored apart, the time as free text. Nothing joins them or
		''' checks the text's format, so a caller that needs a full timestamp must combine and parse
		''' them itself.
		''' </summary>
		Public Property Pay_date() As Date
			Get
				Return Me.m_Pay_date
			End Get
			Set(ByVal value As Date)
				Me.m_Pay_date = value
			End Set
		End Property
		Private m_Pay_date As Date

		Public Property Pay_time() As String
			Get
				Return Me.m_Pay_time
			End Get
			Set(ByVal value As String)
				Me.m_Pay_time = value
			End Set
		End Property
		Private m_Pay_time As String

		Public Property Advertise_id() As Integer
			Get
				Return Me.m_Advertise_id
			End Get
			Set(ByVal value As Integer)
				Me.m_Advertise_id = value
			End Set
		End Property
		Private m_Advertise_id As Integer

		''' <summary>
		''' Amount_total is not derived from Amount_total_at and Amount_total_tax. Setting those to
		''' 1000 and 100 leaves Amount_total at 0 until it is set to 1100 itself, and the same holds
		''' for the three _true properties below.
		''' </summary>
		Public Property Amount_total_at() As Decimal
			Get
				Return Me.m_Amount_total_at
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_total_at = value
			End Set
		End Property
		Private m_Amount_total_at As Decimal

		Public Property Amount_total_tax() As Decimal
			Get
				Return Me.m_Amount_total_tax
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_total_tax = value
			End Set
		End Property
		Private m_Amount_total_tax As Decimal

		Public Property Amount_total() As Decimal
			Get
				Return Me.m_Amount_total
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_total = value
			End Set
		End Property
		Private m_Amount_total As Decimal

		Public Property Amount_total_at_true() As Decimal
			Get
				Return Me.m_Amount_total_at_true
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_total_at_true = value
			End Set
		End Property
		Private m_Amount_total_at_true As Decimal

		Public Property Amount_total_tax_true() As Decimal
			Get
				Return Me.m_Amount_total_tax_true
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_total_tax_true = value
			End Set
		End Property
		Private m_Amount_total_tax_true As Decimal

		Public Property Amount_total_true() As Decimal
			Get
				Return Me.m_Amount_total_true
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_total_true = value
			End Set
		End Property
		Private m_Amount_total_true As Decimal

		Public Property Course_balance_total() As Decimal
			Get
				Return Me.m_Course_balance_total
			End Get
			Set(ByVal value As Decimal)
				Me.m_Course_balance_total = value
			End Set
		End Property
		Private m_Course_balance_total As Decimal

		''' <summary>
		''' The deposit, receipt, cash, bank, card and appropriation amounts are all independent
		''' Decimals. Nothing here checks that the payment methods add up to Amount_pay_all or
		''' Amount_receipt_all.
		''' </summary>
		Public Property Amount_deposit() As Decimal
			Get
				Return Me.m_Amount_deposit
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_deposit = value
			End Set
		End Property
		Private m_Amount_deposit As Decimal

		Public Property Amount_receipt_uncollect() As Decimal
			Get
				Return Me.m_Amount_receipt_uncollect
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_receipt_uncollect = value
			End Set
		End Property
		Private m_Amount_receipt_uncollect As Decimal

		Public Property Amount_receipt_all() As Decimal
			Get
				Return Me.m_Amount_receipt_all
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_receipt_all = value
			End Set
		End Property
		Private m_Amount_receipt_all As Decimal

		Public Property Amount_cash() As Decimal
			Get
				Return Me.m_Amount_cash
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_cash = value
			End Set
		End Property
		Private m_Amount_cash As Decimal

		Public Property Amount_point_appropriation() As Decimal
			Get
				Return Me.m_Amount_point_appropriation
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_point_appropriation = value
			End Set
		End Property
		Private m_Amount_point_appropriation As Decimal

		Public Property Amount_bank() As Decimal
			Get
				Return Me.m_Amount_bank
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_bank = value
			End Set
		End Property
		Private m_Amount_bank As Decimal

		Public Property Amount_deposit_appropriation_cash() As Decimal
			Get
				Return Me.m_Amount_deposit_appropriation_cash
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_deposit_appropriation_cash = value
			End Set
		End Property
		Private m_Amount_deposit_appropriation_cash As Decimal

		Public Property Amount_deposit_appropriation_bank() As Decimal
			Get
				Return Me.m_Amount_deposit_appropriation_bank
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_deposit_appropriation_bank = value
			End Set
		End Property
		Private m_Amount_deposit_appropriation_bank As Decimal

		Public Property Amount_deposit_appropriation_card() As Decimal
			Get
				Return Me.m_Amount_deposit_appropriation_card
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_deposit_appropriation_card = value
			End Set
		End Property
		Private m_Amount_deposit_appropriation_card As Decimal

		Public Property Amount_card_total() As Decimal
			Get
				Return Me.m_Amount_card_total
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_card_total = value
			End Set
		End Property
		Private m_Amount_card_total As Decimal

		''' <summary>
		''' If never set this reads Date.MinValue, and assigning Nothing stores that same value, so
		''' no separate empty date exists. A check for a missing date has to compare against
		''' Date.MinValue.
		''' </summary>
		Public Property Uncollect_payment_date() As Date
			Get
				Return Me.m_Uncollect_payment_date
			End Get
			Set(ByVal value As Date)
				Me.m_Uncollect_payment_date = value
			End Set
		End Property
		Private m_Uncollect_payment_date As Date

		Public Property Amount_uncollect() As Decimal
			Get
				Return Me.m_Amount_uncollect
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_uncollect = value
			End Set
		End Property
		Private m_Amount_uncollect As Decimal

		Public Property Amount_pay_all() As Decimal
			Get
				Return Me.m_Amount_pay_all
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_pay_all = value
			End Set
		End Property
		Private m_Amount_pay_all As Decimal

		''' <summary>
		''' Boolean defaults to False, so an instance whose flag was never set reads as not flagged.
		''' </summary>
		Public Property Tempreg_flag() As Boolean
			Get
				Return Me.m_Tempreg_flag
			End Get
			Set(ByVal value As Boolean)
				Me.m_Tempreg_flag = value
			End Set
		End Property
		Private m_Tempreg_flag As Boolean

		Public Property Accounting_unit_id() As Integer
			Get
				Return Me.m_Accounting_unit_id
			End Get
			Set(ByVal value As Integer)
				Me.m_Accounting_unit_id = value
			End Set
		End Property
		Private m_Accounting_unit_id As Integer

		Public Property Amount_add_tax() As Decimal
			Get
				Return Me.m_Amount_add_tax
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount_add_tax = value
			End Set
		End Property
		Private m_Amount_add_tax As Decimal

		''' <summary>
		''' Point_kbn is a separate enum from Data_kbn; the two are stored independently and nothing
		''' ties their values together.
		''' </summary>
		Public Property Point_kbn() As FENDAZA.Common.Enums.PointKbn
			Get
				Return Me.m_Point_kbn
			End Get
			Set(ByVal value As FENDAZA.Common.Enums.PointKbn)
				Me.m_Point_kbn = value
			End Set
		End Property
		Private m_Point_kbn As FENDAZA.Common.Enums.PointKbn

		''' <summary>
		''' Like the amounts, the point components are independent, and Point_all is not summed from
		''' the cash, bank, card, introduce, birthmonth, appropriation and regulation points. For
		''' example, 10 cash points and 5 introduce points leave Point_all at 0 until it is set to
		''' 15.
		''' </summary>
		Public Property Point_cash() As Decimal
			Get
				Return Me.m_Point_cash
			End Get
			Set(ByVal value As Decimal)
				Me.m_Point_cash = value
			End Set
		End Property
		Private m_Point_cash As Decimal

		Public Property Point_bank() As Decimal
			Get
				Return Me.m_Point_bank
			End Get
			Set(ByVal value As Decimal)
				Me.m_Point_bank = value
			End Set
		End Property
		Private m_Point_bank As Decimal

		Public Property Point_card() As Decimal
			Get
				Return Me.m_Point_card
			End Get
			Set(ByVal value As Decimal)
				Me.m_Point_card = value
			End Set
		End Property
		Private m_Point_card As Decimal

		Public Property Point_introduce() As Decimal
			Get
				Return Me.m_Point_introduce
			End Get
			Set(ByVal value As Decimal)
				Me.m_Point_introduce = value
			End Set
		End Property
		Private m_Point_introduce As Decimal

		Public Property Point_birthmonth() As Decimal
			Get
				Return Me.m_Point_birthmonth
			End Get
			Set(ByVal value As Decimal)
				Me.m_Point_birthmonth = value
			End Set
		End Property
		Private m_Point_birthmonth As Decimal

		Public Property Point_appropriation() As Decimal
			Get
				Return Me.m_Point_appropriation
			End Get
			Set(ByVal value As Decimal)
				Me.m_Point_appropriation = value
			End Set
		End Property
		Private m_Point_appropriation As Decimal

		Public Property Point_regulation() As Decimal
			Get
				Return Me.m_Point_regulation
			End Get
			Set(ByVal value As Decimal)
				Me.m_Point_regulation = value
			End Set
		End Property
		Private m_Point_regulation As Decimal

		Public Property Point_all() As Decimal
			Get
				Return Me.m_Point_all
			End Get
			Set(ByVal value As Decimal)
				Me.m_Point_all = value
			End Set
		End Property
		Private m_Point_all As Decimal

		''' <summary>
		''' Account_remarks and Point_remarks have no constructor parameter, so they are filled
		''' through these setters and read Nothing until then.
		''' </summary>
		Public Property Account_remarks() As String
			Get
				Return Me.m_Account_remarks
			End Get
			Set(ByVal value As String)
				Me.m_Account_remarks = value
			End Set
		End Property
		Private m_Account_remarks As String

		Public Property Point_remarks() As String
			Get
				Return Me.m_Point_remarks
			End Get
			Set(ByVal value As String)
				Me.m_Point_remarks = value
			End Set
		End Property
		Private m_Point_remarks As String
#End Region


#Region " Override functions "

		''' <summary>
		''' Returns the constant 0 for every instance rather than reading any field, so Data_id,
		''' Patient_id and the other properties never influence it. Anything comparing PrimaryID
		''' values finds every instance equal.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get

				Return 0
			End Get
		End Property

#End Region

	End Class
End Namespace
