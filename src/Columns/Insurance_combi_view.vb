' Holds one string constant for each field of the insurance combination view, each spelled exactly
' like its property, so callers refer to fields through compile-checked names instead of literals.
' The class is sealed, its only constructor is private, and each value is fixed once the type
' initializes. Insurance fields carry a Primary_ prefix, and four numbered slots describe
' public-money entries.
Namespace Columns
Public NotInheritable Class Insurance_combi_view
	Public Shared ReadOnly Property Insurance_combi_id As String = "Insurance_combi_id"
	Public Shared ReadOnly Property Patient_id As String = "Patient_id"
	Public Shared ReadOnly Property Medical_no As String = "Medical_no"
	Public Shared ReadOnly Property Insurance_combi_seq As String = "Insurance_combi_seq"
	Public Shared ReadOnly Property Primary_patient_insurance_id As String = "Primary_patient_insurance_id"
	''' <summary>
	''' The Primary_ prefix separates these from the unprefixed Insurance_no, Insurer_no and related
	''' keys in Insurance_combi_search_view, so those keys cannot be used in their place.
	''' </summary>
	Public Shared ReadOnly Property Primary_insurance_no As String = "Primary_insurance_no"
	Public Shared ReadOnly Property Primary_insurer_no As String = "Primary_insurer_no"
	Public Shared ReadOnly Property Primary_insurer_first_name As String = "Primary_insurer_first_name"
	Public Shared ReadOnly Property Primary_insurer_last_name As String = "Primary_insurer_last_name"
	Public Shared ReadOnly Property Primary_family As String = "Primary_family"
	Public Shared ReadOnly Property Primary_rate As String = "Primary_rate"
	Public Shared ReadOnly Property Primary_insurance_code As String = "Primary_insurance_code"
	Public Shared ReadOnly Property Primary_insurance_num As String = "Primary_insurance_num"
	''' <summary>
	''' Each numbered slot from 1 to 4 repeats seven base names, so "Upper_amount" &amp; 4 gives
	''' "Upper_amount4", the value of Upper_amount4.
	''' </summary>
	Public Shared ReadOnly Property Patient_public_money_id1 As String = "Patient_public_money_id1"
	Public Shared ReadOnly Property Public_no1 As String = "Public_no1"
	''' <summary>
	''' Payment, Rate and Upper_amount appear in each slot here but not in
	''' Insurance_combi_search_view, which instead has System_name in each slot.
	''' </summary>
	Public Shared ReadOnly Property Payment1 As String = "Payment1"
	Public Shared ReadOnly Property Burden_no1 As String = "Burden_no1"
	Public Shared ReadOnly Property Recipient_no1 As String = "Recipient_no1"
	Public Shared ReadOnly Property Rate1 As String = "Rate1"
	Public Shared ReadOnly Property Upper_amount1 As String = "Upper_amount1"
	Public Shared ReadOnly Property Patient_public_money_id2 As String = "Patient_public_money_id2"
	Public Shared ReadOnly Property Public_no2 As String = "Public_no2"
	Public Shared ReadOnly Property Payment2 As String = "Payment2"
	Public Shared ReadOnly Property Burden_no2 As String = "Burden_no2"
	Public Shared ReadOnly Property Recipient_no2 As String = "Recipient_no2"
	Public Shared ReadOnly Property Rate2 As String = "Rate2"
	Public Shared ReadOnly Property Upper_amount2 As String = "Upper_amount2"
	Public Shared ReadOnly Property Patient_public_money_id3 As String = "Patient_public_money_id3"
	Public Shared ReadOnly Property Public_no3 As String = "Public_no3"
	Public Shared ReadOnly Property Payment3 As String = "Payment3"
	Public Shared ReadOnly Property Burden_no3 As String = "Burden_no3"
	Public Shared ReadOnly Property Recipient_no3 As String = "Recipient_no3"
	Public Shared ReadOnly Property Rate3 As String = "Rate3"
	Public Shared ReadOnly Property Upper_amount3 As String = "Upper_amount3"
	Public Shared ReadOnly Property Patient_public_money_id4 As String = "Patient_public_money_id4"
	Public Shared ReadOnly Property Public_no4 As String = "Public_no4"
	Public Shared ReadOnly Property Payment4 As String = "Payment4"
	Public Shared ReadOnly Property Burden_no4 As String = "Burden_no4"
	Public Shared ReadOnly Property Recipient_no4 As String = "Recipient_no4"
	Public Shared ReadOnly Property Rate4 As String = "Rate4"
	Public Shared ReadOnly Property Upper_amount4 As String = "Upper_amount4"
	''' <summary>
	''' Insurance_kind and the keys that follow hold the same strings as in
	''' Insurance_combi_search_view, so these names are interchangeable between the two classes.
	''' </summary>
	Public Shared ReadOnly Property Insurance_kind As String = "Insurance_kind"
	Public Shared ReadOnly Property Base_id As String = "Base_id"
	Public Shared ReadOnly Property Create_date As String = "Create_date"
	Public Shared ReadOnly Property Create_user_id As String = "Create_user_id"
	Public Shared ReadOnly Property Update_date As String = "Update_date"
	Public Shared ReadOnly Property Update_user_id As String = "Update_user_id"
	Public Shared ReadOnly Property Data_state As String = "Data_state"
#Region "Constructor"
	''' <summary>
	''' This is a static class and cannot be instantiated.
	''' </summary>
	Private Sub New()
	End Sub
#End Region
End Class
End Namespace
