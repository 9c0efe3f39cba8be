' Supplies fixed column-name text for one result shape that combines account-line fields (amounts,
' discounts, staff, course, goods) with patient-record fields (contact details, addresses, health
' notes, audit stamps). Each value is a Shared read-only property on a class that cannot be
' instantiated, and each getter just returns a private Shared field whose initialiser is a string
' literal spelled exactly like the property name. No member calls another, there is no shared
' mutable state in use and no call order to respect. The type tag in each existing comment is
' documentation only, because every property returns String whatever its tag says.
Namespace Columns
''' <summary>
''' NotInheritable plus only Shared members makes the class a holder of named constants: callers go
''' through the class name, for example Columns.Account_line_search_view.Pay_date, which yields the
''' text "Pay_date".
''' </summary>
Public NotInheritable Class Account_line_search_view 

	''' <summary>
	''' Being Private, this constructor means no code outside the class can write New
	''' Account_line_search_view(); together with NotInheritable there is no way to get an instance,
	''' and none is needed because nothing here is per-instance.
	''' </summary>
	Private Sub New()
	End Sub 

	''Account_line_id(数値型)
	Public Shared ReadOnly Property Account_line_id() as String
		get
			' The getter has no logic beyond returning the backing field, so every call gives back
			' the same string and never Nothing, since the field initialiser runs before the field
			' is first read.
			Return m_Account_line_id
		End Get
	End Property
	''' <summary>
	''' The field is Private Shared rather than Const or ReadOnly, yet only its initialiser assigns
	''' it and nothing else in the class writes it, so its value stays fixed for the life of the
	''' process. The literal matches the property name character for character, including case, so a
	''' case-sensitive comparison against "account_line_id" would not match.
	''' </summary>
	Private Shared m_Account_line_id as String = "Account_line_id"

	''Account_id(数値型)
	Public Shared ReadOnly Property Account_id() as String
		get
			Return m_Account_id
		End Get
	End Property
	''' <summary>
	''' The property name and the literal are independent: renaming only the property leaves the
	''' returned text as "Account_id", while editing only the literal changes what every caller
	''' receives without any compile error.
	''' </summary>
	Private Shared m_Account_id as String = "Account_id"

	''Patient_id(数値型)
	Public Shared ReadOnly Property Patient_id() as String
		get
			Return m_Patient_id
		End Get
	End Property
	''' <summary>
	''' Patient_id also appears in Account_pointhistory_view with the same text and the same numeric
	''' tag; the two classes keep separate fields, so changing one literal does not change the
	''' other.
	''' </summary>
	Private Shared m_Patient_id as String = "Patient_id"

	''Medical_no(文字列型)
	Public Shared ReadOnly Property Medical_no() as String
		get
			Return m_Medical_no
		End Get
	End Property
	''' <summary>
	''' Tagged as string, unlike the numeric _id entries just above it, even though it sits among
	''' identifiers.
	''' </summary>
	Private Shared m_Medical_no as String = "Medical_no"

	''Patient_name(文字列型)
	Public Shared ReadOnly Property Patient_name() as String
		get
			Return m_Patient_name
		End Get
	End Property
	Private Shared m_Patient_name as String = "Patient_name"

	''Pay_date(日付型)
	Public Shared ReadOnly Property Pay_date() as String
		get
			Return m_Pay_date
		End Get
	End Property
	''' <summary>
	''' Pay_date is one of seven date-tagged entries here, along with Birth_date, First_visit_date,
	''' Death_date, Reception_date, Create_date and Update_date; the property returns only the name
	''' and carries no date format.
	''' </summary>
	Private Shared m_Pay_date as String = "Pay_date"

	''Account_item_kbn(数値型)
	Public Shared ReadOnly Property Account_item_kbn() as String
		get
			Return m_Account_item_kbn
		End Get
	End Property
	''' <summary>
	''' The kbn suffix is kept exactly as written in the literal. Every entry here with that suffix
	''' (Account_item_kbn, Course_account_kbn, Sex_kbn, Call_by_kbn, Blood_rhway_kbn,
	''' Blood_abway_kbn) is tagged numeric.
	''' </summary>
	Private Shared m_Account_item_kbn as String = "Account_item_kbn"

	''Treatment_id(数値型)
	Public Shared ReadOnly Property Treatment_id() as String
		get
			Return m_Treatment_id
		End Get
	End Property
	Private Shared m_Treatment_id as String = "Treatment_id"

	''Treatment_name(文字列型)
	Public Shared ReadOnly Property Treatment_name() as String
		get
			Return m_Treatment_name
		End Get
	End Property
	Private Shared m_Treatment_name as String = "Treatment_name"

	''Course_id(数値型)
	Public Shared ReadOnly Property Course_id() as String
		get
			Return m_Course_id
		End Get
	End Property
	''' <summary>
	''' Treatment_id, Goods_id and Actions_id are each followed by a matching _name entry, but
	''' Course_id has no Course_name in this class, so only its id text is available here.
	''' </summary>
	Private Shared m_Course_id as String = "Course_id"

	''Goods_id(数値型)
	Public Shared ReadOnly Property Goods_id() as String
		get
			Return m_Goods_id
		End Get
	End Property
	Private Shared m_Goods_id as String = "Goods_id"

	''Goods_name(文字列型)
	Public Shared ReadOnly Property Goods_name() as String
		get
			Return m_Goods_name
		End Get
	End Property
	Private Shared m_Goods_name as String = "Goods_name"

	''Actions_id(数値型)
	Public Shared ReadOnly Property Actions_id() as String
		get
			Return m_Actions_id
		End Get
	End Property
	''' <summary>
	''' The literal keeps the plural "Actions_id", matching the property; a hand-typed "Action_id"
	''' would be a different string.
	''' </summary>
	Private Shared m_Actions_id as String = "Actions_id"

	''Actions_name(文字列型)
	Public Shared ReadOnly Property Actions_name() as String
		get
			Return m_Actions_name
		End Get
	End Property
	Private Shared m_Actions_name as String = "Actions_name"

	''Quantity(数値型)
	Public Shared ReadOnly Property Quantity() as String
		get
			Return m_Quantity
		End Get
	End Property
	''' <summary>
	''' Tagged numeric here, whereas the Quantity entry in Account_list is tagged string. Both
	''' return the same text "Quantity", so the owning class and its tag, not the name, show which
	''' value type goes with it.
	''' </summary>
	Private Shared m_Quantity as String = "Quantity"

	''Staff_id(数値型)
	Public Shared ReadOnly Property Staff_id() as String
		get
			Return m_Staff_id
		End Get
	End Property
	Private Shared m_Staff_id as String = "Staff_id"

	''Staff2_id(数値型)
	Public Shared ReadOnly Property Staff2_id() as String
		get
			Return m_Staff2_id
		End Get
	End Property
	Private Shared m_Staff2_id as String = "Staff2_id"

	''Staff_name(文字列型)
	Public Shared ReadOnly Property Staff_name() as String
		get
			Return m_Staff_name
		End Get
	End Property
	Private Shared m_Staff_name as String = "Staff_name"

	''Staff2_name(文字列型)
	Public Shared ReadOnly Property Staff2_name() as String
		get
			Return m_Staff2_name
		End Get
	End Property
	''' <summary>
	''' Staff_name, Staff2_name and the later Staff_name1 and Staff_name2 differ only by whether and
	''' where a digit appears. Each returns its own distinct text, so picking the neighbouring
	''' property by mistake quietly yields a different column name rather than an error.
	''' </summary>
	Private Shared m_Staff2_name as String = "Staff2_name"

	''Amount_before(数値型)
	Public Shared ReadOnly Property Amount_before() as String
		get
			Return m_Amount_before
		End Get
	End Property
	Private Shared m_Amount_before as String = "Amount_before"

	''Discount_rate(数値型)
	Public Shared ReadOnly Property Discount_rate() as String
		get
			Return m_Discount_rate
		End Get
	End Property
	Private Shared m_Discount_rate as String = "Discount_rate"

	''Discount_amount(数値型)
	Public Shared ReadOnly Property Discount_amount() as String
		get
			Return m_Discount_amount
		End Get
	End Property
	''' <summary>
	''' Amount_before, Discount_rate, Discount_amount and Amount are four separate names; this class
	''' supplies only their texts and computes nothing from them.
	''' </summary>
	Private Shared m_Discount_amount as String = "Discount_amount"

	''Amount(数値型)
	Public Shared ReadOnly Property Amount() as String
		get
			Return m_Amount
		End Get
	End Property
	Private Shared m_Amount as String = "Amount"

	''No_tax_flag(数値型)
	Public Shared ReadOnly Property No_tax_flag() as String
		get
			Return m_No_tax_flag
		End Get
	End Property
	''' <summary>
	''' The tax entry here is No_tax_flag, while Account_list names its own entry No_tax; the texts
	''' differ, so one class's property cannot stand in for the other's.
	''' </summary>
	Private Shared m_No_tax_flag as String = "No_tax_flag"

	''Amount_true(数値型)
	Public Shared ReadOnly Property Amount_true() as String
		get
			Return m_Amount_true
		End Get
	End Property
	''' <summary>
	''' Amount_true and Amount return different literals; nothing in the class links their values,
	''' it only supplies the two names.
	''' </summary>
	Private Shared m_Amount_true as String = "Amount_true"

	''Course_balance(数値型)
	Public Shared ReadOnly Property Course_balance() as String
		get
			Return m_Course_balance
		End Get
	End Property
	Private Shared m_Course_balance as String = "Course_balance"

	''Course_account_kbn(数値型)
	Public Shared ReadOnly Property Course_account_kbn() as String
		get
			Return m_Course_account_kbn
		End Get
	End Property
	Private Shared m_Course_account_kbn as String = "Course_account_kbn"

	''Point_flag(数値型)
	Public Shared ReadOnly Property Point_flag() as String
		get
			Return m_Point_flag
		End Get
	End Property
	Private Shared m_Point_flag as String = "Point_flag"

	''Reservation_line_id(数値型)
	Public Shared ReadOnly Property Reservation_line_id() as String
		get
			Return m_Reservation_line_id
		End Get
	End Property
	Private Shared m_Reservation_line_id as String = "Reservation_line_id"

	''Analysis_item_id1(数値型)
	Public Shared ReadOnly Property Analysis_item_id1() as String
		get
			Return m_Analysis_item_id1
		End Get
	End Property
	''' <summary>
	''' Analysis_item_id1/name1 and id2/name2 form two numbered id-and-name pairs. The digit follows
	''' the word directly with no underscore, unlike Other_clinic_time_1 further down, and the
	''' literal keeps that exact spelling.
	''' </summary>
	Private Shared m_Analysis_item_id1 as String = "Analysis_item_id1"

	''Analysis_item_name1(文字列型)
	Public Shared ReadOnly Property Analysis_item_name1() as String
		get
			Return m_Analysis_item_name1
		End Get
	End Property
	Private Shared m_Analysis_item_name1 as String = "Analysis_item_name1"

	''Analysis_item_id2(数値型)
	Public Shared ReadOnly Property Analysis_item_id2() as String
		get
			Return m_Analysis_item_id2
		End Get
	End Property
	Private Shared m_Analysis_item_id2 as String = "Analysis_item_id2"

	''Analysis_item_name2(文字列型)
	Public Shared ReadOnly Property Analysis_item_name2() as String
		get
			Return m_Analysis_item_name2
		End Get
	End Property
	Private Shared m_Analysis_item_name2 as String = "Analysis_item_name2"

	''Patient_name_kana(文字列型)
	Public Shared ReadOnly Property Patient_name_kana() as String
		get
			Return m_Patient_name_kana
		End Get
	End Property
	Private Shared m_Patient_name_kana as String = "Patient_name_kana"

	''Marriage_flag(文字列型)
	Public Shared ReadOnly Property Marriage_flag() as String
		get
			Return m_Marriage_flag
		End Get
	End Property
	''' <summary>
	''' Tagged as string, whereas every other _flag entry in this class is tagged numeric.
	''' </summary>
	Private Shared m_Marriage_flag as String = "Marriage_flag"

	''Birth_name(文字列型)
	Public Shared ReadOnly Property Birth_name() as String
		get
			Return m_Birth_name
		End Get
	End Property
	Private Shared m_Birth_name as String = "Birth_name"

	''Receipt_name(文字列型)
	Public Shared ReadOnly Property Receipt_name() as String
		get
			Return m_Receipt_name
		End Get
	End Property
	Private Shared m_Receipt_name as String = "Receipt_name"

	''Sex_kbn(数値型)
	Public Shared ReadOnly Property Sex_kbn() as String
		get
			Return m_Sex_kbn
		End Get
	End Property
	Private Shared m_Sex_kbn as String = "Sex_kbn"

	''Birth_date(日付型)
	Public Shared ReadOnly Property Birth_date() as String
		get
			Return m_Birth_date
		End Get
	End Property
	Private Shared m_Birth_date as String = "Birth_date"

	''Age(数値型)
	Public Shared ReadOnly Property Age() as String
		get
			Return m_Age
		End Get
	End Property
	Private Shared m_Age as String = "Age"

	''Home_phone(文字列型)
	Public Shared ReadOnly Property Home_phone() as String
		get
			Return m_Home_phone
		End Get
	End Property
	Private Shared m_Home_phone as String = "Home_phone"

	''Contactable_home_phone_flag(数値型)
	Public Shared ReadOnly Property Contactable_home_phone_flag() as String
		get
			Return m_Contactable_home_phone_flag
		End Get
	End Property
	''' <summary>
	''' Each contact value here (Home_phone, Mobile_phone, Fax) is followed by its own
	''' Contactable_..._flag entry, and each mail value by an _allowed_flag entry. The pairing
	''' exists only in the ordering; nothing in code ties one name to the other.
	''' </summary>
	Private Shared m_Contactable_home_phone_flag as String = "Contactable_home_phone_flag"

	''Mobile_phone(文字列型)
	Public Shared ReadOnly Property Mobile_phone() as String
		get
			Return m_Mobile_phone
		End Get
	End Property
	Private Shared m_Mobile_phone as String = "Mobile_phone"

	''Contactable_mobile_phone_flag(数値型)
	Public Shared ReadOnly Property Contactable_mobile_phone_flag() as String
		get
			Return m_Contactable_mobile_phone_flag
		End Get
	End Property
	Private Shared m_Contactable_mobile_phone_flag as String = "Contactable_mobile_phone_flag"

	''Fax(文字列型)
	Public Shared ReadOnly Property Fax() as String
		get
			Return m_Fax
		End Get
	End Property
	Private Shared m_Fax as String = "Fax"

	''Contactable_fax_flag(数値型)
	Public Shared ReadOnly Property Contactable_fax_flag() as String
		get
			Return m_Contactable_fax_flag
		End Get
	End Property
	Private Shared m_Contactable_fax_flag as String = "Contactable_fax_flag"

	''Call_by_kbn(数値型)
	Public Shared ReadOnly Property Call_by_kbn() as String
		get
			Return m_Call_by_kbn
		End Get
	End Property
	Private Shared m_Call_by_kbn as String = "Call_by_kbn"

	''Call_by_memo(文字列型)
	Public Shared ReadOnly Property Call_by_memo() as String
		get
			Return m_Call_by_memo
		End Get
	End Property
	Private Shared m_Call_by_memo as String = "Call_by_memo"

	''Mail_personal(文字列型)
	Public Shared ReadOnly Property Mail_personal() as String
		get
			Return m_Mail_personal
		End Get
	End Property
	Private Shared m_Mail_personal as String = "Mail_personal"

	''Mail_personal_allowed_flag(数値型)
	Public Shared ReadOnly Property Mail_personal_allowed_flag() as String
		get
			Return m_Mail_personal_allowed_flag
		End Get
	End Property
	Private Shared m_Mail_personal_allowed_flag as String = "Mail_personal_allowed_flag"

	''Mail_mobile(文字列型)
	Public Shared ReadOnly Property Mail_mobile() as String
		get
			Return m_Mail_mobile
		End Get
	End Property
	Private Shared m_Mail_mobile as String = "Mail_mobile"

	''Mail_mobile_allowed_flag(数値型)
	Public Shared ReadOnly Property Mail_mobile_allowed_flag() as String
		get
			Return m_Mail_mobile_allowed_flag
		End Get
	End Property
	Private Shared m_Mail_mobile_allowed_flag as String = "Mail_mobile_allowed_flag"

	''Zip_code_home(文字列型)
	Public Shared ReadOnly Property Zip_code_home() as String
		get
			Return m_Zip_code_home
		End Get
	End Property
	''' <summary>
	''' The home address group (Zip_code_home, Address_home1, Address_home2, Dm_home_flag) is
	''' mirrored by the other address group below, which adds Other_name in front. Only the suffix
	''' differs, so editing one group's literal leaves the other unchanged.
	''' </summary>
	Private Shared m_Zip_code_home as String = "Zip_code_home"

	''Address_home1(文字列型)
	Public Shared ReadOnly Property Address_home1() as String
		get
			Return m_Address_home1
		End Get
	End Property
	Private Shared m_Address_home1 as String = "Address_home1"

	''Address_home2(文字列型)
	Public Shared ReadOnly Property Address_home2() as String
		get
			Return m_Address_home2
		End Get
	End Property
	Private Shared m_Address_home2 as String = "Address_home2"

	''Dm_home_flag(数値型)
	Public Shared ReadOnly Property Dm_home_flag() as String
		get
			Return m_Dm_home_flag
		End Get
	End Property
	Private Shared m_Dm_home_flag as String = "Dm_home_flag"

	''Other_name(文字列型)
	Public Shared ReadOnly Property Other_name() as String
		get
			Return m_Other_name
		End Get
	End Property
	Private Shared m_Other_name as String = "Other_name"

	''Zip_code_other(文字列型)
	Public Shared ReadOnly Property Zip_code_other() as String
		get
			Return m_Zip_code_other
		End Get
	End Property
	Private Shared m_Zip_code_other as String = "Zip_code_other"

	''Address_other1(文字列型)
	Public Shared ReadOnly Property Address_other1() as String
		get
			Return m_Address_other1
		End Get
	End Property
	Private Shared m_Address_other1 as String = "Address_other1"

	''Address_other2(文字列型)
	Public Shared ReadOnly Property Address_other2() as String
		get
			Return m_Address_other2
		End Get
	End Property
	Private Shared m_Address_other2 as String = "Address_other2"

	''Dm_other_flag(数値型)
	Public Shared ReadOnly Property Dm_other_flag() as String
		get
			Return m_Dm_other_flag
		End Get
	End Property
	Private Shared m_Dm_other_flag as String = "Dm_other_flag"

	''First_visit_date(日付型)
	Public Shared ReadOnly Property First_visit_date() as String
		get
			Return m_First_visit_date
		End Get
	End Property
	Private Shared m_First_visit_date as String = "First_visit_date"

	''Precautions(文字列型)
	Public Shared ReadOnly Property Precautions() as String
		get
			Return m_Precautions
		End Get
	End Property
	Private Shared m_Precautions as String = "Precautions"

	''Occupation_name(文字列型)
	Public Shared ReadOnly Property Occupation_name() as String
		get
			Return m_Occupation_name
		End Get
	End Property
	Private Shared m_Occupation_name as String = "Occupation_name"

	''Death_flag(数値型)
	Public Shared ReadOnly Property Death_flag() as String
		get
			Return m_Death_flag
		End Get
	End Property
	Private Shared m_Death_flag as String = "Death_flag"

	''Death_date(日付型)
	Public Shared ReadOnly Property Death_date() as String
		get
			Return m_Death_date
		End Get
	End Property
	Private Shared m_Death_date as String = "Death_date"

	''Point_member_flag(数値型)
	Public Shared ReadOnly Property Point_member_flag() as String
		get
			Return m_Point_member_flag
		End Get
	End Property
	Private Shared m_Point_member_flag as String = "Point_member_flag"

	''Introduce_name(文字列型)
	Public Shared ReadOnly Property Introduce_name() as String
		get
			Return m_Introduce_name
		End Get
	End Property
	Private Shared m_Introduce_name as String = "Introduce_name"

	''Special_name1(文字列型)
	Public Shared ReadOnly Property Special_name1() as String
		get
			Return m_Special_name1
		End Get
	End Property
	Private Shared m_Special_name1 as String = "Special_name1"

	''Special_name2(文字列型)
	Public Shared ReadOnly Property Special_name2() as String
		get
			Return m_Special_name2
		End Get
	End Property
	Private Shared m_Special_name2 as String = "Special_name2"

	''Special_name3(文字列型)
	Public Shared ReadOnly Property Special_name3() as String
		get
			Return m_Special_name3
		End Get
	End Property
	Private Shared m_Special_name3 as String = "Special_name3"

	''Height(数値型)
	Public Shared ReadOnly Property Height() as String
		get
			Return m_Height
		End Get
	End Property
	Private Shared m_Height as String = "Height"

	''Weight(数値型)
	Public Shared ReadOnly Property Weight() as String
		get
			Return m_Weight
		End Get
	End Property
	''' <summary>
	''' Height and Weight are both tagged numeric; the property gives only the column name and
	''' carries no unit.
	''' </summary>
	Private Shared m_Weight as String = "Weight"

	''Blood_rhway_kbn(数値型)
	Public Shared ReadOnly Property Blood_rhway_kbn() as String
		get
			Return m_Blood_rhway_kbn
		End Get
	End Property
	Private Shared m_Blood_rhway_kbn as String = "Blood_rhway_kbn"

	''Blood_abway_kbn(数値型)
	Public Shared ReadOnly Property Blood_abway_kbn() as String
		get
			Return m_Blood_abway_kbn
		End Get
	End Property
	Private Shared m_Blood_abway_kbn as String = "Blood_abway_kbn"

	''Smoking_flag(数値型)
	Public Shared ReadOnly Property Smoking_flag() as String
		get
			Return m_Smoking_flag
		End Get
	End Property
	Private Shared m_Smoking_flag as String = "Smoking_flag"

	''Smoking_detail(文字列型)
	Public Shared ReadOnly Property Smoking_detail() as String
		get
			Return m_Smoking_detail
		End Get
	End Property
	Private Shared m_Smoking_detail as String = "Smoking_detail"

	''Drinking_flag(数値型)
	Public Shared ReadOnly Property Drinking_flag() as String
		get
			Return m_Drinking_flag
		End Get
	End Property
	Private Shared m_Drinking_flag as String = "Drinking_flag"

	''Drinking_detail(文字列型)
	Public Shared ReadOnly Property Drinking_detail() as String
		get
			Return m_Drinking_detail
		End Get
	End Property
	Private Shared m_Drinking_detail as String = "Drinking_detail"

	''Infection_name1(文字列型)
	Public Shared ReadOnly Property Infection_name1() as String
		get
			Return m_Infection_name1
		End Get
	End Property
	''' <summary>
	''' Infection_name1 to Infection_name3 and Allergy_name1 to Allergy_name3 are fixed three-slot
	''' groups, followed by a single Infection_remarks entry. Adding a fourth slot means adding
	''' another property and field pair, since nothing here builds names from an index.
	''' </summary>
	Private Shared m_Infection_name1 as String = "Infection_name1"

	''Infection_name2(文字列型)
	Public Shared ReadOnly Property Infection_name2() as String
		get
			Return m_Infection_name2
		End Get
	End Property
	Private Shared m_Infection_name2 as String = "Infection_name2"

	''Infection_name3(文字列型)
	Public Shared ReadOnly Property Infection_name3() as String
		get
			Return m_Infection_name3
		End Get
	End Property
	Private Shared m_Infection_name3 as String = "Infection_name3"

	''Allergy_name1(文字列型)
	Public Shared ReadOnly Property Allergy_name1() as String
		get
			Return m_Allergy_name1
		End Get
	End Property
	Private Shared m_Allergy_name1 as String = "Allergy_name1"

	''Allergy_name2(文字列型)
	Public Shared ReadOnly Property Allergy_name2() as String
		get
			Return m_Allergy_name2
		End Get
	End Property
	Private Shared m_Allergy_name2 as String = "Allergy_name2"

	''Allergy_name3(文字列型)
	Public Shared ReadOnly Property Allergy_name3() as String
		get
			Return m_Allergy_name3
		End Get
	End Property
	Private Shared m_Allergy_name3 as String = "Allergy_name3"

	''Infection_remarks(文字列型)
	Public Shared ReadOnly Property Infection_remarks() as String
		get
			Return m_Infection_remarks
		End Get
	End Property
	Private Shared m_Infection_remarks as String = "Infection_remarks"

	''Medical_history(文字列型)
	Public Shared ReadOnly Property Medical_history() as String
		get
			Return m_Medical_history
		End Get
	End Property
	Private Shared m_Medical_history as String = "Medical_history"

	''Other_clinic_time_1(文字列型)
	Public Shared ReadOnly Property Other_clinic_time_1() as String
		get
			Return m_Other_clinic_time_1
		End Get
	End Property
	''' <summary>
	''' Tagged as string even though the name contains "time", and written with an underscore before
	''' the digit, unlike the _name1 entries above.
	''' </summary>
	Private Shared m_Other_clinic_time_1 as String = "Other_clinic_time_1"

	''Other_clinic_content_1(文字列型)
	Public Shared ReadOnly Property Other_clinic_content_1() as String
		get
			Return m_Other_clinic_content_1
		End Get
	End Property
	Private Shared m_Other_clinic_content_1 as String = "Other_clinic_content_1"

	''Other_clinic_time_2(文字列型)
	Public Shared ReadOnly Property Other_clinic_time_2() as String
		get
			Return m_Other_clinic_time_2
		End Get
	End Property
	Private Shared m_Other_clinic_time_2 as String = "Other_clinic_time_2"

	''Other_clinic_content_2(文字列型)
	Public Shared ReadOnly Property Other_clinic_content_2() as String
		get
			Return m_Other_clinic_content_2
		End Get
	End Property
	Private Shared m_Other_clinic_content_2 as String = "Other_clinic_content_2"

	''Staff_job_name1(文字列型)
	Public Shared ReadOnly Property Staff_job_name1() as String
		get
			Return m_Staff_job_name1
		End Get
	End Property
	Private Shared m_Staff_job_name1 as String = "Staff_job_name1"

	''Staff_name1(文字列型)
	Public Shared ReadOnly Property Staff_name1() as String
		get
			Return m_Staff_name1
		End Get
	End Property
	Private Shared m_Staff_name1 as String = "Staff_name1"

	''Staff_job_name2(文字列型)
	Public Shared ReadOnly Property Staff_job_name2() as String
		get
			Return m_Staff_job_name2
		End Get
	End Property
	Private Shared m_Staff_job_name2 as String = "Staff_job_name2"

	''Staff_name2(文字列型)
	Public Shared ReadOnly Property Staff_name2() as String
		get
			Return m_Staff_name2
		End Get
	End Property
	Private Shared m_Staff_name2 as String = "Staff_name2"

	''Reception_date(日付型)
	Public Shared ReadOnly Property Reception_date() as String
		get
			Return m_Reception_date
		End Get
	End Property
	Private Shared m_Reception_date as String = "Reception_date"

	''Patient_pconnect_id(数値型)
	Public Shared ReadOnly Property Patient_pconnect_id() as String
		get
			Return m_Patient_pconnect_id
		End Get
	End Property
	Private Shared m_Patient_pconnect_id as String = "Patient_pconnect_id"

	''Patient_pconnect_create_date(文字列型)
	Public Shared ReadOnly Property Patient_pconnect_create_date() as String
		get
			Return m_Patient_pconnect_create_date
		End Get
	End Property
	''' <summary>
	''' Tagged as string, while Create_date and the other date-named entries in this class are
	''' tagged as date.
	''' </summary>
	Private Shared m_Patient_pconnect_create_date as String = "Patient_pconnect_create_date"

	''Foreigner_flag(数値型)
	Public Shared ReadOnly Property Foreigner_flag() as String
		get
			Return m_Foreigner_flag
		End Get
	End Property
	Private Shared m_Foreigner_flag as String = "Foreigner_flag"

	''Monitor_flag(数値型)
	Public Shared ReadOnly Property Monitor_flag() as String
		get
			Return m_Monitor_flag
		End Get
	End Property
	Private Shared m_Monitor_flag as String = "Monitor_flag"

	''Base_id(数値型)
	Public Shared ReadOnly Property Base_id() as String
		get
			Return m_Base_id
		End Get
	End Property
	Private Shared m_Base_id as String = "Base_id"

	''Create_date(日付型)
	Public Shared ReadOnly Property Create_date() as String
		get
			Return m_Create_date
		End Get
	End Property
	Private Shared m_Create_date as String = "Create_date"

	''Create_user_id(数値型)
	Public Shared ReadOnly Property Create_user_id() as String
		get
			Return m_Create_user_id
		End Get
	End Property
	''' <summary>
	''' Create_date/Create_user_id and Update_date/Update_user_id form two date-plus-numeric pairs
	''' near the end of the list.
	''' </summary>
	Private Shared m_Create_user_id as String = "Create_user_id"

	''Update_date(日付型)
	Public Shared ReadOnly Property Update_date() as String
		get
			Return m_Update_date
		End Get
	End Property
	Private Shared m_Update_date as String = "Update_date"

	''Update_user_id(数値型)
	Public Shared ReadOnly Property Update_user_id() as String
		get
			Return m_Update_user_id
		End Get
	End Property
	Private Shared m_Update_user_id as String = "Update_user_id"

	''Data_state(数値型)
	Public Shared ReadOnly Property Data_state() as String
		get
			Return m_Data_state
		End Get
	End Property
	''' <summary>
	''' Data_state is the last entry. Any new column follows the same property-plus-field pattern,
	''' and both the property name and the literal have to be written out, because nothing derives
	''' one from the other.
	''' </summary>
	Private Shared m_Data_state as String = "Data_state"

End Class
End Namespace
