' Supplies column-name text for a payment and point-history shape, as Shared read-only properties
' on a non-instantiable class, each returning a private Shared field set to a literal equal to the
' property name. Its entries fall into payment totals, deposit and receipt amounts, per-method
' amounts and point amounts, listed in that order. Every entry is tagged numeric except Pay_date
' and Uncollect_payment_date, which are tagged as date, and Pay_time, which is tagged as string.
' Nothing in the class computes or validates values; it only hands out fixed names.
Namespace Columns
Public NotInheritable Class Account_pointhistory_view 

	''' <summary>
	''' The private constructor plus NotInheritable leaves no way to create an instance, so
	''' properties are reached only through the class name.
	''' </summary>
	Private Sub New()
	End Sub 

	''Data_kbn(数値型)
	Public Shared ReadOnly Property Data_kbn() as String
		get
			Return m_Data_kbn
		End Get
	End Property
	Private Shared m_Data_kbn as String = "Data_kbn"

	''Data_id(数値型)
	Public Shared ReadOnly Property Data_id() as String
		get
			Return m_Data_id
		End Get
	End Property
	''' <summary>
	''' Data_kbn and Data_id are both tagged numeric; the class supplies only their names and does
	''' not say how they combine.
	''' </summary>
	Private Shared m_Data_id as String = "Data_id"

	''Patient_id(数値型)
	Public Shared ReadOnly Property Patient_id() as String
		get
			Return m_Patient_id
		End Get
	End Property
	Private Shared m_Patient_id as String = "Patient_id"

	''Pay_date(日付型)
	Public Shared ReadOnly Property Pay_date() as String
		get
			Return m_Pay_date
		End Get
	End Property
	Private Shared m_Pay_date as String = "Pay_date"

	''Pay_time(文字列型)
	Public Shared ReadOnly Property Pay_time() as String
		get
			Return m_Pay_time
		End Get
	End Property
	''' <summary>
	''' Pay_time is a separate string-tagged entry from the date-tagged Pay_date, so date and time
	''' come from two different column names.
	''' </summary>
	Private Shared m_Pay_time as String = "Pay_time"

	''Advertise_id(数値型)
	Public Shared ReadOnly Property Advertise_id() as String
		get
			Return m_Advertise_id
		End Get
	End Property
	Private Shared m_Advertise_id as String = "Advertise_id"

	''Amount_total_at(数値型)
	Public Shared ReadOnly Property Amount_total_at() as String
		get
			Return m_Amount_total_at
		End Get
	End Property
	Private Shared m_Amount_total_at as String = "Amount_total_at"

	''Amount_total_tax(数値型)
	Public Shared ReadOnly Property Amount_total_tax() as String
		get
			Return m_Amount_total_tax
		End Get
	End Property
	Private Shared m_Amount_total_tax as String = "Amount_total_tax"

	''Amount_total(数値型)
	Public Shared ReadOnly Property Amount_total() as String
		get
			Return m_Amount_total
		End Get
	End Property
	Private Shared m_Amount_total as String = "Amount_total"

	''Amount_total_at_true(数値型)
	Public Shared ReadOnly Property Amount_total_at_true() as String
		get
			Return m_Amount_total_at_true
		End Get
	End Property
	Private Shared m_Amount_total_at_true as String = "Amount_total_at_true"

	''Amount_total_tax_true(数値型)
	Public Shared ReadOnly Property Amount_total_tax_true() as String
		get
			Return m_Amount_total_tax_true
		End Get
	End Property
	Private Shared m_Amount_total_tax_true as String = "Amount_total_tax_true"

	''Amount_total_true(数値型)
	Public Shared ReadOnly Property Amount_total_true() as String
		get
			Return m_Amount_total_true
		End Get
	End Property
	''' <summary>
	''' Amount_total_at, Amount_total_tax and Amount_total each have a _true counterpart with a
	''' distinct literal; the class links none of them, and a caller needing both versions must ask
	''' for each name.
	''' </summary>
	Private Shared m_Amount_total_true as String = "Amount_total_true"

	''Course_balance_total(数値型)
	Public Shared ReadOnly Property Course_balance_total() as String
		get
			Return m_Course_balance_total
		End Get
	End Property
	Private Shared m_Course_balance_total as String = "Course_balance_total"

	''Amount_deposit(数値型)
	Public Shared ReadOnly Property Amount_deposit() as String
		get
			Return m_Amount_deposit
		End Get
	End Property
	Private Shared m_Amount_deposit as String = "Amount_deposit"

	''Amount_receipt_uncollect(数値型)
	Public Shared ReadOnly Property Amount_receipt_uncollect() as String
		get
			Return m_Amount_receipt_uncollect
		End Get
	End Property
	Private Shared m_Amount_receipt_uncollect as String = "Amount_receipt_uncollect"

	''Amount_receipt_all(数値型)
	Public Shared ReadOnly Property Amount_receipt_all() as String
		get
			Return m_Amount_receipt_all
		End Get
	End Property
	Private Shared m_Amount_receipt_all as String = "Amount_receipt_all"

	''Amount_cash(数値型)
	Public Shared ReadOnly Property Amount_cash() as String
		get
			Return m_Amount_cash
		End Get
	End Property
	Private Shared m_Amount_cash as String = "Amount_cash"

	''Amount_point_appropriation(数値型)
	Public Shared ReadOnly Property Amount_point_appropriation() as String
		get
			Return m_Amount_point_appropriation
		End Get
	End Property
	''' <summary>
	''' Amount_point_appropriation and the later Point_appropriation are different names with
	''' different literals, even though both mention appropriation.
	''' </summary>
	Private Shared m_Amount_point_appropriation as String = "Amount_point_appropriation"

	''Amount_bank(数値型)
	Public Shared ReadOnly Property Amount_bank() as String
		get
			Return m_Amount_bank
		End Get
	End Property
	Private Shared m_Amount_bank as String = "Amount_bank"

	''Amount_deposit_appropriation_cash(数値型)
	Public Shared ReadOnly Property Amount_deposit_appropriation_cash() as String
		get
			Return m_Amount_deposit_appropriation_cash
		End Get
	End Property
	Private Shared m_Amount_deposit_appropriation_cash as String = "Amount_deposit_appropriation_cash"

	''Amount_deposit_appropriation_bank(数値型)
	Public Shared ReadOnly Property Amount_deposit_appropriation_bank() as String
		get
			Return m_Amount_deposit_appropriation_bank
		End Get
	End Property
	Private Shared m_Amount_deposit_appropriation_bank as String = "Amount_deposit_appropriation_bank"

	''Amount_deposit_appropriation_card(数値型)
	Public Shared ReadOnly Property Amount_deposit_appropriation_card() as String
		get
			Return m_Amount_deposit_appropriation_card
		End Get
	End Property
	''' <summary>
	''' The three Amount_deposit_appropriation_ entries differ only by the cash, bank or card
	''' suffix, and the suffix is part of the literal.
	''' </summary>
	Private Shared m_Amount_deposit_appropriation_card as String = "Amount_deposit_appropriation_card"

	''Amount_card_total(数値型)
	Public Shared ReadOnly Property Amount_card_total() as String
		get
			Return m_Amount_card_total
		End Get
	End Property
	Private Shared m_Amount_card_total as String = "Amount_card_total"

	''Uncollect_payment_date(日付型)
	Public Shared ReadOnly Property Uncollect_payment_date() as String
		get
			Return m_Uncollect_payment_date
		End Get
	End Property
	''' <summary>
	''' The only date-tagged entry in this class besides Pay_date.
	''' </summary>
	Private Shared m_Uncollect_payment_date as String = "Uncollect_payment_date"

	''Amount_uncollect(数値型)
	Public Shared ReadOnly Property Amount_uncollect() as String
		get
			Return m_Amount_uncollect
		End Get
	End Property
	Private Shared m_Amount_uncollect as String = "Amount_uncollect"

	''Amount_pay_all(数値型)
	Public Shared ReadOnly Property Amount_pay_all() as String
		get
			Return m_Amount_pay_all
		End Get
	End Property
	Private Shared m_Amount_pay_all as String = "Amount_pay_all"

	''Tempreg_flag(数値型)
	Public Shared ReadOnly Property Tempreg_flag() as String
		get
			Return m_Tempreg_flag
		End Get
	End Property
	''' <summary>
	''' The only entry in this class whose name ends in _flag, and like the amounts it is tagged
	''' numeric.
	''' </summary>
	Private Shared m_Tempreg_flag as String = "Tempreg_flag"

	''Accounting_unit_id(数値型)
	Public Shared ReadOnly Property Accounting_unit_id() as String
		get
			Return m_Accounting_unit_id
		End Get
	End Property
	Private Shared m_Accounting_unit_id as String = "Accounting_unit_id"

	''Amount_add_tax(数値型)
	Public Shared ReadOnly Property Amount_add_tax() as String
		get
			Return m_Amount_add_tax
		End Get
	End Property
	Private Shared m_Amount_add_tax as String = "Amount_add_tax"

	''Point_kbn(数値型)
	Public Shared ReadOnly Property Point_kbn() as String
		get
			Return m_Point_kbn
		End Get
	End Property
	Private Shared m_Point_kbn as String = "Point_kbn"

	''Point_cash(数値型)
	Public Shared ReadOnly Property Point_cash() as String
		get
			Return m_Point_cash
		End Get
	End Property
	Private Shared m_Point_cash as String = "Point_cash"

	''Point_bank(数値型)
	Public Shared ReadOnly Property Point_bank() as String
		get
			Return m_Point_bank
		End Get
	End Property
	Private Shared m_Point_bank as String = "Point_bank"

	''Point_card(数値型)
	Public Shared ReadOnly Property Point_card() as String
		get
			Return m_Point_card
		End Get
	End Property
	''' <summary>
	''' Point_cash, Point_bank and Point_card mirror Amount_cash, Amount_bank and Amount_card_total
	''' in naming, but each is a separate name with its own literal, and the class does not relate
	''' their values.
	''' </summary>
	Private Shared m_Point_card as String = "Point_card"

	''Point_introduce(数値型)
	Public Shared ReadOnly Property Point_introduce() as String
		get
			Return m_Point_introduce
		End Get
	End Property
	Private Shared m_Point_introduce as String = "Point_introduce"

	''Point_birthmonth(数値型)
	Public Shared ReadOnly Property Point_birthmonth() as String
		get
			Return m_Point_birthmonth
		End Get
	End Property
	Private Shared m_Point_birthmonth as String = "Point_birthmonth"

	''Point_appropriation(数値型)
	Public Shared ReadOnly Property Point_appropriation() as String
		get
			Return m_Point_appropriation
		End Get
	End Property
	Private Shared m_Point_appropriation as String = "Point_appropriation"

	''Point_regulation(数値型)
	Public Shared ReadOnly Property Point_regulation() as String
		get
			Return m_Point_regulation
		End Get
	End Property
	Private Shared m_Point_regulation as String = "Point_regulation"

	''Point_all(数値型)
	Public Shared ReadOnly Property Point_all() as String
		get
			Return m_Point_all
		End Get
	End Property
	''' <summary>
	''' Point_all closes the list. Like every Point_ entry here it is tagged numeric, and it is only
	''' a name; the class does not sum anything.
	''' </summary>
	Private Shared m_Point_all as String = "Point_all"

End Class
End Namespace
