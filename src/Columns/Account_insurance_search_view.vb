' Supplies a fixed set of name strings through shared read-only properties, and each property
' returns text identical to its own name. For example, Patient_id returns "Patient_id" and
' Other_clinic_time_1 returns "Other_clinic_time_1". Callers reach every value through the class
' name, so a misspelt member fails at compile time, whereas a misspelt literal string would not.
' Each property reads a private shared field that is initialised once and never written again, so
' the class holds no changing state. No method needs to be called in any order, because nothing
' has to be set up before a getter is used.
Namespace Columns
	''' <summary>
	''' The class is NotInheritable and its only constructor is private, so it can be neither
	''' subclassed nor created from outside. Every member is reached through the type, as in
	''' Columns.Account_insurance_search_view.Burden_rate. That call yields the string
	''' "Burden_rate".
	''' </summary>
	Public NotInheritable Class Account_insurance_search_view
		''' <summary>
		''' Every name in the class follows the pattern that starts here. A parameterless ReadOnly
		''' property has only a getter, and the getter returns the private shared field declared
		''' just below it without change. To add a name, add both the property and its field, and
		''' make the field text match the property name exactly.
		''' </summary>
		Public Shared ReadOnly Property Account_insurance_id() As String
			Get
				Return m_Account_insurance_id
			End Get
		End Property
		''' <summary>
		''' The field is neither Const nor ReadOnly, but no code in the class assigns it after its
		''' initializer, so its value stays fixed. Shared field initializers run when the type is
		''' first initialized, before any shared field is read. A getter therefore never returns
		''' Nothing, even though the property is declared above its field.
		''' </summary>
		Private Shared m_Account_insurance_id As String = "Account_insurance_id"
		Public Shared ReadOnly Property Patient_id() As String
			Get
				Return m_Patient_id
			End Get
		End Property
		Private Shared m_Patient_id As String = "Patient_id"
		Public Shared ReadOnly Property Medical_no() As String
			Get
				Return m_Medical_no
			End Get
		End Property
		''' <summary>
		''' Each value keeps the exact casing of its property, with a capital first letter and
		''' lowercase after each underscore. Code that compares these strings case-sensitively
		''' depends on that spelling, so changing only the case of the text changes what such a
		''' comparison matches.
		''' </summary>
		Private Shared m_Medical_no As String = "Medical_no"
		Public Shared ReadOnly Property Patient_name() As String
			Get
				Return m_Patient_name
			End Get
		End Property
		Private Shared m_Patient_name As String = "Patient_name"
		Public Shared ReadOnly Property Examination_date() As String
			Get
				Return m_Examination_date
			End Get
		End Property
		Private Shared m_Examination_date As String = "Examination_date"
		Public Shared ReadOnly Property Treatment_user_id() As String
			Get
				Return m_Treatment_user_id
			End Get
		End Property
		Private Shared m_Treatment_user_id As String = "Treatment_user_id"
		Public Shared ReadOnly Property Treatment_user_name() As String
			Get
				Return m_Treatment_user_name
			End Get
		End Property
		Private Shared m_Treatment_user_name As String = "Treatment_user_name"
		''' <summary>
		''' Seq stands as written in both the property and its value. The class adds no meaning to a
		''' name beyond returning its text.
		''' </summary>
		Public Shared ReadOnly Property Seq() As String
			Get
				Return m_Seq
			End Get
		End Property
		Private Shared m_Seq As String = "Seq"
		''' <summary>
		''' Amount, score and rate names follow from here. The class only returns their names as
		''' strings and does no arithmetic, rounding or type conversion. Whatever kind of value goes
		''' with each name is settled by the code that uses it.
		''' </summary>
		Public Shared ReadOnly Property Division_receipt_sum_id() As String
			Get
				Return m_Division_receipt_sum_id
			End Get
		End Property
		Private Shared m_Division_receipt_sum_id As String = "Division_receipt_sum_id"
		Public Shared ReadOnly Property Total_score() As String
			Get
				Return m_Total_score
			End Get
		End Property
		Private Shared m_Total_score As String = "Total_score"
		Public Shared ReadOnly Property Burden_amount() As String
			Get
				Return m_Burden_amount
			End Get
		End Property
		Private Shared m_Burden_amount As String = "Burden_amount"
		Public Shared ReadOnly Property Insurance_combi_id() As String
			Get
				Return m_Insurance_combi_id
			End Get
		End Property
		Private Shared m_Insurance_combi_id As String = "Insurance_combi_id"
		Public Shared ReadOnly Property Burden_rate() As String
			Get
				Return m_Burden_rate
			End Get
		End Property
		Private Shared m_Burden_rate As String = "Burden_rate"
		Public Shared ReadOnly Property No_demand_amount() As String
			Get
				Return m_No_demand_amount
			End Get
		End Property
		Private Shared m_No_demand_amount As String = "No_demand_amount"
		''' <summary>
		''' Names from here to Own_expense_no_tax_flag3 come in three numbered slots of four: item
		''' id, item name, amount and no-tax flag. Each ends in the slot digit with no separator.
		''' "Own_expense_item_id" &amp; 2 builds "Own_expense_item_id2", which matches the property
		''' below. A fourth slot would need four more property-and-field pairs ending in 4.
		''' </summary>
		Public Shared ReadOnly Property Own_expense_item_id1() As String
			Get
				Return m_Own_expense_item_id1
			End Get
		End Property
		Private Shared m_Own_expense_item_id1 As String = "Own_expense_item_id1"
		Public Shared ReadOnly Property Own_expense_item_name1() As String
			Get
				Return m_Own_expense_item_name1
			End Get
		End Property
		Private Shared m_Own_expense_item_name1 As String = "Own_expense_item_name1"
		Public Shared ReadOnly Property Own_expense1() As String
			Get
				Return m_Own_expense1
			End Get
		End Property
		Private Shared m_Own_expense1 As String = "Own_expense1"
		Public Shared ReadOnly Property Own_expense_no_tax_flag1() As String
			Get
				Return m_Own_expense_no_tax_flag1
			End Get
		End Property
		Private Shared m_Own_expense_no_tax_flag1 As String = "Own_expense_no_tax_flag1"
		Public Shared ReadOnly Property Own_expense_item_id2() As String
			Get
				Return m_Own_expense_item_id2
			End Get
		End Property
		Private Shared m_Own_expense_item_id2 As String = "Own_expense_item_id2"
		Public Shared ReadOnly Property Own_expense_item_name2() As String
			Get
				Return m_Own_expense_item_name2
			End Get
		End Property
		Private Shared m_Own_expense_item_name2 As String = "Own_expense_item_name2"
		Public Shared ReadOnly Property Own_expense2() As String
			Get
				Return m_Own_expense2
			End Get
		End Property
		Private Shared m_Own_expense2 As String = "Own_expense2"
		Public Shared ReadOnly Property Own_expense_no_tax_flag2() As String
			Get
				Return m_Own_expense_no_tax_flag2
			End Get
		End Property
		Private Shared m_Own_expense_no_tax_flag2 As String = "Own_expense_no_tax_flag2"
		Public Shared ReadOnly Property Own_expense_item_id3() As String
			Get
				Return m_Own_expense_item_id3
			End Get
		End Property
		Private Shared m_Own_expense_item_id3 As String = "Own_expense_item_id3"
		Public Shared ReadOnly Property Own_expense_item_name3() As String
			Get
				Return m_Own_expense_item_name3
			End Get
		End Property
		Private Shared m_Own_expense_item_name3 As String = "Own_expense_item_name3"
		Public Shared ReadOnly Property Own_expense3() As String
			Get
				Return m_Own_expense3
			End Get
		End Property
		Private Shared m_Own_expense3 As String = "Own_expense3"
		Public Shared ReadOnly Property Own_expense_no_tax_flag3() As String
			Get
				Return m_Own_expense_no_tax_flag3
			End Get
		End Property
		Private Shared m_Own_expense_no_tax_flag3 As String = "Own_expense_no_tax_flag3"
		''' <summary>
		''' The three total names are plain strings of their own. Nothing in this class derives them
		''' from, or links them to, the numbered slots above.
		''' </summary>
		Public Shared ReadOnly Property Total_own_expense_at() As String
			Get
				Return m_Total_own_expense_at
			End Get
		End Property
		Private Shared m_Total_own_expense_at As String = "Total_own_expense_at"
		Public Shared ReadOnly Property Total_own_expense_tax() As String
			Get
				Return m_Total_own_expense_tax
			End Get
		End Property
		Private Shared m_Total_own_expense_tax As String = "Total_own_expense_tax"
		Public Shared ReadOnly Property Total_own_expense() As String
			Get
				Return m_Total_own_expense
			End Get
		End Property
		Private Shared m_Total_own_expense As String = "Total_own_expense"
		Public Shared ReadOnly Property Remarks() As String
			Get
				Return m_Remarks
			End Get
		End Property
		Private Shared m_Remarks As String = "Remarks"
		''' <summary>
		''' Demand, recovery, receipt and payment names continue the money-related group. Like the
		''' others, each returns its own name and nothing else.
		''' </summary>
		Public Shared ReadOnly Property Demand_amount() As String
			Get
				Return m_Demand_amount
			End Get
		End Property
		Private Shared m_Demand_amount As String = "Demand_amount"
		Public Shared ReadOnly Property No_demand_recovery() As String
			Get
				Return m_No_demand_recovery
			End Get
		End Property
		Private Shared m_No_demand_recovery As String = "No_demand_recovery"
		Public Shared ReadOnly Property Outstanding_recovery() As String
			Get
				Return m_Outstanding_recovery
			End Get
		End Property
		Private Shared m_Outstanding_recovery As String = "Outstanding_recovery"
		Public Shared ReadOnly Property Total_receipt_amount() As String
			Get
				Return m_Total_receipt_amount
			End Get
		End Property
		Private Shared m_Total_receipt_amount As String = "Total_receipt_amount"
		Public Shared ReadOnly Property Cash_amount() As String
			Get
				Return m_Cash_amount
			End Get
		End Property
		Private Shared m_Cash_amount As String = "Cash_amount"
		Public Shared ReadOnly Property Bank_amount() As String
			Get
				Return m_Bank_amount
			End Get
		End Property
		Private Shared m_Bank_amount As String = "Bank_amount"
		Public Shared ReadOnly Property Total_card_amount() As String
			Get
				Return m_Total_card_amount
			End Get
		End Property
		Private Shared m_Total_card_amount As String = "Total_card_amount"
		Public Shared ReadOnly Property Outstanding_amount() As String
			Get
				Return m_Outstanding_amount
			End Get
		End Property
		Private Shared m_Outstanding_amount As String = "Outstanding_amount"
		Public Shared ReadOnly Property Total_payment_amount() As String
			Get
				Return m_Total_payment_amount
			End Get
		End Property
		Private Shared m_Total_payment_amount As String = "Total_payment_amount"
		''' <summary>
		''' The names from here onward cover patient details in the same class as the billing names
		''' above. No member groups or separates them, so a caller gets the same kind of plain
		''' string from every property.
		''' </summary>
		Public Shared ReadOnly Property Patient_name_kana() As String
			Get
				Return m_Patient_name_kana
			End Get
		End Property
		Private Shared m_Patient_name_kana As String = "Patient_name_kana"
		Public Shared ReadOnly Property Marriage_flag() As String
			Get
				Return m_Marriage_flag
			End Get
		End Property
		Private Shared m_Marriage_flag As String = "Marriage_flag"
		Public Shared ReadOnly Property Birth_name() As String
			Get
				Return m_Birth_name
			End Get
		End Property
		Private Shared m_Birth_name As String = "Birth_name"
		Public Shared ReadOnly Property Receipt_name() As String
			Get
				Return m_Receipt_name
			End Get
		End Property
		Private Shared m_Receipt_name As String = "Receipt_name"
		''' <summary>
		''' Sex_kbn, Call_by_kbn and the two blood names all keep the "_kbn" ending unchanged in
		''' their text. A caller looking up any of them must include that ending exactly.
		''' </summary>
		Public Shared ReadOnly Property Sex_kbn() As String
			Get
				Return m_Sex_kbn
			End Get
		End Property
		Private Shared m_Sex_kbn As String = "Sex_kbn"
		Public Shared ReadOnly Property Birth_date() As String
			Get
				Return m_Birth_date
			End Get
		End Property
		Private Shared m_Birth_date As String = "Birth_date"
		Public Shared ReadOnly Property Age() As String
			Get
				Return m_Age
			End Get
		End Property
		Private Shared m_Age As String = "Age"
		''' <summary>
		''' Phone and fax names come in pairs: a value name followed by a Contactable_..._flag name
		''' for the same channel. The two mail names after them use an ..._allowed_flag ending
		''' instead. A caller that builds a flag name from a value name must therefore use the right
		''' ending for each group.
		''' </summary>
		Public Shared ReadOnly Property Home_phone() As String
			Get
				Return m_Home_phone
			End Get
		End Property
		Private Shared m_Home_phone As String = "Home_phone"
		Public Shared ReadOnly Property Contactable_home_phone_flag() As String
			Get
				Return m_Contactable_home_phone_flag
			End Get
		End Property
		Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
		Public Shared ReadOnly Property Mobile_phone() As String
			Get
				Return m_Mobile_phone
			End Get
		End Property
		Private Shared m_Mobile_phone As String = "Mobile_phone"
		Public Shared ReadOnly Property Contactable_mobile_phone_flag() As String
			Get
				Return m_Contactable_mobile_phone_flag
			End Get
		End Property
		Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
		Public Shared ReadOnly Property Fax() As String
			Get
				Return m_Fax
			End Get
		End Property
		Private Shared m_Fax As String = "Fax"
		Public Shared ReadOnly Property Contactable_fax_flag() As String
			Get
				Return m_Contactable_fax_flag
			End Get
		End Property
		Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"
		Public Shared ReadOnly Property Call_by_kbn() As String
			Get
				Return m_Call_by_kbn
			End Get
		End Property
		Private Shared m_Call_by_kbn As String = "Call_by_kbn"
		Public Shared ReadOnly Property Call_by_memo() As String
			Get
				Return m_Call_by_memo
			End Get
		End Property
		Private Shared m_Call_by_memo As String = "Call_by_memo"
		Public Shared ReadOnly Property Mail_personal() As String
			Get
				Return m_Mail_personal
			End Get
		End Property
		Private Shared m_Mail_personal As String = "Mail_personal"
		Public Shared ReadOnly Property Mail_personal_allowed_flag() As String
			Get
				Return m_Mail_personal_allowed_flag
			End Get
		End Property
		Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
		Public Shared ReadOnly Property Mail_mobile() As String
			Get
				Return m_Mail_mobile
			End Get
		End Property
		Private Shared m_Mail_mobile As String = "Mail_mobile"
		Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
			Get
				Return m_Mail_mobile_allowed_flag
			End Get
		End Property
		Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
		''' <summary>
		''' The home and other addresses use parallel names: a zip code, two numbered address lines
		''' and a Dm_..._flag. Other_name has no home counterpart. The address digits have no
		''' underscore, so "Address_home" &amp; 1 gives "Address_home1".
		''' </summary>
		Public Shared ReadOnly Property Zip_code_home() As String
			Get
				Return m_Zip_code_home
			End Get
		End Property
		Private Shared m_Zip_code_home As String = "Zip_code_home"
		Public Shared ReadOnly Property Address_home1() As String
			Get
				Return m_Address_home1
			End Get
		End Property
		Private Shared m_Address_home1 As String = "Address_home1"
		Public Shared ReadOnly Property Address_home2() As String
			Get
				Return m_Address_home2
			End Get
		End Property
		Private Shared m_Address_home2 As String = "Address_home2"
		Public Shared ReadOnly Property Dm_home_flag() As String
			Get
				Return m_Dm_home_flag
			End Get
		End Property
		Private Shared m_Dm_home_flag As String = "Dm_home_flag"
		Public Shared ReadOnly Property Other_name() As String
			Get
				Return m_Other_name
			End Get
		End Property
		Private Shared m_Other_name As String = "Other_name"
		Public Shared ReadOnly Property Zip_code_other() As String
			Get
				Return m_Zip_code_other
			End Get
		End Property
		Private Shared m_Zip_code_other As String = "Zip_code_other"
		Public Shared ReadOnly Property Address_other1() As String
			Get
				Return m_Address_other1
			End Get
		End Property
		Private Shared m_Address_other1 As String = "Address_other1"
		Public Shared ReadOnly Property Address_other2() As String
			Get
				Return m_Address_other2
			End Get
		End Property
		Private Shared m_Address_other2 As String = "Address_other2"
		Public Shared ReadOnly Property Dm_other_flag() As String
			Get
				Return m_Dm_other_flag
			End Get
		End Property
		Private Shared m_Dm_other_flag As String = "Dm_other_flag"
		Public Shared ReadOnly Property First_visit_date() As String
			Get
				Return m_First_visit_date
			End Get
		End Property
		Private Shared m_First_visit_date As String = "First_visit_date"
		Public Shared ReadOnly Property Precautions() As String
			Get
				Return m_Precautions
			End Get
		End Property
		Private Shared m_Precautions As String = "Precautions"
		Public Shared ReadOnly Property Occupation_name() As String
			Get
				Return m_Occupation_name
			End Get
		End Property
		Private Shared m_Occupation_name As String = "Occupation_name"
		Public Shared ReadOnly Property Death_flag() As String
			Get
				Return m_Death_flag
			End Get
		End Property
		Private Shared m_Death_flag As String = "Death_flag"
		Public Shared ReadOnly Property Death_date() As String
			Get
				Return m_Death_date
			End Get
		End Property
		Private Shared m_Death_date As String = "Death_date"
		Public Shared ReadOnly Property Point_member_flag() As String
			Get
				Return m_Point_member_flag
			End Get
		End Property
		Private Shared m_Point_member_flag As String = "Point_member_flag"
		Public Shared ReadOnly Property Introduce_name() As String
			Get
				Return m_Introduce_name
			End Get
		End Property
		Private Shared m_Introduce_name As String = "Introduce_name"
		''' <summary>
		''' Special_name, Infection_name and Allergy_name each have three slots numbered 1 to 3,
		''' with the digit attached directly to the name. None of these groups has a slot 0 or a
		''' slot 4.
		''' </summary>
		Public Shared ReadOnly Property Special_name1() As String
			Get
				Return m_Special_name1
			End Get
		End Property
		Private Shared m_Special_name1 As String = "Special_name1"
		Public Shared ReadOnly Property Special_name2() As String
			Get
				Return m_Special_name2
			End Get
		End Property
		Private Shared m_Special_name2 As String = "Special_name2"
		Public Shared ReadOnly Property Special_name3() As String
			Get
				Return m_Special_name3
			End Get
		End Property
		Private Shared m_Special_name3 As String = "Special_name3"
		Public Shared ReadOnly Property Height() As String
			Get
				Return m_Height
			End Get
		End Property
		Private Shared m_Height As String = "Height"
		Public Shared ReadOnly Property Weight() As String
			Get
				Return m_Weight
			End Get
		End Property
		Private Shared m_Weight As String = "Weight"
		Public Shared ReadOnly Property Blood_rhway_kbn() As String
			Get
				Return m_Blood_rhway_kbn
			End Get
		End Property
		Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"
		Public Shared ReadOnly Property Blood_abway_kbn() As String
			Get
				Return m_Blood_abway_kbn
			End Get
		End Property
		Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"
		Public Shared ReadOnly Property Smoking_flag() As String
			Get
				Return m_Smoking_flag
			End Get
		End Property
		Private Shared m_Smoking_flag As String = "Smoking_flag"
		Public Shared ReadOnly Property Smoking_detail() As String
			Get
				Return m_Smoking_detail
			End Get
		End Property
		Private Shared m_Smoking_detail As String = "Smoking_detail"
		Public Shared ReadOnly Property Drinking_flag() As String
			Get
				Return m_Drinking_flag
			End Get
		End Property
		Private Shared m_Drinking_flag As String = "Drinking_flag"
		Public Shared ReadOnly Property Drinking_detail() As String
			Get
				Return m_Drinking_detail
			End Get
		End Property
		Private Shared m_Drinking_detail As String = "Drinking_detail"
		Public Shared ReadOnly Property Infection_name1() As String
			Get
				Return m_Infection_name1
			End Get
		End Property
		Private Shared m_Infection_name1 As String = "Infection_name1"
		Public Shared ReadOnly Property Infection_name2() As String
			Get
				Return m_Infection_name2
			End Get
		End Property
		Private Shared m_Infection_name2 As String = "Infection_name2"
		Public Shared ReadOnly Property Infection_name3() As String
			Get
				Return m_Infection_name3
			End Get
		End Property
		Private Shared m_Infection_name3 As String = "Infection_name3"
		Public Shared ReadOnly Property Allergy_name1() As String
			Get
				Return m_Allergy_name1
			End Get
		End Property
		Private Shared m_Allergy_name1 As String = "Allergy_name1"
		Public Shared ReadOnly Property Allergy_name2() As String
			Get
				Return m_Allergy_name2
			End Get
		End Property
		Private Shared m_Allergy_name2 As String = "Allergy_name2"
		Public Shared ReadOnly Property Allergy_name3() As String
			Get
				Return m_Allergy_name3
			End Get
		End Property
		Private Shared m_Allergy_name3 As String = "Allergy_name3"
		''' <summary>
		''' Infection_remarks and Medical_history are single names with no numbered slots, unlike
		''' the infection and allergy names just above.
		''' </summary>
		Public Shared ReadOnly Property Infection_remarks() As String
			Get
				Return m_Infection_remarks
			End Get
		End Property
		Private Shared m_Infection_remarks As String = "Infection_remarks"
		Public Shared ReadOnly Property Medical_history() As String
			Get
				Return m_Medical_history
			End Get
		End Property
		Private Shared m_Medical_history As String = "Medical_history"
		''' <summary>
		''' Unlike the other numbered names, the two Other_clinic pairs put an underscore before the
		''' digit. "Other_clinic_time_" &amp; 1 gives "Other_clinic_time_1", while "Special_name"
		''' &amp; 1 gives "Special_name1". Code that builds these names by joining a prefix and an
		''' index must keep that difference.
		''' </summary>
		Public Shared ReadOnly Property Other_clinic_time_1() As String
			Get
				Return m_Other_clinic_time_1
			End Get
		End Property
		Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"
		Public Shared ReadOnly Property Other_clinic_content_1() As String
			Get
				Return m_Other_clinic_content_1
			End Get
		End Property
		Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"
		Public Shared ReadOnly Property Other_clinic_time_2() As String
			Get
				Return m_Other_clinic_time_2
			End Get
		End Property
		Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"
		Public Shared ReadOnly Property Other_clinic_content_2() As String
			Get
				Return m_Other_clinic_content_2
			End Get
		End Property
		Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"
		''' <summary>
		''' The staff names pair by their trailing digit, so Staff_job_name1 goes with Staff_name1
		''' and Staff_job_name2 with Staff_name2. Here the digit follows the name with no
		''' underscore, the opposite of the Other_clinic names above.
		''' </summary>
		Public Shared ReadOnly Property Staff_job_name1() As String
			Get
				Return m_Staff_job_name1
			End Get
		End Property
		Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
		Public Shared ReadOnly Property Staff_name1() As String
			Get
				Return m_Staff_name1
			End Get
		End Property
		Private Shared m_Staff_name1 As String = "Staff_name1"
		Public Shared ReadOnly Property Staff_job_name2() As String
			Get
				Return m_Staff_job_name2
			End Get
		End Property
		Private Shared m_Staff_job_name2 As String = "Staff_job_name2"
		Public Shared ReadOnly Property Staff_name2() As String
			Get
				Return m_Staff_name2
			End Get
		End Property
		Private Shared m_Staff_name2 As String = "Staff_name2"
		Public Shared ReadOnly Property Reception_date() As String
			Get
				Return m_Reception_date
			End Get
		End Property
		Private Shared m_Reception_date As String = "Reception_date"
		''' <summary>
		''' Both Patient_pconnect names share the prefix exactly as written. One ends in _id and the
		''' other in _create_date.
		''' </summary>
		Public Shared ReadOnly Property Patient_pconnect_id() As String
			Get
				Return m_Patient_pconnect_id
			End Get
		End Property
		Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"
		Public Shared ReadOnly Property Patient_pconnect_create_date() As String
			Get
				Return m_Patient_pconnect_create_date
			End Get
		End Property
		Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
		Public Shared ReadOnly Property Base_id() As String
			Get
				Return m_Base_id
			End Get
		End Property
		Private Shared m_Base_id As String = "Base_id"
		''' <summary>
		''' Create_date, Create_user_id, Update_date and Update_user_id follow a creation and update
		''' pattern, and Data_state comes after them. These are ordinary entries; the class does not
		''' set, check or stamp any of their values.
		''' </summary>
		Public Shared ReadOnly Property Create_date() As String
			Get
				Return m_Create_date
			End Get
		End Property
		Private Shared m_Create_date As String = "Create_date"
		Public Shared ReadOnly Property Create_user_id() As String
			Get
				Return m_Create_user_id
			End Get
		End Property
		Private Shared m_Create_user_id As String = "Create_user_id"
		Public Shared ReadOnly Property Update_date() As String
			Get
				Return m_Update_date
			End Get
		End Property
		Private Shared m_Update_date As String = "Update_date"
		Public Shared ReadOnly Property Update_user_id() As String
			Get
				Return m_Update_user_id
			End Get
		End Property
		Private Shared m_Update_user_id As String = "Update_user_id"
		''' <summary>
		''' Data_state is the last name in the class. A new name can go anywhere among the pairs,
		''' because the order of declaration does not affect what any getter returns.
		''' </summary>
		Public Shared ReadOnly Property Data_state() As String
			Get
				Return m_Data_state
			End Get
		End Property
		Private Shared m_Data_state As String = "Data_state"
		''' <summary>
		''' The empty private constructor stops the compiler from generating a public default
		''' constructor. Without it, New Account_insurance_search_view() would compile outside the
		''' class. Such an object would add nothing, because every member is Shared.
		''' </summary>
		Private Sub New()
		End Sub
	End Class
End Namespace
