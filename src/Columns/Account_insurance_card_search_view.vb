Namespace Columns
	''' <summary>
	''' Holds the column names of the card payment search view, using the same getter-over-field
	''' pattern as Account_insurance_search_view. Only the names from Account_insurance_card_id
	''' through Amount_card are specific to this view. The rest repeat names found in that class.
	''' </summary>
	Public NotInheritable Class Account_insurance_card_search_view
		''' <summary>
		''' Only this class has Account_insurance_card_id. The Account_insurance_id after it has the
		''' same string as in Account_insurance_search_view.
		''' </summary>
		Public Shared ReadOnly Property Account_insurance_card_id() As String
			Get
				' The getter returns the shared field unchanged, with no lookup, trimming or
				' formatting, so a caller gets exactly the literal set in the field's initializer
				' below.
				Return m_Account_insurance_card_id
			End Get
		End Property
		''' <summary>
		''' Shared initializers set every field before the first getter returns. The shown code
		''' never reassigns them, so no name here comes back as Nothing.
		''' </summary>
		Private Shared m_Account_insurance_card_id As String = "Account_insurance_card_id"
		''' <summary>
		''' Account_insurance_card_id and Account_insurance_id sit side by side and differ only by
		''' the "_card" segment, so one is easily typed for the other. Each returns its own literal,
		''' and no shown code checks which one a caller meant.
		''' </summary>
		Public Shared ReadOnly Property Account_insurance_id() As String
			Get
				Return m_Account_insurance_id
			End Get
		End Property
		''' <summary>
		''' Each literal repeats its property name character for character, including capitals and
		''' underscores. Renaming a property leaves its string as it was. Editing only a string
		''' changes the column that name points to while every caller still compiles, so the two
		''' must be changed together.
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
		Private Shared m_Medical_no As String = "Medical_no"
		Public Shared ReadOnly Property Patient_name() As String
			Get
				Return m_Patient_name
			End Get
		End Property
		''' <summary>
		''' Patient_name and Patient_name_kana are separate columns with separate literals. The card
		''' columns sit between them, so Patient_name_kana is found much further down, at the start
		''' of the shared block, and not next to Patient_name.
		''' </summary>
		Private Shared m_Patient_name As String = "Patient_name"
		''' <summary>
		''' Card_category and Payment_type each appear twice, once as an id column and once as a
		''' name column. Each of the four is its own string.
		''' </summary>
		Public Shared ReadOnly Property Pay_date() As String
			Get
				Return m_Pay_date
			End Get
		End Property
		''' <summary>
		''' Pay_date is the only date column among the names above Patient_name_kana. Birth_date,
		''' First_visit_date, Death_date, Reception_date and the audit dates all come later in the
		''' class.
		''' </summary>
		Private Shared m_Pay_date As String = "Pay_date"
		Public Shared ReadOnly Property Card_category_id() As String
			Get
				Return m_Card_category_id
			End Get
		End Property
		Private Shared m_Card_category_id As String = "Card_category_id"
		Public Shared ReadOnly Property Card_category_name() As String
			Get
				Return m_Card_category_name
			End Get
		End Property
		Private Shared m_Card_category_name As String = "Card_category_name"
		Public Shared ReadOnly Property Payment_type_id() As String
			Get
				Return m_Payment_type_id
			End Get
		End Property
		Private Shared m_Payment_type_id As String = "Payment_type_id"
		Public Shared ReadOnly Property Payment_type_name() As String
			Get
				Return m_Payment_type_name
			End Get
		End Property
		Private Shared m_Payment_type_name As String = "Payment_type_name"
		''' <summary>
		''' Amount_card is spelled differently from Total_card_amount in
		''' Account_insurance_search_view. They are different column names, and one cannot stand in
		''' for the other.
		''' </summary>
		Public Shared ReadOnly Property Amount_card() As String
			Get
				Return m_Amount_card
			End Get
		End Property
		''' <summary>
		''' Amount_card is the last name before the shared block. A new column for this view alone
		''' belongs before Patient_name_kana. Otherwise the run from Patient_name_kana to Data_state
		''' no longer lines up name for name with the other column class.
		''' </summary>
		Private Shared m_Amount_card As String = "Amount_card"
		''' <summary>
		''' From here to Data_state, names, strings and order match Account_insurance_search_view
		''' exactly. A change made in one class and not the other leaves the two disagreeing on the
		''' same column.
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
		Public Shared ReadOnly Property Sex_kbn() As String
			Get
				Return m_Sex_kbn
			End Get
		End Property
		''' <summary>
		''' Sex_kbn, Call_by_kbn, Blood_rhway_kbn and Blood_abway_kbn are the four names here that
		''' end in "_kbn", and that suffix is the same in both property and literal. Searching the
		''' class for "_kbn" finds all four.
		''' </summary>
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
		Public Shared ReadOnly Property Home_phone() As String
			Get
				Return m_Home_phone
			End Get
		End Property
		Private Shared m_Home_phone As String = "Home_phone"
		''' <summary>
		''' Each of Home_phone, Mobile_phone and Fax is followed by its own contact flag, three
		''' pairs in all. The flag name puts "Contactable_" before the base and "_flag" after it.
		''' For the fax pair the flag is "Contactable_fax_flag", with no "phone" part, so a flag
		''' name cannot be made by adding "_flag" to the phone names.
		''' </summary>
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
		''' <summary>
		''' The mail pairs follow a different pattern from the phone pairs. "_allowed_flag" is added
		''' to the base name, so Mail_personal becomes Mail_personal_allowed_flag, with no
		''' "Contactable_" prefix. Code that builds flag names from base names needs one rule for
		''' phones and another for mail.
		''' </summary>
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
		''' The home and other address groups have the same four-part shape: a zip code, two address
		''' lines and a Dm flag. In Zip_code_home the group word comes last. In Address_home1 the
		''' digit follows the group word. The "other" group below copies both patterns with "other"
		''' in place of "home".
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
		''' <summary>
		''' Other_name opens the "other" address group and has no home counterpart. The home group
		''' starts straight at Zip_code_home, so the two groups differ by one column.
		''' </summary>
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
		''' <summary>
		''' Point_member_flag is one of twelve "_flag" names in this class, from Marriage_flag
		''' through Drinking_flag. Each is its own column string, and nothing in this class ties a
		''' flag to the related value column, such as Death_flag to Death_date.
		''' </summary>
		Private Shared m_Point_member_flag As String = "Point_member_flag"
		Public Shared ReadOnly Property Introduce_name() As String
			Get
				Return m_Introduce_name
			End Get
		End Property
		Private Shared m_Introduce_name As String = "Introduce_name"
		''' <summary>
		''' Special_name1 to Special_name3 add the digit with no underscore, the same as the
		''' Infection_name and Allergy_name columns. Appending 1, 2 or 3 to "Special_name" produces
		''' names that exist here.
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
		''' <summary>
		''' Smoking and Drinking each have a flag column followed by a detail column. The two pairs
		''' are laid out the same way, so a change to one pair's naming would leave them out of step
		''' unless the other is changed as well.
		''' </summary>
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
		''' <summary>
		''' Infection_name and Allergy_name each have three fixed numbered columns with no indexed
		''' accessor. Adding a fourth means adding a property and field pair here and in
		''' Account_insurance_search_view.
		''' </summary>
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
		''' Infection_remarks comes after the three Allergy_name columns, not directly after
		''' Infection_name3. Anything that reads the infection columns as one contiguous run of
		''' names would pick up the allergy names in between.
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
		''' The underscore before the digit is part of the column name in both the property and the
		''' string, unlike Staff_name1 below.
		''' </summary>
		Public Shared ReadOnly Property Other_clinic_time_1() As String
			Get
				' A name built by string joining needs the underscore here. "Other_clinic_time_" &
				' 1 gives "Other_clinic_time_1", which matches this property. "Other_clinic_time"
				' & 1 gives "Other_clinic_time1", which matches no name in this class.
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
		Public Shared ReadOnly Property Staff_job_name1() As String
			Get
				' The staff columns come in pairs for indexes 1 and 2, with the job name before
				' the name and the digit added directly. The Other_clinic pairs put time before
				' content and add "_" before the digit, so the two numbered groups need different
				' joining rules.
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
		Public Shared ReadOnly Property Patient_pconnect_id() As String
			Get
				' Patient_pconnect_id and Patient_pconnect_create_date share a prefix, and the
				' create-date column is a different string from the audit column Create_date
				' further down. A lookup by "Create_date" does not match it, because the whole
				' literal is different.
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
				' Base_id is the last column before the five audit names. Anything added to the
				' shared block belongs before this point so that the audit names stay at the end.
				Return m_Base_id
			End Get
		End Property
		Private Shared m_Base_id As String = "Base_id"
		''' <summary>
		''' These five names close both column classes in the same order. This class attaches no
		''' meaning to the values stored in Data_state.
		''' </summary>
		Public Shared ReadOnly Property Create_date() As String
			Get
				Return m_Create_date
			End Get
		End Property
		''' <summary>
		''' Create_date, Create_user_id, Update_date and Update_user_id form two date-and-user
		''' pairs, creation and update. Each user id directly follows its date.
		''' </summary>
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
		Public Shared ReadOnly Property Data_state() As String
			Get
				Return m_Data_state
			End Get
		End Property
		''' <summary>
		''' Data_state is the last field. The shared initializers run in declaration order, but each
		''' assigns a literal that does not depend on any other field, so reordering the fields
		''' changes no value that a getter returns.
		''' </summary>
		Private Shared m_Data_state As String = "Data_state"
		''' <summary>
		''' The private constructor with NotInheritable leaves only the shared members usable. No
		''' instance can be created and no class can derive from this one.
		''' </summary>
		Private Sub New()
		End Sub
	End Class
End Namespace
