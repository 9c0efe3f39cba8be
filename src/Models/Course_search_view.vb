Imports System.ComponentModel

Namespace Models
''' <summary>
''' Because of Serializable, binary serialization writes every private field, including the contact
''' and medical details. A field added here must have a serializable type or serialization throws.
''' Renaming a private field changes the serialized shape, so existing serialized data no longer
''' matches it. DataObject lets data-source designers offer this class as a data object.
''' </summary>
<Serializable(), DataObject()> _
Public Class Course_search_view
Inherits FENDAZA.Common.Model
#Region "Variables"
	''' <summary>
	''' Each field backs exactly one property and one constructor parameter. Date, Decimal, Integer,
	''' Boolean and enum fields are value types and can never hold Nothing. A value missing from the
	''' source therefore arrives as the type's default or as whatever the caller substitutes.
	''' </summary>
	Private m_Course_id As Integer
	''' <summary>
	''' Patient_id ties the row to a patient, but nothing here checks that it agrees with
	''' Medical_no, Patient_name or any other patient field. Each of those is stored separately, so
	''' a caller that changes the patient id has to update the others itself.
	''' </summary>
	Private m_Patient_id As Integer
	''' <summary>
	''' The chart number is a String, not a number, so leading zeros, letters or spaces stay exactly
	''' as loaded. A Nothing value stays Nothing, because no empty string is substituted anywhere in
	''' this class.
	''' </summary>
	Private m_Medical_no As String
	Private m_Patient_name As String
	''' <summary>
	''' Accounting unit, treatment and discount each come as an id field followed by a name field.
	''' No property looks up one from the other. For example, setting Accounting_unit_id from 3 to 5
	''' leaves Accounting_unit_name showing the name that was loaded with 3.
	''' </summary>
	Private m_Accounting_unit_id As Integer
	Private m_Accounting_unit_name As String
	Private m_Treatment_id As Integer
	Private m_Treatment_name As String
	Private m_Discount_id As Integer
	Private m_Discount_name As String
	''' <summary>
	''' Decimal keeps base-10 digits exactly, so an amount such as 0.10 is held without the binary
	''' rounding a Double would add. No setter or constructor step rounds or scales the value.
	''' </summary>
	Private m_Amount_before As Decimal
	''' <summary>
	''' The rate has no range or scale check. A value of 10 and a value of 0.1 are both stored as
	''' given, and so are negative values or values above 100. Code reading the rate has to know
	''' which scale the loader used.
	''' </summary>
	Private m_Discount_rate As Decimal
	Private m_Discount_amount As Decimal
	Private m_Amount As Decimal
	''' <summary>
	''' Both counts are Decimal fields, but they come after the money fields and before the dates,
	''' matching ordinals 14 and 15. Their default of 0 cannot be told apart from a real count of
	''' zero.
	''' </summary>
	Private m_Contract_count As Decimal
	Private m_All_count As Decimal
	Private m_Contract_date As Date
	Private m_Start_date As Date
	Private m_Expire_date As Date
	Private m_Tempreg_flag As Boolean
	Private m_Cancel_flag As Boolean
	Private m_Remarks As String
	''' <summary>
	''' From this field to m_Reception_date the declaration order follows the property ordinals 22
	''' to 84 one by one. That keeps the field list, the constructor parameters and the ordinals in
	''' the same order, which makes misplaced arguments easier to spot.
	''' </summary>
	Private m_Patient_name_kana As String
	Private m_Marriage_flag As Boolean
	Private m_Birth_name As String
	Private m_Receipt_name As String
	''' <summary>
	''' An enum field holds any value of its underlying integer type, so a number with no named
	''' member is stored without error if it arrives through a conversion. With the parameterless
	''' constructor the field starts at 0, whether or not 0 is a named member.
	''' </summary>
	Private m_Sex_kbn As FENDAZA.Common.Enums.Sex
	Private m_Birth_date As Date
	Private m_Age As Integer
	''' <summary>
	''' Each phone number sits next to its own contact flag, and the two are never compared. A True
	''' flag with a Nothing number, or a False flag with a filled number, is kept as loaded.
	''' </summary>
	Private m_Home_phone As String
	Private m_Contactable_home_phone_flag As Boolean
	Private m_Mobile_phone As String
	Private m_Contactable_mobile_phone_flag As Boolean
	Private m_Fax As String
	Private m_Contactable_fax_flag As Boolean
	''' <summary>
	''' The call method is an enum, and the memo beside it is free text. Neither one is checked
	''' against the other, so a memo can be present whatever enum value is stored.
	''' </summary>
	Private m_Call_by_kbn As FENDAZA.Common.Enums.CallBy
	Private m_Call_by_memo As String
	''' <summary>
	''' The personal and mobile mail addresses each have an allowed flag, following the same pattern
	''' as the phones. The flag is independent of whether an address is present, and no address
	''' format is checked.
	''' </summary>
	Private m_Mail_personal As String
	Private m_Mail_personal_allowed_flag As Boolean
	Private m_Mail_mobile As String
	Private m_Mail_mobile_allowed_flag As Boolean
	''' <summary>
	''' The home address is split into a zip code, two address lines and a DM flag. The
	''' other-address group at m_Other_name through m_Dm_other_flag mirrors it with an extra name
	''' field, and the two groups share no values.
	''' </summary>
	Private m_Zip_code_home As String
	Private m_Address_home1 As String
	Private m_Address_home2 As String
	Private m_Dm_home_flag As Boolean
	Private m_Other_name As String
	Private m_Zip_code_other As String
	Private m_Address_other1 As String
	Private m_Address_other2 As String
	Private m_Dm_other_flag As Boolean
	''' <summary>
	''' The first visit date has no link to Reception_date or to the course dates. When the source
	''' lacks it, it keeps Date's default like the other Date fields.
	''' </summary>
	Private m_First_visit_date As Date
	Private m_Precautions As String
	Private m_Occupation_name As String
	Private m_Death_flag As Boolean
	Private m_Death_date As Date
	Private m_Point_member_flag As Boolean
	Private m_Introduce_name As String
	Private m_Special_name1 As String
	Private m_Special_name2 As String
	Private m_Special_name3 As String
	''' <summary>
	''' Height and weight carry no unit and no conversion. A value that was never loaded reads as 0,
	''' the same as a measured zero.
	''' </summary>
	Private m_Height As Decimal
	Private m_Weight As Decimal
	''' <summary>
	''' The two blood-type parts are separate enums, so one can be set while the other stays at its
	''' default of 0.
	''' </summary>
	Private m_Blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway
	Private m_Blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway
	''' <summary>
	''' Smoking and drinking each pair a Boolean with a free-text detail. A detail string is kept
	''' even when its flag is False.
	''' </summary>
	Private m_Smoking_flag As Boolean
	Private m_Smoking_detail As String
	Private m_Drinking_flag As Boolean
	Private m_Drinking_detail As String
	''' <summary>
	''' Infections and allergies use three fixed slots each rather than a collection. A fourth value
	''' has no place to go, and unused slots stay Nothing, so readers test each slot separately.
	''' </summary>
	Private m_Infection_name1 As String
	Private m_Infection_name2 As String
	Private m_Infection_name3 As String
	Private m_Allergy_name1 As String
	Private m_Allergy_name2 As String
	Private m_Allergy_name3 As String
	Private m_Infection_remarks As String
	Private m_Medical_history As String
	''' <summary>
	''' The time of each other-clinic entry is a String, not a Date. Values are never parsed, so any
	''' wording the source holds passes through unchanged, and no date comparison or sorting is
	''' possible on them here.
	''' </summary>
	Private m_Other_clinic_time_1 As String
	Private m_Other_clinic_content_1 As String
	Private m_Other_clinic_time_2 As String
	Private m_Other_clinic_content_2 As String
	''' <summary>
	''' Two staff slots each pair a job name with a staff name as plain strings. No staff id is
	''' held, so only the text that was loaded is available.
	''' </summary>
	Private m_Staff_job_name1 As String
	Private m_Staff_name1 As String
	Private m_Staff_job_name2 As String
	Private m_Staff_name2 As String
	''' <summary>
	''' Reception_date is a Date, so it carries a time of day as well as a day. Both are stored
	''' exactly as given.
	''' </summary>
	Private m_Reception_date As Date
	Private m_Patient_pconnect_id As Integer
	Private m_Patient_pconnect_create_date As Date
	Private m_Base_id As Integer
	Private m_Create_date As Date
	Private m_Create_user_id As Integer
	Private m_Update_date As Date
	Private m_Update_user_id As Integer
	''' <summary>
	''' These five fields sit after the audit fields and before m_Data_state. That matches their
	''' ordinals 93 to 97, which follow Data_state's 92 even though the properties appear next to
	''' Treatment_name. Nothing counts how many of them are filled.
	''' </summary>
	Private m_Treatment_p1_name As String
	Private m_Treatment_p2_name As String
	Private m_Treatment_p3_name As String
	Private m_Treatment_p4_name As String
	Private m_Treatment_p5_name As String
	''' <summary>
	''' As the last field, m_Data_state is also the last constructor parameter. With the
	''' parameterless constructor it starts at the enum's 0 value.
	''' </summary>
	Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "Constraction"
	''' <summary>
	''' Leaves every field at its type default: 0 for numbers and enums, False for flags, Nothing
	''' for strings and 0001-01-01 00:00:00 for dates. Tools that create an empty instance and then
	''' assign properties one by one need this constructor.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Arguments are positional and follow the field declaration order. Long runs of parameters
	''' share a type (String, Boolean, Date), so swapping two of them still compiles and silently
	''' puts data in the wrong field. Any change to this parameter list has to be matched at every
	''' call site. The five Treatment_pN_name values are not taken here: after this constructor they
	''' stay Nothing until set through their properties.
	''' </summary>
	Public Sub New(ByVal course_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal accounting_unit_id As Integer, ByVal accounting_unit_name As String, ByVal treatment_id As Integer, ByVal treatment_name As String, ByVal discount_id As Integer, ByVal discount_name As String, ByVal amount_before As Decimal, ByVal discount_rate As Decimal, ByVal discount_amount As Decimal, ByVal amount As Decimal, ByVal contract_count As Decimal, ByVal all_count As Decimal, ByVal contract_date As Date, ByVal start_date As Date, ByVal expire_date As Date, ByVal tempreg_flag As Boolean, ByVal cancel_flag As Boolean, ByVal remarks As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As FENDAZA.Common.Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
		' Each line copies one parameter into its field with no check, conversion or default. A
		' Nothing string or a default Date goes straight through. No assignment reads another
		' field, so reordering these lines changes nothing, but the parameter order itself must
		' not change.
		m_Course_id = course_id
		m_Patient_id = patient_id
		m_Medical_no = medical_no
		m_Patient_name = patient_name
		m_Accounting_unit_id = accounting_unit_id
		m_Accounting_unit_name = accounting_unit_name
		m_Treatment_id = treatment_id
		m_Treatment_name = treatment_name
		m_Discount_id = discount_id
		m_Discount_name = discount_name
		' The four amounts are assigned side by side, not computed. Passing 10000, 10, 1000 and
		' 9000 stores exactly those, and passing 10000, 10, 0 and 0 is accepted just the same.
		m_Amount_before = amount_before
		m_Discount_rate = discount_rate
		m_Discount_amount = discount_amount
		m_Amount = amount
		m_Contract_count = contract_count
		m_All_count = all_count
		m_Contract_date = contract_date
		m_Start_date = start_date
		m_Expire_date = expire_date
		m_Tempreg_flag = tempreg_flag
		m_Cancel_flag = cancel_flag
		m_Remarks = remarks
		m_Patient_name_kana = patient_name_kana
		m_Marriage_flag = marriage_flag
		m_Birth_name = birth_name
		m_Receipt_name = receipt_name
		' The sex value is stored as the enum value passed. An out-of-range number converted to
		' the enum by the caller is kept as it is.
		m_Sex_kbn = sex_kbn
		m_Birth_date = birth_date
		m_Age = age
		m_Home_phone = home_phone
		m_Contactable_home_phone_flag = contactable_home_phone_flag
		m_Mobile_phone = mobile_phone
		m_Contactable_mobile_phone_flag = contactable_mobile_phone_flag
		m_Fax = fax
		m_Contactable_fax_flag = contactable_fax_flag
		m_Call_by_kbn = call_by_kbn
		m_Call_by_memo = call_by_memo
		m_Mail_personal = mail_personal
		m_Mail_personal_allowed_flag = mail_personal_allowed_flag
		m_Mail_mobile = mail_mobile
		m_Mail_mobile_allowed_flag = mail_mobile_allowed_flag
		m_Zip_code_home = zip_code_home
		m_Address_home1 = address_home1
		m_Address_home2 = address_home2
		m_Dm_home_flag = dm_home_flag
		m_Other_name = other_name
		m_Zip_code_other = zip_code_other
		m_Address_other1 = address_other1
		m_Address_other2 = address_other2
		m_Dm_other_flag = dm_other_flag
		m_First_visit_date = first_visit_date
		m_Precautions = precautions
		m_Occupation_name = occupation_name
		m_Death_flag = death_flag
		m_Death_date = death_date
		m_Point_member_flag = point_member_flag
		m_Introduce_name = introduce_name
		m_Special_name1 = special_name1
		m_Special_name2 = special_name2
		m_Special_name3 = special_name3
		m_Height = height
		m_Weight = weight
		' The blood-type enums are copied unchecked, in the same RH-then-AB order as the fields
		' and ordinals 62 and 63.
		m_Blood_rhway_kbn = blood_rhway_kbn
		m_Blood_abway_kbn = blood_abway_kbn
		m_Smoking_flag = smoking_flag
		m_Smoking_detail = smoking_detail
		m_Drinking_flag = drinking_flag
		m_Drinking_detail = drinking_detail
		m_Infection_name1 = infection_name1
		m_Infection_name2 = infection_name2
		m_Infection_name3 = infection_name3
		m_Allergy_name1 = allergy_name1
		m_Allergy_name2 = allergy_name2
		m_Allergy_name3 = allergy_name3
		m_Infection_remarks = infection_remarks
		m_Medical_history = medical_history
		m_Other_clinic_time_1 = other_clinic_time_1
		m_Other_clinic_content_1 = other_clinic_content_1
		m_Other_clinic_time_2 = other_clinic_time_2
		m_Other_clinic_content_2 = other_clinic_content_2
		m_Staff_job_name1 = staff_job_name1
		m_Staff_name1 = staff_name1
		m_Staff_job_name2 = staff_job_name2
		m_Staff_name2 = staff_name2
		' Reception_date keeps whatever time of day the caller supplied. The constructor does not
		' truncate it to a day.
		m_Reception_date = reception_date
		m_Patient_pconnect_id = patient_pconnect_id
		m_Patient_pconnect_create_date = patient_pconnect_create_date
		m_Base_id = base_id
		m_Create_date = create_date
		m_Create_user_id = create_user_id
		m_Update_date = update_date
		m_Update_user_id = update_user_id
		' Data_state is set only from the argument, and the constructor picks no state of its own.
		' A caller building a new record has to pass the state it wants.
		m_Data_state = data_state
	End Sub
#End Region

#Region "Property"
	''' <summary>
	''' DataObjectField marks Course_id as the primary key, an identity column and not nullable, for
	''' tooling that reads the data-object schema. This matches PrimaryID, which returns the same
	''' field.
	''' </summary>
	<BusinessObjectProperty(0, "コースID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden), System.ComponentModel.DataObjectField(True, True, False)> _
	Public Property Course_id() As Integer
		Get
			' Course_id and PrimaryID both read m_Course_id, so they always return the same
			' number.
			Return m_Course_id
		End Get
		Set(ByVal value As Integer)
			' The setter accepts any Integer, including 0 and negatives. Changing it changes
			' PrimaryID at once, so a lookup keyed by the old value no longer matches this
			' instance.
			m_Course_id = value
		End Set
	End Property

	''' <summary>
	''' Patient_id is marked Hidden, while the chart number and name that follow are marked Show.
	''' Ordinals 0 and 1 are both Hidden ids.
	''' </summary>
	<BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
	Public Property Patient_id() As Integer
		Get
			Return m_Patient_id
		End Get
		Set(ByVal value As Integer)
			m_Patient_id = value
		End Set
	End Property

	''' <summary>
	''' Medical_no's setter stores the string reference as given, without trimming or padding.
	''' </summary>
	<BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Medical_no() As String
		Get
			Return m_Medical_no
		End Get
		Set(ByVal value As String)
			m_Medical_no = value
		End Set
	End Property

	<BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Patient_name() As String
		Get
			Return m_Patient_name
		End Get
		Set(ByVal value As String)
			m_Patient_name = value
		End Set
	End Property

	<BusinessObjectProperty(4, "会計単位ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
	Public Property Accounting_unit_id() As Integer
		Get
			' Like the other id getters, this returns the stored number unchanged and has no link
			' to Accounting_unit_name.
			Return m_Accounting_unit_id
		End Get
		Set(ByVal value As Integer)
			m_Accounting_unit_id = value
		End Set
	End Property

	<BusinessObjectProperty(5, "会計単位", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Accounting_unit_name() As String
		Get
			Return m_Accounting_unit_name
		End Get
		Set(ByVal value As String)
			m_Accounting_unit_name = value
		End Set
	End Property

	<BusinessObjectProperty(6, "施術ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
	Public Property Treatment_id() As Integer
		Get
			Return m_Treatment_id
		End Get
		Set(ByVal value As Integer)
			m_Treatment_id = value
		End Set
	End Property

	<BusinessObjectProperty(7, "施術", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Treatment_name() As String
		Get
			Return m_Treatment_name
		End Get
		Set(ByVal value As String)
			m_Treatment_name = value
		End Set
	End Property

    ''' <summary>
    ''' The ordinals here are 93 to 97, after Data_state's 92, although these properties sit in the
    ''' source next to Treatment_name. Across the class the ordinals run from 0 to 97 with no
    ''' repeats, so a new property takes 98 unless others are renumbered.
    ''' </summary>
    <BusinessObjectProperty(93, "施術 1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Treatment_p1_name() As String
        Get
            ' The five treatment-name getters return Nothing until their setters are called,
            ' because no constructor fills them.
            Return m_Treatment_p1_name
        End Get
        Set(ByVal value As String)
            m_Treatment_p1_name = value
        End Set
    End Property

    <BusinessObjectProperty(94, "施術 2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Treatment_p2_name() As String
        Get
            Return m_Treatment_p2_name
        End Get
        Set(ByVal value As String)
            m_Treatment_p2_name = value
        End Set
    End Property

    <BusinessObjectProperty(95, "施術 3", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Treatment_p3_name() As String
        Get
            Return m_Treatment_p3_name
        End Get
        Set(ByVal value As String)
            m_Treatment_p3_name = value
        End Set
    End Property

    <BusinessObjectProperty(96, "施術 4", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Treatment_p4_name() As String
        Get
            Return m_Treatment_p4_name
        End Get
        Set(ByVal value As String)
            m_Treatment_p4_name = value
        End Set
    End Property

    <BusinessObjectProperty(97, "施術 5", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Treatment_p5_name() As String
        Get
            Return m_Treatment_p5_name
        End Get
        Set(ByVal value As String)
            m_Treatment_p5_name = value
        End Set
    End Property

	''' <summary>
	''' Discount_id is Hidden, and Discount_name at ordinal 9 is the visible counterpart. Neither
	''' setter updates the other.
	''' </summary>
	<BusinessObjectProperty(8, "割引きID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
	Public Property Discount_id() As Integer
		Get
			Return m_Discount_id
		End Get
		Set(ByVal value As Integer)
			m_Discount_id = value
		End Set
	End Property

	<BusinessObjectProperty(9, "割引き", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Discount_name() As String
		Get
			Return m_Discount_name
		End Get
		Set(ByVal value As String)
			m_Discount_name = value
		End Set
	End Property

	''' <summary>
	''' The four money values are stored exactly as passed. Nothing here derives one from another or
	''' keeps them consistent, so changing one leaves the other three as they were.
	''' </summary>
	<BusinessObjectProperty(10, "割引前金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Amount_before() As Decimal
		Get
			Return m_Amount_before
		End Get
		Set(ByVal value As Decimal)
			m_Amount_before = value
		End Set
	End Property

	<BusinessObjectProperty(11, "割引率", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Discount_rate() As Decimal
		Get
			Return m_Discount_rate
		End Get
		Set(ByVal value As Decimal)
			' Changing the rate leaves the other money values untouched. If a loader stored 10000,
			' 10, 1000 and 9000 and the rate is then set to 20, Discount_amount still reads 1000
			' and Amount still reads 9000.
			m_Discount_rate = value
		End Set
	End Property

	<BusinessObjectProperty(12, "割引額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Discount_amount() As Decimal
		Get
			Return m_Discount_amount
		End Get
		Set(ByVal value As Decimal)
			m_Discount_amount = value
		End Set
	End Property

	<BusinessObjectProperty(13, "割引後金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Amount() As Decimal
		Get
			Return m_Amount
		End Get
		Set(ByVal value As Decimal)
			m_Amount = value
		End Set
	End Property

	''' <summary>
	''' The session counts are Decimal, so fractional values pass through unchanged. Nothing
	''' compares Contract_count with All_count.
	''' </summary>
	<BusinessObjectProperty(14, "契約時回数", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Contract_count() As Decimal
		Get
			Return m_Contract_count
		End Get
		Set(ByVal value As Decimal)
			' Fractional and mismatched counts are both kept. For example, Contract_count 10
			' together with All_count 12.5 is accepted without complaint.
			m_Contract_count = value
		End Set
	End Property

	<BusinessObjectProperty(15, "総回数", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property All_count() As Decimal
		Get
			Return m_All_count
		End Get
		Set(ByVal value As Decimal)
			m_All_count = value
		End Set
	End Property

	''' <summary>
	''' The contract, start and expiry dates are independent values with no ordering check between
	''' them. A date the source lacks shows as 0001-01-01 unless the loader substitutes another
	''' value.
	''' </summary>
	<BusinessObjectProperty(16, "契約日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Contract_date() As Date
		Get
			Return m_Contract_date
		End Get
		Set(ByVal value As Date)
			' No date setter compares its value with the other dates, so an expiry earlier than
			' the start is stored as given.
			m_Contract_date = value
		End Set
	End Property

	<BusinessObjectProperty(17, "開始日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Start_date() As Date
		Get
			Return m_Start_date
		End Get
		Set(ByVal value As Date)
			m_Start_date = value
		End Set
	End Property

	<BusinessObjectProperty(18, "有効期限", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Expire_date() As Date
		Get
			Return m_Expire_date
		End Get
		Set(ByVal value As Date)
			m_Expire_date = value
		End Set
	End Property

	''' <summary>
	''' The temporary-contract and cancel flags are plain Booleans. Setting one has no effect on the
	''' other or on Data_state.
	''' </summary>
	<BusinessObjectProperty(19, "仮契約フラグ", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Tempreg_flag() As Boolean
		Get
			Return m_Tempreg_flag
		End Get
		Set(ByVal value As Boolean)
			m_Tempreg_flag = value
		End Set
	End Property

	<BusinessObjectProperty(20, "キャンセルフラグ", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Cancel_flag() As Boolean
		Get
			Return m_Cancel_flag
		End Get
		Set(ByVal value As Boolean)
			m_Cancel_flag = value
		End Set
	End Property

	<BusinessObjectProperty(21, "備考", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Property Remarks() As String
		Get
			' Remarks has no length limit or trimming in this class. Any limit comes from wherever
			' the value is stored.
			Return m_Remarks
		End Get
		Set(ByVal value As String)
			m_Remarks = value
		End Set
	End Property

	''' <summary>
	''' From here on the properties hold patient details rather than course details, and they use
	''' PatientBasic or PatientDetail instead of Show or Hidden. Each instance holds its own copy of
	''' these values, so changing one instance does not change another record for the same patient.
	''' </summary>
	<BusinessObjectProperty(22, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Patient_name_kana() As String
		Get
			Return m_Patient_name_kana
		End Get
		Set(ByVal value As String)
			m_Patient_name_kana = value
		End Set
	End Property

	<BusinessObjectProperty(23, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Marriage_flag() As Boolean
		Get
			Return m_Marriage_flag
		End Get
		Set(ByVal value As Boolean)
			m_Marriage_flag = value
		End Set
	End Property

	<BusinessObjectProperty(24, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Birth_name() As String
		Get
			Return m_Birth_name
		End Get
		Set(ByVal value As String)
			m_Birth_name = value
		End Set
	End Property

	<BusinessObjectProperty(25, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Receipt_name() As String
		Get
			Return m_Receipt_name
		End Get
		Set(ByVal value As String)
			m_Receipt_name = value
		End Set
	End Property

	<BusinessObjectProperty(26, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Sex_kbn() As FENDAZA.Common.Enums.Sex
		Get
			' The getter returns the raw enum value, so a value with no named member comes back as
			' its number.
			Return m_Sex_kbn
		End Get
		Set(ByVal value As FENDAZA.Common.Enums.Sex)
			m_Sex_kbn = value
		End Set
	End Property

	<BusinessObjectProperty(27, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Birth_date() As Date
		Get
			Return m_Birth_date
		End Get
		Set(ByVal value As Date)
			m_Birth_date = value
		End Set
	End Property

	''' <summary>
	''' Age is stored, not computed from Birth_date. It keeps whatever was loaded: it does not
	''' change as time passes, and setting Birth_date does not update it.
	''' </summary>
	<BusinessObjectProperty(28, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Age() As Integer
		Get
			Return m_Age
		End Get
		Set(ByVal value As Integer)
			m_Age = value
		End Set
	End Property

	<BusinessObjectProperty(29, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Home_phone() As String
		Get
			' No phone format is checked. Hyphens, spaces or an empty string are returned exactly
			' as set.
			Return m_Home_phone
		End Get
		Set(ByVal value As String)
			m_Home_phone = value
		End Set
	End Property

	<BusinessObjectProperty(30, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Contactable_home_phone_flag() As Boolean
		Get
			' The flag is returned as stored, whatever Home_phone holds.
			Return m_Contactable_home_phone_flag
		End Get
		Set(ByVal value As Boolean)
			m_Contactable_home_phone_flag = value
		End Set
	End Property

	<BusinessObjectProperty(31, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Mobile_phone() As String
		Get
			Return m_Mobile_phone
		End Get
		Set(ByVal value As String)
			m_Mobile_phone = value
		End Set
	End Property

	<BusinessObjectProperty(32, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Contactable_mobile_phone_flag() As Boolean
		Get
			Return m_Contactable_mobile_phone_flag
		End Get
		Set(ByVal value As Boolean)
			m_Contactable_mobile_phone_flag = value
		End Set
	End Property

	<BusinessObjectProperty(33, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Fax() As String
		Get
			Return m_Fax
		End Get
		Set(ByVal value As String)
			m_Fax = value
		End Set
	End Property

	<BusinessObjectProperty(34, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Contactable_fax_flag() As Boolean
		Get
			Return m_Contactable_fax_flag
		End Get
		Set(ByVal value As Boolean)
			m_Contactable_fax_flag = value
		End Set
	End Property

	<BusinessObjectProperty(35, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Call_by_kbn() As FENDAZA.Common.Enums.CallBy
		Get
			' Call_by_kbn and Call_by_memo are read independently, and neither getter consults the
			' other.
			Return m_Call_by_kbn
		End Get
		Set(ByVal value As FENDAZA.Common.Enums.CallBy)
			m_Call_by_kbn = value
		End Set
	End Property

	<BusinessObjectProperty(36, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Call_by_memo() As String
		Get
			Return m_Call_by_memo
		End Get
		Set(ByVal value As String)
			m_Call_by_memo = value
		End Set
	End Property

	<BusinessObjectProperty(37, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Mail_personal() As String
		Get
			' The mail address is stored as a plain string, with no parsing or format check on
			' either read or write.
			Return m_Mail_personal
		End Get
		Set(ByVal value As String)
			m_Mail_personal = value
		End Set
	End Property

	<BusinessObjectProperty(38, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Mail_personal_allowed_flag() As Boolean
		Get
			Return m_Mail_personal_allowed_flag
		End Get
		Set(ByVal value As Boolean)
			m_Mail_personal_allowed_flag = value
		End Set
	End Property

	<BusinessObjectProperty(39, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Mail_mobile() As String
		Get
			Return m_Mail_mobile
		End Get
		Set(ByVal value As String)
			m_Mail_mobile = value
		End Set
	End Property

	<BusinessObjectProperty(40, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Mail_mobile_allowed_flag() As Boolean
		Get
			Return m_Mail_mobile_allowed_flag
		End Get
		Set(ByVal value As Boolean)
			m_Mail_mobile_allowed_flag = value
		End Set
	End Property

	<BusinessObjectProperty(41, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Zip_code_home() As String
		Get
			' The zip code is a String, so leading zeros survive and no format is enforced.
			Return m_Zip_code_home
		End Get
		Set(ByVal value As String)
			m_Zip_code_home = value
		End Set
	End Property

	<BusinessObjectProperty(42, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Address_home1() As String
		Get
			Return m_Address_home1
		End Get
		Set(ByVal value As String)
			m_Address_home1 = value
		End Set
	End Property

	<BusinessObjectProperty(43, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Address_home2() As String
		Get
			Return m_Address_home2
		End Get
		Set(ByVal value As String)
			m_Address_home2 = value
		End Set
	End Property

	<BusinessObjectProperty(44, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Dm_home_flag() As Boolean
		Get
			' The DM flag for the home address is independent of whether any home address lines
			' are filled.
			Return m_Dm_home_flag
		End Get
		Set(ByVal value As Boolean)
			m_Dm_home_flag = value
		End Set
	End Property

	<BusinessObjectProperty(45, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Other_name() As String
		Get
			Return m_Other_name
		End Get
		Set(ByVal value As String)
			m_Other_name = value
		End Set
	End Property

	<BusinessObjectProperty(46, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Zip_code_other() As String
		Get
			Return m_Zip_code_other
		End Get
		Set(ByVal value As String)
			m_Zip_code_other = value
		End Set
	End Property

	<BusinessObjectProperty(47, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Address_other1() As String
		Get
			Return m_Address_other1
		End Get
		Set(ByVal value As String)
			m_Address_other1 = value
		End Set
	End Property

	<BusinessObjectProperty(48, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Address_other2() As String
		Get
			Return m_Address_other2
		End Get
		Set(ByVal value As String)
			m_Address_other2 = value
		End Set
	End Property

	<BusinessObjectProperty(49, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Dm_other_flag() As Boolean
		Get
			Return m_Dm_other_flag
		End Get
		Set(ByVal value As Boolean)
			m_Dm_other_flag = value
		End Set
	End Property

	<BusinessObjectProperty(50, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property First_visit_date() As Date
		Get
			' First_visit_date reads Date's default when nothing was loaded, so a reader cannot
			' tell a missing date from one actually set to that default.
			Return m_First_visit_date
		End Get
		Set(ByVal value As Date)
			m_First_visit_date = value
		End Set
	End Property

	<BusinessObjectProperty(51, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Precautions() As String
		Get
			Return m_Precautions
		End Get
		Set(ByVal value As String)
			m_Precautions = value
		End Set
	End Property

	<BusinessObjectProperty(52, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Occupation_name() As String
		Get
			Return m_Occupation_name
		End Get
		Set(ByVal value As String)
			m_Occupation_name = value
		End Set
	End Property

	<BusinessObjectProperty(53, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Death_flag() As Boolean
		Get
			' Death_flag is stored on its own and does not read or change Death_date.
			Return m_Death_flag
		End Get
		Set(ByVal value As Boolean)
			m_Death_flag = value
		End Set
	End Property

	''' <summary>
	''' Death_date is independent of Death_flag, and setting one does not touch the other. When no
	''' date was loaded it holds Date's default.
	''' </summary>
	<BusinessObjectProperty(54, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Death_date() As Date
		Get
			Return m_Death_date
		End Get
		Set(ByVal value As Date)
			m_Death_date = value
		End Set
	End Property

	<BusinessObjectProperty(55, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Point_member_flag() As Boolean
		Get
			Return m_Point_member_flag
		End Get
		Set(ByVal value As Boolean)
			m_Point_member_flag = value
		End Set
	End Property

	<BusinessObjectProperty(56, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Introduce_name() As String
		Get
			Return m_Introduce_name
		End Get
		Set(ByVal value As String)
			m_Introduce_name = value
		End Set
	End Property

	<BusinessObjectProperty(57, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Special_name1() As String
		Get
			Return m_Special_name1
		End Get
		Set(ByVal value As String)
			m_Special_name1 = value
		End Set
	End Property

	<BusinessObjectProperty(58, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Special_name2() As String
		Get
			Return m_Special_name2
		End Get
		Set(ByVal value As String)
			m_Special_name2 = value
		End Set
	End Property

	<BusinessObjectProperty(59, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Special_name3() As String
		Get
			Return m_Special_name3
		End Get
		Set(ByVal value As String)
			m_Special_name3 = value
		End Set
	End Property

	<BusinessObjectProperty(60, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Height() As Decimal
		Get
			' Height comes back exactly as stored, with no unit conversion or rounding.
			Return m_Height
		End Get
		Set(ByVal value As Decimal)
			m_Height = value
		End Set
	End Property

	<BusinessObjectProperty(61, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Weight() As Decimal
		Get
			Return m_Weight
		End Get
		Set(ByVal value As Decimal)
			m_Weight = value
		End Set
	End Property

	<BusinessObjectProperty(62, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Blood_rhway_kbn() As FENDAZA.Common.Enums.BloodRhway
		Get
			' The RH part is returned on its own, and nothing combines it with Blood_abway_kbn.
			Return m_Blood_rhway_kbn
		End Get
		Set(ByVal value As FENDAZA.Common.Enums.BloodRhway)
			m_Blood_rhway_kbn = value
		End Set
	End Property

	<BusinessObjectProperty(63, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Blood_abway_kbn() As FENDAZA.Common.Enums.BloodAbway
		Get
			Return m_Blood_abway_kbn
		End Get
		Set(ByVal value As FENDAZA.Common.Enums.BloodAbway)
			m_Blood_abway_kbn = value
		End Set
	End Property

	<BusinessObjectProperty(64, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Smoking_flag() As Boolean
		Get
			Return m_Smoking_flag
		End Get
		Set(ByVal value As Boolean)
			m_Smoking_flag = value
		End Set
	End Property

	<BusinessObjectProperty(65, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Smoking_detail() As String
		Get
			Return m_Smoking_detail
		End Get
		Set(ByVal value As String)
			m_Smoking_detail = value
		End Set
	End Property

	<BusinessObjectProperty(66, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Drinking_flag() As Boolean
		Get
			Return m_Drinking_flag
		End Get
		Set(ByVal value As Boolean)
			m_Drinking_flag = value
		End Set
	End Property

	<BusinessObjectProperty(67, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Drinking_detail() As String
		Get
			Return m_Drinking_detail
		End Get
		Set(ByVal value As String)
			m_Drinking_detail = value
		End Set
	End Property

	<BusinessObjectProperty(68, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Infection_name1() As String
		Get
			' Each infection slot is read separately. Nothing shifts later slots forward when an
			' earlier one is Nothing.
			Return m_Infection_name1
		End Get
		Set(ByVal value As String)
			m_Infection_name1 = value
		End Set
	End Property

	<BusinessObjectProperty(69, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Infection_name2() As String
		Get
			Return m_Infection_name2
		End Get
		Set(ByVal value As String)
			m_Infection_name2 = value
		End Set
	End Property

	<BusinessObjectProperty(70, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Infection_name3() As String
		Get
			Return m_Infection_name3
		End Get
		Set(ByVal value As String)
			m_Infection_name3 = value
		End Set
	End Property

	<BusinessObjectProperty(71, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Allergy_name1() As String
		Get
			Return m_Allergy_name1
		End Get
		Set(ByVal value As String)
			m_Allergy_name1 = value
		End Set
	End Property

	<BusinessObjectProperty(72, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Allergy_name2() As String
		Get
			Return m_Allergy_name2
		End Get
		Set(ByVal value As String)
			m_Allergy_name2 = value
		End Set
	End Property

	<BusinessObjectProperty(73, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Allergy_name3() As String
		Get
			Return m_Allergy_name3
		End Get
		Set(ByVal value As String)
			m_Allergy_name3 = value
		End Set
	End Property

	<BusinessObjectProperty(74, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Infection_remarks() As String
		Get
			Return m_Infection_remarks
		End Get
		Set(ByVal value As String)
			m_Infection_remarks = value
		End Set
	End Property

	<BusinessObjectProperty(75, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Medical_history() As String
		Get
			Return m_Medical_history
		End Get
		Set(ByVal value As String)
			m_Medical_history = value
		End Set
	End Property

	<BusinessObjectProperty(76, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Other_clinic_time_1() As String
		Get
			' The period comes back as the original text, since it is never converted to a Date.
			Return m_Other_clinic_time_1
		End Get
		Set(ByVal value As String)
			m_Other_clinic_time_1 = value
		End Set
	End Property

	<BusinessObjectProperty(77, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Other_clinic_content_1() As String
		Get
			Return m_Other_clinic_content_1
		End Get
		Set(ByVal value As String)
			m_Other_clinic_content_1 = value
		End Set
	End Property

	<BusinessObjectProperty(78, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Other_clinic_time_2() As String
		Get
			Return m_Other_clinic_time_2
		End Get
		Set(ByVal value As String)
			m_Other_clinic_time_2 = value
		End Set
	End Property

	<BusinessObjectProperty(79, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Other_clinic_content_2() As String
		Get
			Return m_Other_clinic_content_2
		End Get
		Set(ByVal value As String)
			m_Other_clinic_content_2 = value
		End Set
	End Property

	<BusinessObjectProperty(80, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Staff_job_name1() As String
		Get
			' Staff_job_name1 and Staff_name1 form a pair only by their shared number, and no
			' property binds them together.
			Return m_Staff_job_name1
		End Get
		Set(ByVal value As String)
			m_Staff_job_name1 = value
		End Set
	End Property

	<BusinessObjectProperty(81, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Staff_name1() As String
		Get
			Return m_Staff_name1
		End Get
		Set(ByVal value As String)
			m_Staff_name1 = value
		End Set
	End Property

	<BusinessObjectProperty(82, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Staff_job_name2() As String
		Get
			Return m_Staff_job_name2
		End Get
		Set(ByVal value As String)
			m_Staff_job_name2 = value
		End Set
	End Property

	<BusinessObjectProperty(83, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Staff_name2() As String
		Get
			Return m_Staff_name2
		End Get
		Set(ByVal value As String)
			m_Staff_name2 = value
		End Set
	End Property

	<BusinessObjectProperty(84, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
	Public Property Reception_date() As Date
		Get
			' The getter returns the full Date, including its time part.
			Return m_Reception_date
		End Get
		Set(ByVal value As Date)
			m_Reception_date = value
		End Set
	End Property

	''' <summary>
	''' Being an Integer, this id cannot be empty; a missing value shows as 0 unless the loader uses
	''' another value. Patient_pconnect_create_date likewise holds Date's default when nothing was
	''' loaded.
	''' </summary>
	<BusinessObjectProperty(85, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Patient_pconnect_id() As Integer
		Get
			Return m_Patient_pconnect_id
		End Get
		Set(ByVal value As Integer)
			m_Patient_pconnect_id = value
		End Set
	End Property

	<BusinessObjectProperty(86, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
	Public Property Patient_pconnect_create_date() As Date
		Get
			Return m_Patient_pconnect_create_date
		End Get
		Set(ByVal value As Date)
			m_Patient_pconnect_create_date = value
		End Set
	End Property

	''' <summary>
	''' Base_id and the creation and update fields that follow are Hidden and stored as loaded.
	''' Their setters do not stamp the current time or a user id, so the caller must fill them.
	''' </summary>
	<BusinessObjectProperty(87, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
	Public Property Base_id() As Integer
		Get
			Return m_Base_id
		End Get
		Set(ByVal value As Integer)
			m_Base_id = value
		End Set
	End Property

	<BusinessObjectProperty(88, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
	Public Property Create_date() As Date
		Get
			' Create_date holds whatever the loader passed. The getter does not fall back to the
			' current time when the value is Date's default.
			Return m_Create_date
		End Get
		Set(ByVal value As Date)
			m_Create_date = value
		End Set
	End Property

	<BusinessObjectProperty(89, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
	Public Property Create_user_id() As Integer
		Get
			Return m_Create_user_id
		End Get
		Set(ByVal value As Integer)
			m_Create_user_id = value
		End Set
	End Property

	<BusinessObjectProperty(90, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
	Public Property Update_date() As Date
		Get
			Return m_Update_date
		End Get
		Set(ByVal value As Date)
			m_Update_date = value
		End Set
	End Property

	<BusinessObjectProperty(91, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
	Public Property Update_user_id() As Integer
		Get
			Return m_Update_user_id
		End Get
		Set(ByVal value As Integer)
			m_Update_user_id = value
		End Set
	End Property

	''' <summary>
	''' Data_state is only stored here. No setter in this class changes it, so editing a property
	''' does not mark the record as modified; the caller has to set this value itself.
	''' </summary>
	<BusinessObjectProperty(92, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
	Public Property Data_state() As FENDAZA.Common.Enums.DataState
		Get
			' Data_state is returned exactly as last set, either through the constructor or
			' through this property's setter.
			Return m_Data_state
		End Get
		Set(ByVal value As FENDAZA.Common.Enums.DataState)
			m_Data_state = value
		End Set
	End Property

#End Region

#Region "Properties Overrides"
	''' <summary>
	''' The record's identity is the course, not the patient. PrimaryID returns the course id, so
	''' two records of one patient with different courses count as different records. An instance
	''' whose Course_id was never set reports 0.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			' This override reads m_Course_id directly rather than going through the Course_id
			' property. The result is the same because that property adds no logic.
			Return m_Course_id
		End Get
	End Property
#End Region
End Class
End Namespace
