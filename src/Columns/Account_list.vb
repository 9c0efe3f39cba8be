' Supplies column-name text for an account listing, as Shared read-only properties on a class with
' a private constructor, each returning a private Shared field set to a literal equal to the
' property name. Unlike the other two classes shown, every entry here is tagged as string,
' including Quantity, Amount, Amount_true and Examination_date.
Namespace Columns
Public NotInheritable Class Account_list 

	''' <summary>
	''' The private constructor, together with NotInheritable, leaves no way to create an instance;
	''' all access goes through the class name.
	''' </summary>
	Private Sub New()
	End Sub 

	''Patient_no(文字列型)
	Public Shared ReadOnly Property Patient_no() as String
		get
			Return m_Patient_no
		End Get
	End Property
	Private Shared m_Patient_no as String = "Patient_no"

	''Examination_date(文字列型)
	Public Shared ReadOnly Property Examination_date() as String
		get
			Return m_Examination_date
		End Get
	End Property
	Private Shared m_Examination_date as String = "Examination_date"

	''Seq(文字列型)
	Public Shared ReadOnly Property Seq() as String
		get
			Return m_Seq
		End Get
	End Property
	''' <summary>
	''' Seq is tagged as string like the other entries here; the property returns only the text
	''' "Seq" and says nothing about ordering.
	''' </summary>
	Private Shared m_Seq as String = "Seq"

	''Patient_name(文字列型)
	Public Shared ReadOnly Property Patient_name() as String
		get
			Return m_Patient_name
		End Get
	End Property
	Private Shared m_Patient_name as String = "Patient_name"

	''Account_type(文字列型)
	Public Shared ReadOnly Property Account_type() as String
		get
			Return m_Account_type
		End Get
	End Property
	Private Shared m_Account_type as String = "Account_type"

	''Account_dtl(文字列型)
	Public Shared ReadOnly Property Account_dtl() as String
		get
			Return m_Account_dtl
		End Get
	End Property
	Private Shared m_Account_dtl as String = "Account_dtl"

	''Ope_name(文字列型)
	Public Shared ReadOnly Property Ope_name() as String
		get
			Return m_Ope_name
		End Get
	End Property
	Private Shared m_Ope_name as String = "Ope_name"

	''Insurance_flg(文字列型)
	Public Shared ReadOnly Property Insurance_flg() as String
		get
			Return m_Insurance_flg
		End Get
	End Property
	''' <summary>
	''' The literal keeps the shortened "flg" spelling, so it differs from any "_flag" text;
	''' Insurance_kbn further down is a separate entry with its own literal.
	''' </summary>
	Private Shared m_Insurance_flg as String = "Insurance_flg"

	''Itemtype_name(文字列型)
	Public Shared ReadOnly Property Itemtype_name() as String
		get
			Return m_Itemtype_name
		End Get
	End Property
	Private Shared m_Itemtype_name as String = "Itemtype_name"

	''Account_part(文字列型)
	Public Shared ReadOnly Property Account_part() as String
		get
			Return m_Account_part
		End Get
	End Property
	Private Shared m_Account_part as String = "Account_part"

	''Part_name(文字列型)
	Public Shared ReadOnly Property Part_name() as String
		get
			Return m_Part_name
		End Get
	End Property
	Private Shared m_Part_name as String = "Part_name"

	''Item_name(文字列型)
	Public Shared ReadOnly Property Item_name() as String
		get
			Return m_Item_name
		End Get
	End Property
	Private Shared m_Item_name as String = "Item_name"

	''Account_treatment(文字列型)
	Public Shared ReadOnly Property Account_treatment() as String
		get
			Return m_Account_treatment
		End Get
	End Property
	Private Shared m_Account_treatment as String = "Account_treatment"

	''Treatment_name(文字列型)
	Public Shared ReadOnly Property Treatment_name() as String
		get
			Return m_Treatment_name
		End Get
	End Property
	Private Shared m_Treatment_name as String = "Treatment_name"

	''Quantity(文字列型)
	Public Shared ReadOnly Property Quantity() as String
		get
			Return m_Quantity
		End Get
	End Property
	Private Shared m_Quantity as String = "Quantity"

	''Sales_staff(文字列型)
	Public Shared ReadOnly Property Sales_staff() as String
		get
			Return m_Sales_staff
		End Get
	End Property
	Private Shared m_Sales_staff as String = "Sales_staff"

	''Amount(文字列型)
	Public Shared ReadOnly Property Amount() as String
		get
			Return m_Amount
		End Get
	End Property
	''' <summary>
	''' Amount and Amount_true share their text with the entries of the same name in
	''' Account_line_search_view, but those are tagged numeric and these string; each class keeps
	''' its own field.
	''' </summary>
	Private Shared m_Amount as String = "Amount"

	''Amount_true(文字列型)
	Public Shared ReadOnly Property Amount_true() as String
		get
			Return m_Amount_true
		End Get
	End Property
	Private Shared m_Amount_true as String = "Amount_true"

	''No_tax(文字列型)
	Public Shared ReadOnly Property No_tax() as String
		get
			Return m_No_tax
		End Get
	End Property
	''' <summary>
	''' Named No_tax here, without the _flag suffix used by Account_line_search_view, so the two
	''' literals are not interchangeable.
	''' </summary>
	Private Shared m_No_tax as String = "No_tax"

	''Insurance_kbn(文字列型)
	Public Shared ReadOnly Property Insurance_kbn() as String
		get
			Return m_Insurance_kbn
		End Get
	End Property
	Private Shared m_Insurance_kbn as String = "Insurance_kbn"

End Class
End Namespace
