' Holds one flattened row of a dental-formula search result: the formula record's keys and
' examination date, an integer and a display code for each of 32 teeth and 6 gum positions,
' free-text tooth and gum notes, the assigned doctor and hygienist, a wide block of patient
' profile data, and audit columns. Every read-write property is a plain get/set over its own
' private field, with no validation, no derived values and no cross-field updates, so each value
' stays exactly as the caller last wrote it. Each of the 158 read-write properties carries a
' BusinessObjectProperty attribute with a running index from 0 to 157, a Japanese label and a
' visibility category. Those attributes are the metadata other code can read to order, label and
' show or hide columns. The record key is reachable both through Dental_formula_id and through the
' overridden PrimaryID, and both read the same field.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
	''' <summary>
	''' Serializable lets the runtime's field-based serializers persist instances. Those serializers
	''' work on the private m_ fields rather than on the properties, so renaming or retyping a field
	''' changes the serialized form even when the public property is left unchanged.
	''' </summary>
	<Serializable()> _
	<System.ComponentModel.DataObject()> _
	Public Class Dental_formula_search_view
		Inherits FENDAZA.Common.Model
#Region "Property"
		''' <summary>
		''' Single store behind both Dental_formula_id and the overridden PrimaryID, so one write
		''' through the Dental_formula_id setter changes what both return; an instance that was
		''' never filled reports 0 through both.
		''' </summary>
		Private m_Dental_formula_id As Integer
		''' <summary>
		''' The patient key is kept as a bare Integer beside the display fields m_Medical_no and
		''' m_Patient_name; nothing in this class looks one up from the other, so all three hold
		''' whatever the loader put into them.
		''' </summary>
		Private m_Patient_id As Integer
		Private m_Medical_no As String
		Private m_Patient_name As String
		''' <summary>
		''' A non-nullable DateTime, so an absent examination date cannot be Nothing; an instance
		''' whose date was never set holds DateTime.MinValue instead.
		''' </summary>
		Private m_Examination_date As DateTime
		''' <summary>
		''' Each tooth has two fields: an Integer whose property is marked Hidden and a String code
		''' whose property is marked Show. Teeth are declared in the order 18 down to 11, 21 up to
		''' 28, 48 down to 41 and 31 up to 38, and the attribute indices follow that same order;
		''' nothing here keeps a tooth's integer and code in agreement.
		''' </summary>
		Private m_Tooth_18 As Integer
		Private m_Tooth_18_code As String
		Private m_Tooth_17 As Integer
		Private m_Tooth_17_code As String
		Private m_Tooth_16 As Integer
		Private m_Tooth_16_code As String
		Private m_Tooth_15 As Integer
		Private m_Tooth_15_code As String
		Private m_Tooth_14 As Integer
		Private m_Tooth_14_code As String
		Private m_Tooth_13 As Integer
		Private m_Tooth_13_code As String
		Private m_Tooth_12 As Integer
		Private m_Tooth_12_code As String
		Private m_Tooth_11 As Integer
		Private m_Tooth_11_code As String
		''' <summary>
		''' The upper block changes side here: after 11 the sequence continues at 21 and rises to
		''' 28, so Tooth_21 takes attribute index 21, directly after Tooth_11_code at 20.
		''' </summary>
		Private m_Tooth_21 As Integer
		Private m_Tooth_21_code As String
		Private m_Tooth_22 As Integer
		Private m_Tooth_22_code As String
		Private m_Tooth_23 As Integer
		Private m_Tooth_23_code As String
		Private m_Tooth_24 As Integer
		Private m_Tooth_24_code As String
		Private m_Tooth_25 As Integer
		Private m_Tooth_25_code As String
		Private m_Tooth_26 As Integer
		Private m_Tooth_26_code As String
		Private m_Tooth_27 As Integer
		Private m_Tooth_27_code As String
		Private m_Tooth_28 As Integer
		Private m_Tooth_28_code As String
		''' <summary>
		''' The lower block starts at 48 and descends to 41, matching the upper block's pattern of
		''' counting down toward the midline on the first side and up on the second.
		''' </summary>
		Private m_Tooth_48 As Integer
		Private m_Tooth_48_code As String
		Private m_Tooth_47 As Integer
		Private m_Tooth_47_code As String
		Private m_Tooth_46 As Integer
		Private m_Tooth_46_code As String
		Private m_Tooth_45 As Integer
		Private m_Tooth_45_code As String
		Private m_Tooth_44 As Integer
		Private m_Tooth_44_code As String
		Private m_Tooth_43 As Integer
		Private m_Tooth_43_code As String
		Private m_Tooth_42 As Integer
		Private m_Tooth_42_code As String
		Private m_Tooth_41 As Integer
		Private m_Tooth_41_code As String
		''' <summary>
		''' After 41 the lower block crosses to 31 and rises to 38; Tooth_38_code, the last tooth
		''' field, ends up at attribute index 68, and Tooth_comment follows at 69.
		''' </summary>
		Private m_Tooth_31 As Integer
		Private m_Tooth_31_code As String
		Private m_Tooth_32 As Integer
		Private m_Tooth_32_code As String
		Private m_Tooth_33 As Integer
		Private m_Tooth_33_code As String
		Private m_Tooth_34 As Integer
		Private m_Tooth_34_code As String
		Private m_Tooth_35 As Integer
		Private m_Tooth_35_code As String
		Private m_Tooth_36 As Integer
		Private m_Tooth_36_code As String
		Private m_Tooth_37 As Integer
		Private m_Tooth_37_code As String
		Private m_Tooth_38 As Integer
		Private m_Tooth_38_code As String
		''' <summary>
		''' One free-text note covers all 32 teeth; as a String it starts as Nothing, not as an
		''' empty string, when never assigned.
		''' </summary>
		Private m_Tooth_comment As String
		''' <summary>
		''' Gum readings cover six positions rather than one per tooth, each with the same
		''' Integer-plus-String-code pairing as the teeth; their properties take attribute indices
		''' 70 through 81 in declaration order.
		''' </summary>
		Private m_Gum_17_16 As Integer
		Private m_Gum_17_16_code As String
		Private m_Gum_11 As Integer
		Private m_Gum_11_code As String
		Private m_Gum_26_27 As Integer
		Private m_Gum_26_27_code As String
		Private m_Gum_47_46 As Integer
		Private m_Gum_47_46_code As String
		Private m_Gum_31 As Integer
		Private m_Gum_31_code As String
		Private m_Gum_36_37 As Integer
		Private m_Gum_36_37_code As String
		Private m_Gum_comment As String
		''' <summary>
		''' Doctor and hygienist each arrive as an Integer ID plus a display name; the ID properties
		''' are marked Hidden and the name properties Show, and this class never reconciles a name
		''' with its ID.
		''' </summary>
		Private m_Doctor_id As Integer
		Private m_Doctor_name As String
		Private m_Hygienist_id As Integer
		Private m_Hygienist_name As String
		''' <summary>
		''' The patient profile block starts here. Its properties use the PatientBasic or
		''' PatientDetail visibility categories instead of Show or Hidden, which splits them into
		''' two groups for whatever reads the attribute metadata.
		''' </summary>
		Private m_Patient_name_kana As String
		Private m_Marriage_flag As Boolean
		Private m_Birth_name As String
		Private m_Receipt_name As String
		''' <summary>
		''' Typed as Sex rather than Integer, so the compiler rejects assignments of any other type;
		''' the same holds for the CallBy, BloodRhway, BloodAbway and DataState fields below.
		''' </summary>
		Private m_Sex_kbn As Sex
		Private m_Birth_date As DateTime
		''' <summary>
		''' Age is a separately stored Integer, not computed from m_Birth_date; writing one leaves
		''' the other untouched, so the two agree only if the loader fills both consistently.
		''' </summary>
		Private m_Age As Integer
		Private m_Home_phone As String
		''' <summary>
		''' Each contact channel pairs a String value with its own Boolean flag; the flags start as
		''' False on a fresh instance and are never set from whether the matching number or address
		''' is filled.
		''' </summary>
		Private m_Contactable_home_phone_flag As Boolean
		Private m_Mobile_phone As String
		Private m_Contactable_mobile_phone_flag As Boolean
		Private m_Fax As String
		Private m_Contactable_fax_flag As Boolean
		''' <summary>
		''' The call method is a typed value paired with a free-text memo; the memo is not
		''' constrained by which CallBy value is stored.
		''' </summary>
		Private m_Call_by_kbn As CallBy
		Private m_Call_by_memo As String
		Private m_Mail_personal As String
		Private m_Mail_personal_allowed_flag As Boolean
		Private m_Mail_mobile As String
		Private m_Mail_mobile_allowed_flag As Boolean
		''' <summary>
		''' Home and other addresses each split into a postal code, two address lines and a Boolean
		''' flag; the two sets are independent, and nothing copies one into the other.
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
		''' Like every DateTime field here, the first-visit date has no null form and reads as
		''' DateTime.MinValue until assigned.
		''' </summary>
		Private m_First_visit_date As DateTime
		Private m_Precautions As String
		Private m_Occupation_name As String
		''' <summary>
		''' Death_flag and Death_date are stored independently: a False flag can sit beside any
		''' date, and a True flag beside DateTime.MinValue if the date was never written.
		''' </summary>
		Private m_Death_flag As Boolean
		Private m_Death_date As DateTime
		Private m_Point_member_flag As Boolean
		Private m_Introduce_name As String
		Private m_Special_name1 As String
		Private m_Special_name2 As String
		Private m_Special_name3 As String
		''' <summary>
		''' Height and Weight are Decimal, so fractional values are held without binary rounding;
		''' both start at 0 when unset.
		''' </summary>
		Private m_Height As Decimal
		Private m_Weight As Decimal
		Private m_Blood_rhway_kbn As BloodRhway
		Private m_Blood_abway_kbn As BloodAbway
		Private m_Smoking_flag As Boolean
		Private m_Smoking_detail As String
		Private m_Drinking_flag As Boolean
		Private m_Drinking_detail As String
		''' <summary>
		''' Infections and allergies are fixed three-slot sets, each slot its own String, with a
		''' separate shared remarks field after them.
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
		''' Other-clinic history is two fixed slots, each a time string and a content string kept as
		''' text rather than as DateTime values.
		''' </summary>
		Private m_Other_clinic_time_1 As String
		Private m_Other_clinic_content_1 As String
		Private m_Other_clinic_time_2 As String
		Private m_Other_clinic_content_2 As String
		''' <summary>
		''' Assigned staff are two fixed slots, each a job name and a staff name stored as plain
		''' text with no linked ID.
		''' </summary>
		Private m_Staff_job_name1 As String
		Private m_Staff_name1 As String
		Private m_Staff_job_name2 As String
		Private m_Staff_name2 As String
		Private m_Reception_date As DateTime
		''' <summary>
		''' The pconnect ID and its creation date are held as given; like the other Integer IDs, an
		''' unset value reads as 0.
		''' </summary>
		Private m_Patient_pconnect_id As Integer
		Private m_Patient_pconnect_create_date As DateTime
		''' <summary>
		''' Base_id and the four audit fields below all belong to properties marked Hidden, so none
		''' of them is placed in the shown or patient categories.
		''' </summary>
		Private m_Base_id As Integer
		Private m_Create_date As DateTime
		Private m_Create_user_id As Integer
		Private m_Update_date As DateTime
		Private m_Update_user_id As Integer
		''' <summary>
		''' Data_state's property closes the attribute sequence at index 157.
		''' </summary>
		Private m_Data_state As DataState
#End Region

		''' <summary>
		''' Leaves every field at its language default: 0 for Integer and Decimal fields, False for
		''' Boolean, Nothing for String and DateTime.MinValue for DateTime. Callers then fill the
		''' row through the property setters.
		''' </summary>
		Public Sub New()
		End Sub

		Public Sub New(ByVal dental_formula_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal examination_date As Datetime, ByVal tooth_18 As Integer, ByVal tooth_18_code As String, ByVal tooth_17 As Integer, ByVal tooth_17_code As String, ByVal tooth_16 As Integer, ByVal tooth_16_code As String, ByVal tooth_15 As Integer, ByVal tooth_15_code As String, ByVal tooth_14 As Integer, ByVal tooth_14_code As String, ByVal tooth_13 As Integer, ByVal tooth_13_code As String, ByVal tooth_12 As Integer, ByVal tooth_12_code As String, ByVal tooth_11 As Integer, ByVal tooth_11_code As String, ByVal tooth_21 As Integer, ByVal tooth_21_code As String, ByVal tooth_22 As Integer, ByVal tooth_22_code As String, ByVal tooth_23 As Integer, ByVal tooth_23_code As String, ByVal tooth_24 As Integer, ByVal tooth_24_code As String, ByVal tooth_25 As Integer, ByVal tooth_25_code As String, ByVal tooth_26 As Integer, ByVal tooth_26_code As String, ByVal tooth_27 As Integer, ByVal tooth_27_code As String, ByVal tooth_28 As Integer, ByVal tooth_28_code As String, ByVal tooth_48 As Integer, ByVal tooth_48_code As String, ByVal tooth_47 As Integer, ByVal tooth_47_code As String, ByVal tooth_46 As Integer, ByVal tooth_46_code As String, ByVal tooth_45 As Integer, ByVal tooth_45_code As String, ByVal tooth_44 As Integer, ByVal tooth_44_code As String, ByVal tooth_43 As Integer, ByVal tooth_43_code As String, ByVal tooth_42 As Integer, ByVal tooth_42_code As String, ByVal tooth_41 As Integer, ByVal tooth_41_code As String, ByVal tooth_31 As Integer, ByVal tooth_31_code As String, ByVal tooth_32 As Integer, ByVal tooth_32_code As String, ByVal tooth_33 As Integer, ByVal tooth_33_code As String, ByVal tooth_34 As Integer, ByVal tooth_34_code As String, ByVal tooth_35 As Integer, ByVal tooth_35_code As String, ByVal tooth_36 As Integer, ByVal tooth_36_code As String, ByVal tooth_37 As Integer, ByVal tooth_37_code As String, ByVal tooth_38 As Integer, ByVal tooth_38_code As String, ByVal tooth_comment As String, ByVal gum_17_16 As Integer, ByVal gum_17_16_code As String, ByVal gum_11 As Integer, ByVal gum_11_code As String, ByVal gum_26_27 As Integer, ByVal gum_26_27_code As String, ByVal gum_47_46 As Integer, ByVal gum_47_46_code As String, ByVal gum_31 As Integer, ByVal gum_31_code As String, ByVal gum_36_37 As Integer, ByVal gum_36_37_code As String, ByVal gum_comment As String, ByVal doctor_id As Integer, ByVal doctor_name As String, ByVal hygienist_id As Integer, ByVal hygienist_name As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As Sex, ByVal birth_date As Datetime, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Datetime, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Datetime, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As BloodRhway, ByVal blood_abway_kbn As BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Datetime, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Datetime, ByVal base_id As Integer, ByVal create_date As Datetime, ByVal create_user_id As Integer, ByVal update_date As Datetime, ByVal update_user_id As Integer, ByVal data_state As DataState)
		End Sub

#Region "Property"
		''' <summary>
		''' 歯式ID
		''' </summary>
		<BusinessObjectProperty(0, "歯式ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		<System.ComponentModel.DataObjectField(True, True, False)> _
		Public Property Dental_formula_id() As Integer
			Get
				' DataObjectField(True, True, False) declares this column to data-binding tools as
				' the primary key, an identity column and not nullable; its attribute index is 0
				' and its visibility is Hidden.
				Return m_Dental_formula_id
			End Get
			Set(ByVal value As Integer)
				' Writing here also changes the value PrimaryID returns, because both share
				' m_Dental_formula_id.
				m_Dental_formula_id = value
			End Set
		End Property

		''' <summary>
		''' 患者ID
		''' </summary>
		<BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Patient_id() As Integer
			Get
				' Index 1 and Hidden: the patient key travels with every row but sits in no
				' visible category.
				Return m_Patient_id
			End Get
			Set(ByVal value As Integer)
				m_Patient_id = value
			End Set
		End Property

		''' <summary>
		''' カルテNO
		''' </summary>
		<BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Medical_no() As String
			Get
				' At index 2 with Show, the chart number is the first visible column in attribute
				' order, ahead of the name at 3 and the examination date at 4.
				Return m_Medical_no
			End Get
			Set(ByVal value As String)
				m_Medical_no = value
			End Set
		End Property

		''' <summary>
		''' 氏名
		''' </summary>
		<BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Patient_name() As String
			Get
				Return m_Patient_name
			End Get
			Set(ByVal value As String)
				' Stored verbatim with no trimming, so an empty string and Nothing remain distinct
				' values.
				m_Patient_name = value
			End Set
		End Property

		''' <summary>
		''' 診査日
		''' </summary>
		<BusinessObjectProperty(4, "診査日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Examination_date() As DateTime
			Get
				' Returns DateTime.MinValue when never set; a caller that needs to detect a
				' missing date has to compare against that value.
				Return m_Examination_date
			End Get
			Set(ByVal value As DateTime)
				m_Examination_date = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_18
		''' </summary>
		<BusinessObjectProperty(5, "歯の状態ID_18", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_18() As Integer
			Get
				' Tooth_18 is position 0 in the tooth sequence, so its integer property sits at
				' attribute index 5 + 2·0 = 5 and its code at 6; each later tooth adds 2, giving 5
				' + 2k for the integer at position k.
				Return m_Tooth_18
			End Get
			Set(ByVal value As Integer)
				m_Tooth_18 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_18
		''' </summary>
		<BusinessObjectProperty(6, "歯の状態_18", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_18_code() As String
			Get
				' The shown counterpart of Tooth_18 sits at index 6, one past its hidden integer.
				' The code string is stored as given and is never derived from m_Tooth_18.
				Return m_Tooth_18_code
			End Get
			Set(ByVal value As String)
				m_Tooth_18_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_17
		''' </summary>
		<BusinessObjectProperty(7, "歯の状態ID_17", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_17() As Integer
			Get
				' Position 1 in the sequence: 5 + 2·1 = 7 for the integer and 8 for the code.
				Return m_Tooth_17
			End Get
			Set(ByVal value As Integer)
				m_Tooth_17 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_17
		''' </summary>
		<BusinessObjectProperty(8, "歯の状態_17", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_17_code() As String
			Get
				Return m_Tooth_17_code
			End Get
			Set(ByVal value As String)
				m_Tooth_17_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_16
		''' </summary>
		<BusinessObjectProperty(9, "歯の状態ID_16", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_16() As Integer
			Get
				' Position 2: 5 + 2·2 = 9 for the integer, 10 for the code.
				Return m_Tooth_16
			End Get
			Set(ByVal value As Integer)
				m_Tooth_16 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_16
		''' </summary>
		<BusinessObjectProperty(10, "歯の状態_16", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_16_code() As String
			Get
				Return m_Tooth_16_code
			End Get
			Set(ByVal value As String)
				' Assigning a code here leaves m_Tooth_16 unchanged; a tooth's ID and code change
				' only through their own setters.
				m_Tooth_16_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_15
		''' </summary>
		<BusinessObjectProperty(11, "歯の状態ID_15", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_15() As Integer
			Get
				' Position 3: 5 + 2·3 = 11.
				Return m_Tooth_15
			End Get
			Set(ByVal value As Integer)
				m_Tooth_15 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_15
		''' </summary>
		<BusinessObjectProperty(12, "歯の状態_15", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_15_code() As String
			Get
				Return m_Tooth_15_code
			End Get
			Set(ByVal value As String)
				m_Tooth_15_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_14
		''' </summary>
		<BusinessObjectProperty(13, "歯の状態ID_14", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_14() As Integer
			Get
				' Position 4: 5 + 2·4 = 13, with the code at 14.
				Return m_Tooth_14
			End Get
			Set(ByVal value As Integer)
				m_Tooth_14 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_14
		''' </summary>
		<BusinessObjectProperty(14, "歯の状態_14", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_14_code() As String
			Get
				Return m_Tooth_14_code
			End Get
			Set(ByVal value As String)
				m_Tooth_14_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_13
		''' </summary>
		<BusinessObjectProperty(15, "歯の状態ID_13", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_13() As Integer
			Get
				' Position 5: 5 + 2·5 = 15.
				Return m_Tooth_13
			End Get
			Set(ByVal value As Integer)
				m_Tooth_13 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_13
		''' </summary>
		<BusinessObjectProperty(16, "歯の状態_13", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_13_code() As String
			Get
				Return m_Tooth_13_code
			End Get
			Set(ByVal value As String)
				m_Tooth_13_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_12
		''' </summary>
		<BusinessObjectProperty(17, "歯の状態ID_12", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_12() As Integer
			Get
				' Position 6: 5 + 2·6 = 17.
				Return m_Tooth_12
			End Get
			Set(ByVal value As Integer)
				m_Tooth_12 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_12
		''' </summary>
		<BusinessObjectProperty(18, "歯の状態_12", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_12_code() As String
			Get
				Return m_Tooth_12_code
			End Get
			Set(ByVal value As String)
				m_Tooth_12_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_11
		''' </summary>
		<BusinessObjectProperty(19, "歯の状態ID_11", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_11() As Integer
			Get
				' Position 7, the last of the 18-to-11 run: 5 + 2·7 = 19 for the integer and 20
				' for the code.
				Return m_Tooth_11
			End Get
			Set(ByVal value As Integer)
				m_Tooth_11 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_11
		''' </summary>
		<BusinessObjectProperty(20, "歯の状態_11", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_11_code() As String
			Get
				Return m_Tooth_11_code
			End Get
			Set(ByVal value As String)
				m_Tooth_11_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_21
		''' </summary>
		<BusinessObjectProperty(21, "歯の状態ID_21", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_21() As Integer
			Get
				' Position 8 starts the 21-to-28 run: 5 + 2·8 = 21, so this tooth's number and its
				' attribute index coincide.
				Return m_Tooth_21
			End Get
			Set(ByVal value As Integer)
				m_Tooth_21 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_21
		''' </summary>
		<BusinessObjectProperty(22, "歯の状態_21", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_21_code() As String
			Get
				' Index 22, one past Tooth_21; like every tooth code it is a free String with no
				' length or format check here.
				Return m_Tooth_21_code
			End Get
			Set(ByVal value As String)
				m_Tooth_21_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_22
		''' </summary>
		<BusinessObjectProperty(23, "歯の状態ID_22", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_22() As Integer
			Get
				Return m_Tooth_22
			End Get
			Set(ByVal value As Integer)
				m_Tooth_22 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_22
		''' </summary>
		<BusinessObjectProperty(24, "歯の状態_22", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_22_code() As String
			Get
				Return m_Tooth_22_code
			End Get
			Set(ByVal value As String)
				m_Tooth_22_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_23
		''' </summary>
		<BusinessObjectProperty(25, "歯の状態ID_23", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_23() As Integer
			Get
				' Position 10: 5 + 2·10 = 25.
				Return m_Tooth_23
			End Get
			Set(ByVal value As Integer)
				m_Tooth_23 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_23
		''' </summary>
		<BusinessObjectProperty(26, "歯の状態_23", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_23_code() As String
			Get
				Return m_Tooth_23_code
			End Get
			Set(ByVal value As String)
				m_Tooth_23_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_24
		''' </summary>
		<BusinessObjectProperty(27, "歯の状態ID_24", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_24() As Integer
			Get
				Return m_Tooth_24
			End Get
			Set(ByVal value As Integer)
				m_Tooth_24 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_24
		''' </summary>
		<BusinessObjectProperty(28, "歯の状態_24", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_24_code() As String
			Get
				Return m_Tooth_24_code
			End Get
			Set(ByVal value As String)
				m_Tooth_24_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_25
		''' </summary>
		<BusinessObjectProperty(29, "歯の状態ID_25", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_25() As Integer
			Get
				' Position 12: 5 + 2·12 = 29.
				Return m_Tooth_25
			End Get
			Set(ByVal value As Integer)
				m_Tooth_25 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_25
		''' </summary>
		<BusinessObjectProperty(30, "歯の状態_25", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_25_code() As String
			Get
				Return m_Tooth_25_code
			End Get
			Set(ByVal value As String)
				m_Tooth_25_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_26
		''' </summary>
		<BusinessObjectProperty(31, "歯の状態ID_26", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_26() As Integer
			Get
				Return m_Tooth_26
			End Get
			Set(ByVal value As Integer)
				m_Tooth_26 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_26
		''' </summary>
		<BusinessObjectProperty(32, "歯の状態_26", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_26_code() As String
			Get
				Return m_Tooth_26_code
			End Get
			Set(ByVal value As String)
				m_Tooth_26_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_27
		''' </summary>
		<BusinessObjectProperty(33, "歯の状態ID_27", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_27() As Integer
			Get
				' Position 14: 5 + 2·14 = 33.
				Return m_Tooth_27
			End Get
			Set(ByVal value As Integer)
				m_Tooth_27 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_27
		''' </summary>
		<BusinessObjectProperty(34, "歯の状態_27", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_27_code() As String
			Get
				Return m_Tooth_27_code
			End Get
			Set(ByVal value As String)
				m_Tooth_27_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_28
		''' </summary>
		<BusinessObjectProperty(35, "歯の状態ID_28", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_28() As Integer
			Get
				' Position 15 closes the upper block: 5 + 2·15 = 35, with its code at 36.
				Return m_Tooth_28
			End Get
			Set(ByVal value As Integer)
				m_Tooth_28 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_28
		''' </summary>
		<BusinessObjectProperty(36, "歯の状態_28", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_28_code() As String
			Get
				Return m_Tooth_28_code
			End Get
			Set(ByVal value As String)
				m_Tooth_28_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_48
		''' </summary>
		<BusinessObjectProperty(37, "歯の状態ID_48", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_48() As Integer
			Get
				' Position 16 opens the lower block at 48: 5 + 2·16 = 37.
				Return m_Tooth_48
			End Get
			Set(ByVal value As Integer)
				m_Tooth_48 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_48
		''' </summary>
		<BusinessObjectProperty(38, "歯の状態_48", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_48_code() As String
			Get
				Return m_Tooth_48_code
			End Get
			Set(ByVal value As String)
				m_Tooth_48_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_47
		''' </summary>
		<BusinessObjectProperty(39, "歯の状態ID_47", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_47() As Integer
			Get
				' Position 17: 5 + 2·17 = 39.
				Return m_Tooth_47
			End Get
			Set(ByVal value As Integer)
				m_Tooth_47 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_47
		''' </summary>
		<BusinessObjectProperty(40, "歯の状態_47", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_47_code() As String
			Get
				Return m_Tooth_47_code
			End Get
			Set(ByVal value As String)
				m_Tooth_47_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_46
		''' </summary>
		<BusinessObjectProperty(41, "歯の状態ID_46", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_46() As Integer
			Get
				Return m_Tooth_46
			End Get
			Set(ByVal value As Integer)
				m_Tooth_46 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_46
		''' </summary>
		<BusinessObjectProperty(42, "歯の状態_46", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_46_code() As String
			Get
				Return m_Tooth_46_code
			End Get
			Set(ByVal value As String)
				m_Tooth_46_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_45
		''' </summary>
		<BusinessObjectProperty(43, "歯の状態ID_45", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_45() As Integer
			Get
				' Position 19: 5 + 2·19 = 43.
				Return m_Tooth_45
			End Get
			Set(ByVal value As Integer)
				m_Tooth_45 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_45
		''' </summary>
		<BusinessObjectProperty(44, "歯の状態_45", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_45_code() As String
			Get
				Return m_Tooth_45_code
			End Get
			Set(ByVal value As String)
				m_Tooth_45_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_44
		''' </summary>
		<BusinessObjectProperty(45, "歯の状態ID_44", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_44() As Integer
			Get
				Return m_Tooth_44
			End Get
			Set(ByVal value As Integer)
				m_Tooth_44 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_44
		''' </summary>
		<BusinessObjectProperty(46, "歯の状態_44", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_44_code() As String
			Get
				Return m_Tooth_44_code
			End Get
			Set(ByVal value As String)
				m_Tooth_44_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_43
		''' </summary>
		<BusinessObjectProperty(47, "歯の状態ID_43", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_43() As Integer
			Get
				' Position 21: 5 + 2·21 = 47.
				Return m_Tooth_43
			End Get
			Set(ByVal value As Integer)
				m_Tooth_43 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_43
		''' </summary>
		<BusinessObjectProperty(48, "歯の状態_43", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_43_code() As String
			Get
				Return m_Tooth_43_code
			End Get
			Set(ByVal value As String)
				m_Tooth_43_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_42
		''' </summary>
		<BusinessObjectProperty(49, "歯の状態ID_42", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_42() As Integer
			Get
				Return m_Tooth_42
			End Get
			Set(ByVal value As Integer)
				m_Tooth_42 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_42
		''' </summary>
		<BusinessObjectProperty(50, "歯の状態_42", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_42_code() As String
			Get
				Return m_Tooth_42_code
			End Get
			Set(ByVal value As String)
				m_Tooth_42_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_41
		''' </summary>
		<BusinessObjectProperty(51, "歯の状態ID_41", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_41() As Integer
			Get
				' Position 23 ends the 48-to-41 run: 5 + 2·23 = 51, with the code at 52.
				Return m_Tooth_41
			End Get
			Set(ByVal value As Integer)
				m_Tooth_41 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_41
		''' </summary>
		<BusinessObjectProperty(52, "歯の状態_41", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_41_code() As String
			Get
				Return m_Tooth_41_code
			End Get
			Set(ByVal value As String)
				m_Tooth_41_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_31
		''' </summary>
		<BusinessObjectProperty(53, "歯の状態ID_31", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_31() As Integer
			Get
				' Position 24 opens the 31-to-38 run: 5 + 2·24 = 53.
				Return m_Tooth_31
			End Get
			Set(ByVal value As Integer)
				m_Tooth_31 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_31
		''' </summary>
		<BusinessObjectProperty(54, "歯の状態_31", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_31_code() As String
			Get
				Return m_Tooth_31_code
			End Get
			Set(ByVal value As String)
				m_Tooth_31_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_32
		''' </summary>
		<BusinessObjectProperty(55, "歯の状態ID_32", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_32() As Integer
			Get
				Return m_Tooth_32
			End Get
			Set(ByVal value As Integer)
				m_Tooth_32 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_32
		''' </summary>
		<BusinessObjectProperty(56, "歯の状態_32", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_32_code() As String
			Get
				Return m_Tooth_32_code
			End Get
			Set(ByVal value As String)
				m_Tooth_32_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_33
		''' </summary>
		<BusinessObjectProperty(57, "歯の状態ID_33", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_33() As Integer
			Get
				' Position 26: 5 + 2·26 = 57.
				Return m_Tooth_33
			End Get
			Set(ByVal value As Integer)
				m_Tooth_33 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_33
		''' </summary>
		<BusinessObjectProperty(58, "歯の状態_33", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_33_code() As String
			Get
				Return m_Tooth_33_code
			End Get
			Set(ByVal value As String)
				m_Tooth_33_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_34
		''' </summary>
		<BusinessObjectProperty(59, "歯の状態ID_34", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_34() As Integer
			Get
				Return m_Tooth_34
			End Get
			Set(ByVal value As Integer)
				m_Tooth_34 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_34
		''' </summary>
		<BusinessObjectProperty(60, "歯の状態_34", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_34_code() As String
			Get
				Return m_Tooth_34_code
			End Get
			Set(ByVal value As String)
				m_Tooth_34_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_35
		''' </summary>
		<BusinessObjectProperty(61, "歯の状態ID_35", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_35() As Integer
			Get
				' Position 28: 5 + 2·28 = 61.
				Return m_Tooth_35
			End Get
			Set(ByVal value As Integer)
				m_Tooth_35 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_35
		''' </summary>
		<BusinessObjectProperty(62, "歯の状態_35", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_35_code() As String
			Get
				Return m_Tooth_35_code
			End Get
			Set(ByVal value As String)
				m_Tooth_35_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_36
		''' </summary>
		<BusinessObjectProperty(63, "歯の状態ID_36", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_36() As Integer
			Get
				Return m_Tooth_36
			End Get
			Set(ByVal value As Integer)
				m_Tooth_36 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_36
		''' </summary>
		<BusinessObjectProperty(64, "歯の状態_36", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_36_code() As String
			Get
				Return m_Tooth_36_code
			End Get
			Set(ByVal value As String)
				m_Tooth_36_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_37
		''' </summary>
		<BusinessObjectProperty(65, "歯の状態ID_37", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_37() As Integer
			Get
				' Position 30: 5 + 2·30 = 65.
				Return m_Tooth_37
			End Get
			Set(ByVal value As Integer)
				m_Tooth_37 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_37
		''' </summary>
		<BusinessObjectProperty(66, "歯の状態_37", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_37_code() As String
			Get
				Return m_Tooth_37_code
			End Get
			Set(ByVal value As String)
				m_Tooth_37_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態ID_38
		''' </summary>
		<BusinessObjectProperty(67, "歯の状態ID_38", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Tooth_38() As Integer
			Get
				' Position 31, the last tooth: 5 + 2·31 = 67. The 32 teeth occupy indices 5
				' through 68.
				Return m_Tooth_38
			End Get
			Set(ByVal value As Integer)
				m_Tooth_38 = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態_38
		''' </summary>
		<BusinessObjectProperty(68, "歯の状態_38", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_38_code() As String
			Get
				' Index 68 is the final tooth column; anything inserted into the tooth sequence
				' would shift every later index by 2.
				Return m_Tooth_38_code
			End Get
			Set(ByVal value As String)
				m_Tooth_38_code = value
			End Set
		End Property

		''' <summary>
		''' 歯の状態コメント
		''' </summary>
		<BusinessObjectProperty(69, "歯の状態コメント", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Tooth_comment() As String
			Get
				' Index 69 with Show, between the last tooth code and the first gum reading.
				Return m_Tooth_comment
			End Get
			Set(ByVal value As String)
				m_Tooth_comment = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態ID_17_16
		''' </summary>
		<BusinessObjectProperty(70, "歯肉の状態ID_17_16", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Gum_17_16() As Integer
			Get
				' The gum readings repeat the tooth scheme with base 70: the integer at position k
				' takes 70 + 2k and the code takes one more, so Gum_17_16 is 70 and 71.
				Return m_Gum_17_16
			End Get
			Set(ByVal value As Integer)
				m_Gum_17_16 = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態_17_16
		''' </summary>
		<BusinessObjectProperty(71, "歯肉の状態_17_16", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Gum_17_16_code() As String
			Get
				Return m_Gum_17_16_code
			End Get
			Set(ByVal value As String)
				m_Gum_17_16_code = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態ID_11
		''' </summary>
		<BusinessObjectProperty(72, "歯肉の状態ID_11", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Gum_11() As Integer
			Get
				' Gum position 1: 70 + 2·1 = 72.
				Return m_Gum_11
			End Get
			Set(ByVal value As Integer)
				m_Gum_11 = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態_11
		''' </summary>
		<BusinessObjectProperty(73, "歯肉の状態_11", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Gum_11_code() As String
			Get
				Return m_Gum_11_code
			End Get
			Set(ByVal value As String)
				m_Gum_11_code = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態ID_26_27
		''' </summary>
		<BusinessObjectProperty(74, "歯肉の状態ID_26_27", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Gum_26_27() As Integer
			Get
				' Gum position 2: 70 + 2·2 = 74.
				Return m_Gum_26_27
			End Get
			Set(ByVal value As Integer)
				m_Gum_26_27 = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態_26_27
		''' </summary>
		<BusinessObjectProperty(75, "歯肉の状態_26_27", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Gum_26_27_code() As String
			Get
				Return m_Gum_26_27_code
			End Get
			Set(ByVal value As String)
				m_Gum_26_27_code = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態ID_47_46
		''' </summary>
		<BusinessObjectProperty(76, "歯肉の状態ID_47_46", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Gum_47_46() As Integer
			Get
				' Gum position 3: 70 + 2·3 = 76.
				Return m_Gum_47_46
			End Get
			Set(ByVal value As Integer)
				m_Gum_47_46 = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態_47_46
		''' </summary>
		<BusinessObjectProperty(77, "歯肉の状態_47_46", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Gum_47_46_code() As String
			Get
				Return m_Gum_47_46_code
			End Get
			Set(ByVal value As String)
				m_Gum_47_46_code = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態ID_31
		''' </summary>
		<BusinessObjectProperty(78, "歯肉の状態ID_31", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Gum_31() As Integer
			Get
				' Gum position 4: 70 + 2·4 = 78.
				Return m_Gum_31
			End Get
			Set(ByVal value As Integer)
				m_Gum_31 = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態_31
		''' </summary>
		<BusinessObjectProperty(79, "歯肉の状態_31", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Gum_31_code() As String
			Get
				Return m_Gum_31_code
			End Get
			Set(ByVal value As String)
				m_Gum_31_code = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態ID_36_37
		''' </summary>
		<BusinessObjectProperty(80, "歯肉の状態ID_36_37", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Gum_36_37() As Integer
			Get
				' Gum position 5, the last: 70 + 2·5 = 80, with its code at 81.
				Return m_Gum_36_37
			End Get
			Set(ByVal value As Integer)
				m_Gum_36_37 = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態_36_37
		''' </summary>
		<BusinessObjectProperty(81, "歯肉の状態_36_37", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Gum_36_37_code() As String
			Get
				Return m_Gum_36_37_code
			End Get
			Set(ByVal value As String)
				m_Gum_36_37_code = value
			End Set
		End Property

		''' <summary>
		''' 歯肉の状態コメント
		''' </summary>
		<BusinessObjectProperty(82, "歯肉の状態コメント", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Gum_comment() As String
			Get
				' Index 82 with Show. Counting from 0, the Show category holds 45 properties: 3
				' header fields, 32 tooth codes, the tooth note, 6 gum codes, the gum note and 2
				' staff names.
				Return m_Gum_comment
			End Get
			Set(ByVal value As String)
				m_Gum_comment = value
			End Set
		End Property

		''' <summary>
		''' 歯科医師ID
		''' </summary>
		<BusinessObjectProperty(83, "歯科医師ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Doctor_id() As Integer
			Get
				' Index 83, Hidden; the Hidden category has 48 properties in all: the two keys, 32
				' tooth IDs, 6 gum IDs, the doctor and hygienist IDs, Base_id and five audit and
				' state fields.
				Return m_Doctor_id
			End Get
			Set(ByVal value As Integer)
				m_Doctor_id = value
			End Set
		End Property

		''' <summary>
		''' 歯科医師
		''' </summary>
		<BusinessObjectProperty(84, "歯科医師", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Doctor_name() As String
			Get
				' Index 84 with Show, directly after its hidden ID, the same ID-then-display
				' pairing the teeth use.
				Return m_Doctor_name
			End Get
			Set(ByVal value As String)
				m_Doctor_name = value
			End Set
		End Property

		''' <summary>
		''' 歯科衛生士ID
		''' </summary>
		<BusinessObjectProperty(85, "歯科衛生士ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Hygienist_id() As Integer
			Get
				' Index 85, Hidden, followed by the hygienist name at 86.
				Return m_Hygienist_id
			End Get
			Set(ByVal value As Integer)
				m_Hygienist_id = value
			End Set
		End Property

		''' <summary>
		''' 歯科衛生士
		''' </summary>
		<BusinessObjectProperty(86, "歯科衛生士", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
		Public Property Hygienist_name() As String
			Get
				Return m_Hygienist_name
			End Get
			Set(ByVal value As String)
				m_Hygienist_name = value
			End Set
		End Property

		''' <summary>
		''' フリガナ
		''' </summary>
		<BusinessObjectProperty(87, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Patient_name_kana() As String
			Get
				' Index 87 opens the patient block, which runs to 151. Of its 65 properties, 14
				' are PatientBasic and the other 51 PatientDetail.
				Return m_Patient_name_kana
			End Get
			Set(ByVal value As String)
				m_Patient_name_kana = value
			End Set
		End Property

		''' <summary>
		''' 既婚
		''' </summary>
		<BusinessObjectProperty(88, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Marriage_flag() As Boolean
			Get
				' Index 88 and PatientDetail; the flag is independent of m_Birth_name, which can
				' be filled or empty whatever this returns.
				Return m_Marriage_flag
			End Get
			Set(ByVal value As Boolean)
				m_Marriage_flag = value
			End Set
		End Property

		''' <summary>
		''' 旧姓
		''' </summary>
		<BusinessObjectProperty(89, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Birth_name() As String
			Get
				Return m_Birth_name
			End Get
			Set(ByVal value As String)
				m_Birth_name = value
			End Set
		End Property

		''' <summary>
		''' 領収書宛名
		''' </summary>
		<BusinessObjectProperty(90, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Receipt_name() As String
			Get
				Return m_Receipt_name
			End Get
			Set(ByVal value As String)
				m_Receipt_name = value
			End Set
		End Property

		''' <summary>
		''' 性別
		''' </summary>
		<BusinessObjectProperty(91, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Sex_kbn() As Sex
			Get
				' Returns the stored Sex value unchanged; index 91, PatientBasic.
				Return m_Sex_kbn
			End Get
			Set(ByVal value As Sex)
				m_Sex_kbn = value
			End Set
		End Property

		''' <summary>
		''' 生年月日
		''' </summary>
		<BusinessObjectProperty(92, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Birth_date() As DateTime
			Get
				' DateTime.MinValue when unset, and never used to compute Age.
				Return m_Birth_date
			End Get
			Set(ByVal value As DateTime)
				m_Birth_date = value
			End Set
		End Property

		''' <summary>
		''' 年齢
		''' </summary>
		<BusinessObjectProperty(93, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Age() As Integer
			Get
				' Returns the stored number as is, so it does not advance with time or change when
				' Birth_date is set.
				Return m_Age
			End Get
			Set(ByVal value As Integer)
				m_Age = value
			End Set
		End Property

		''' <summary>
		''' 電話番号（自宅）
		''' </summary>
		<BusinessObjectProperty(94, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Home_phone() As String
			Get
				' Home and mobile phone, with their contact flags at indices 94 to 97, are
				' PatientBasic, while fax at 98 and 99 is PatientDetail.
				Return m_Home_phone
			End Get
			Set(ByVal value As String)
				m_Home_phone = value
			End Set
		End Property

		''' <summary>
		''' 連絡可否（自宅）
		''' </summary>
		<BusinessObjectProperty(95, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Contactable_home_phone_flag() As Boolean
			Get
				' A plain flag, independent of whether m_Home_phone holds a number.
				Return m_Contactable_home_phone_flag
			End Get
			Set(ByVal value As Boolean)
				m_Contactable_home_phone_flag = value
			End Set
		End Property

		''' <summary>
		''' 電話番号（携帯）
		''' </summary>
		<BusinessObjectProperty(96, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Mobile_phone() As String
			Get
				Return m_Mobile_phone
			End Get
			Set(ByVal value As String)
				m_Mobile_phone = value
			End Set
		End Property

		''' <summary>
		''' 連絡可否（携帯）
		''' </summary>
		<BusinessObjectProperty(97, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Contactable_mobile_phone_flag() As Boolean
			Get
				Return m_Contactable_mobile_phone_flag
			End Get
			Set(ByVal value As Boolean)
				m_Contactable_mobile_phone_flag = value
			End Set
		End Property

		''' <summary>
		''' 電話番号（FAX）
		''' </summary>
		<BusinessObjectProperty(98, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Fax() As String
			Get
				Return m_Fax
			End Get
			Set(ByVal value As String)
				m_Fax = value
			End Set
		End Property

		''' <summary>
		''' 連絡可否（FAX）
		''' </summary>
		<BusinessObjectProperty(99, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Contactable_fax_flag() As Boolean
			Get
				Return m_Contactable_fax_flag
			End Get
			Set(ByVal value As Boolean)
				m_Contactable_fax_flag = value
			End Set
		End Property

		''' <summary>
		''' 呼出し方法
		''' </summary>
		<BusinessObjectProperty(100, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Call_by_kbn() As CallBy
			Get
				' Index 100, PatientDetail; returns the stored CallBy value with no mapping.
				Return m_Call_by_kbn
			End Get
			Set(ByVal value As CallBy)
				m_Call_by_kbn = value
			End Set
		End Property

		''' <summary>
		''' 呼出し方法メモ
		''' </summary>
		<BusinessObjectProperty(101, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Call_by_memo() As String
			Get
				Return m_Call_by_memo
			End Get
			Set(ByVal value As String)
				m_Call_by_memo = value
			End Set
		End Property

		''' <summary>
		''' メール（個人）
		''' </summary>
		<BusinessObjectProperty(102, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Mail_personal() As String
			Get
				' Both mail addresses and their permission flags, indices 102 to 105, are
				' PatientDetail.
				Return m_Mail_personal
			End Get
			Set(ByVal value As String)
				m_Mail_personal = value
			End Set
		End Property

		''' <summary>
		''' メール送付（個人）
		''' </summary>
		<BusinessObjectProperty(103, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Mail_personal_allowed_flag() As Boolean
			Get
				Return m_Mail_personal_allowed_flag
			End Get
			Set(ByVal value As Boolean)
				m_Mail_personal_allowed_flag = value
			End Set
		End Property

		''' <summary>
		''' メール（携帯）
		''' </summary>
		<BusinessObjectProperty(104, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Mail_mobile() As String
			Get
				Return m_Mail_mobile
			End Get
			Set(ByVal value As String)
				m_Mail_mobile = value
			End Set
		End Property

		''' <summary>
		''' メール送付（携帯）
		''' </summary>
		<BusinessObjectProperty(105, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Mail_mobile_allowed_flag() As Boolean
			Get
				Return m_Mail_mobile_allowed_flag
			End Get
			Set(ByVal value As Boolean)
				m_Mail_mobile_allowed_flag = value
			End Set
		End Property

		''' <summary>
		''' 郵便番号（自宅）
		''' </summary>
		<BusinessObjectProperty(106, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Zip_code_home() As String
			Get
				' The home postal code and both home address lines, indices 106 to 108, are
				' PatientBasic, while the other-address set at 110 to 114 is PatientDetail.
				Return m_Zip_code_home
			End Get
			Set(ByVal value As String)
				m_Zip_code_home = value
			End Set
		End Property

		''' <summary>
		''' 住所1（自宅）
		''' </summary>
		<BusinessObjectProperty(107, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Address_home1() As String
			Get
				Return m_Address_home1
			End Get
			Set(ByVal value As String)
				m_Address_home1 = value
			End Set
		End Property

		''' <summary>
		''' 住所2（自宅）
		''' </summary>
		<BusinessObjectProperty(108, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Address_home2() As String
			Get
				Return m_Address_home2
			End Get
			Set(ByVal value As String)
				m_Address_home2 = value
			End Set
		End Property

		''' <summary>
		''' DM可否（自宅）
		''' </summary>
		<BusinessObjectProperty(109, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Dm_home_flag() As Boolean
			Get
				' Index 109, PatientBasic, the last property of the home-address group.
				Return m_Dm_home_flag
			End Get
			Set(ByVal value As Boolean)
				m_Dm_home_flag = value
			End Set
		End Property

		''' <summary>
		''' その他名
		''' </summary>
		<BusinessObjectProperty(110, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Other_name() As String
			Get
				Return m_Other_name
			End Get
			Set(ByVal value As String)
				m_Other_name = value
			End Set
		End Property

		''' <summary>
		''' 郵便番号（その他）
		''' </summary>
		<BusinessObjectProperty(111, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Zip_code_other() As String
			Get
				Return m_Zip_code_other
			End Get
			Set(ByVal value As String)
				m_Zip_code_other = value
			End Set
		End Property

		''' <summary>
		''' 住所1（その他）
		''' </summary>
		<BusinessObjectProperty(112, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Address_other1() As String
			Get
				Return m_Address_other1
			End Get
			Set(ByVal value As String)
				m_Address_other1 = value
			End Set
		End Property

		''' <summary>
		''' 住所2（その他）
		''' </summary>
		<BusinessObjectProperty(113, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Address_other2() As String
			Get
				Return m_Address_other2
			End Get
			Set(ByVal value As String)
				m_Address_other2 = value
			End Set
		End Property

		''' <summary>
		''' DM可否（その他）
		''' </summary>
		<BusinessObjectProperty(114, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Dm_other_flag() As Boolean
			Get
				Return m_Dm_other_flag
			End Get
			Set(ByVal value As Boolean)
				m_Dm_other_flag = value
			End Set
		End Property

		''' <summary>
		''' 初診日
		''' </summary>
		<BusinessObjectProperty(115, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property First_visit_date() As DateTime
			Get
				' Returns DateTime.MinValue when never set; index 115, PatientDetail.
				Return m_First_visit_date
			End Get
			Set(ByVal value As DateTime)
				m_First_visit_date = value
			End Set
		End Property

		''' <summary>
		''' 注意事項
		''' </summary>
		<BusinessObjectProperty(116, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Precautions() As String
			Get
				' Index 116 is PatientBasic although its neighbours at 115 and 117 are
				' PatientDetail, so visibility here follows each attribute, not position.
				Return m_Precautions
			End Get
			Set(ByVal value As String)
				m_Precautions = value
			End Set
		End Property

		''' <summary>
		''' 職業
		''' </summary>
		<BusinessObjectProperty(117, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Occupation_name() As String
			Get
				Return m_Occupation_name
			End Get
			Set(ByVal value As String)
				m_Occupation_name = value
			End Set
		End Property

		''' <summary>
		''' 死亡
		''' </summary>
		<BusinessObjectProperty(118, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Death_flag() As Boolean
			Get
				' Index 118; stored apart from Death_date at 119, so reading one tells nothing
				' about the other.
				Return m_Death_flag
			End Get
			Set(ByVal value As Boolean)
				m_Death_flag = value
			End Set
		End Property

		''' <summary>
		''' 死亡日
		''' </summary>
		<BusinessObjectProperty(119, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Death_date() As DateTime
			Get
				' A non-nullable DateTime, so a living patient's record still returns a date
				' value, DateTime.MinValue unless one was written.
				Return m_Death_date
			End Get
			Set(ByVal value As DateTime)
				m_Death_date = value
			End Set
		End Property

		''' <summary>
		''' ポイント会員
		''' </summary>
		<BusinessObjectProperty(120, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Point_member_flag() As Boolean
			Get
				Return m_Point_member_flag
			End Get
			Set(ByVal value As Boolean)
				m_Point_member_flag = value
			End Set
		End Property

		''' <summary>
		''' 紹介元
		''' </summary>
		<BusinessObjectProperty(121, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Introduce_name() As String
			Get
				Return m_Introduce_name
			End Get
			Set(ByVal value As String)
				m_Introduce_name = value
			End Set
		End Property

		''' <summary>
		''' 特記1
		''' </summary>
		<BusinessObjectProperty(122, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Special_name1() As String
			Get
				Return m_Special_name1
			End Get
			Set(ByVal value As String)
				m_Special_name1 = value
			End Set
		End Property

		''' <summary>
		''' 特記2
		''' </summary>
		<BusinessObjectProperty(123, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Special_name2() As String
			Get
				Return m_Special_name2
			End Get
			Set(ByVal value As String)
				m_Special_name2 = value
			End Set
		End Property

		''' <summary>
		''' 特記3
		''' </summary>
		<BusinessObjectProperty(124, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Special_name3() As String
			Get
				Return m_Special_name3
			End Get
			Set(ByVal value As String)
				m_Special_name3 = value
			End Set
		End Property

		''' <summary>
		''' 身長
		''' </summary>
		<BusinessObjectProperty(125, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Height() As Decimal
			Get
				' Decimal, 0 when unset; index 125, PatientDetail, as is Weight at 126.
				Return m_Height
			End Get
			Set(ByVal value As Decimal)
				m_Height = value
			End Set
		End Property

		''' <summary>
		''' 体重
		''' </summary>
		<BusinessObjectProperty(126, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Weight() As Decimal
			Get
				Return m_Weight
			End Get
			Set(ByVal value As Decimal)
				m_Weight = value
			End Set
		End Property

		''' <summary>
		''' 血液型（RH形式）
		''' </summary>
		<BusinessObjectProperty(127, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Blood_rhway_kbn() As BloodRhway
			Get
				' Index 127; Blood_abway_kbn follows at 128, both stored as typed values with no
				' link between them.
				Return m_Blood_rhway_kbn
			End Get
			Set(ByVal value As BloodRhway)
				m_Blood_rhway_kbn = value
			End Set
		End Property

		''' <summary>
		''' 血液型（AB形式）
		''' </summary>
		<BusinessObjectProperty(128, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Blood_abway_kbn() As BloodAbway
			Get
				Return m_Blood_abway_kbn
			End Get
			Set(ByVal value As BloodAbway)
				m_Blood_abway_kbn = value
			End Set
		End Property

		''' <summary>
		''' 喫煙
		''' </summary>
		<BusinessObjectProperty(129, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Smoking_flag() As Boolean
			Get
				' Each lifestyle flag pairs with a free-text detail at the next index, 129/130 for
				' smoking and 131/132 for drinking, and the detail is kept whatever the flag says.
				Return m_Smoking_flag
			End Get
			Set(ByVal value As Boolean)
				m_Smoking_flag = value
			End Set
		End Property

		''' <summary>
		''' 喫煙詳細
		''' </summary>
		<BusinessObjectProperty(130, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Smoking_detail() As String
			Get
				Return m_Smoking_detail
			End Get
			Set(ByVal value As String)
				m_Smoking_detail = value
			End Set
		End Property

		''' <summary>
		''' 飲酒
		''' </summary>
		<BusinessObjectProperty(131, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Drinking_flag() As Boolean
			Get
				Return m_Drinking_flag
			End Get
			Set(ByVal value As Boolean)
				m_Drinking_flag = value
			End Set
		End Property

		''' <summary>
		''' 飲酒詳細
		''' </summary>
		<BusinessObjectProperty(132, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Drinking_detail() As String
			Get
				Return m_Drinking_detail
			End Get
			Set(ByVal value As String)
				m_Drinking_detail = value
			End Set
		End Property

		''' <summary>
		''' 感染症1
		''' </summary>
		<BusinessObjectProperty(133, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Infection_name1() As String
			Get
				' The three infection slots take indices 133 to 135 and the three allergy slots
				' 136 to 138, each an independent String.
				Return m_Infection_name1
			End Get
			Set(ByVal value As String)
				m_Infection_name1 = value
			End Set
		End Property

		''' <summary>
		''' 感染症2
		''' </summary>
		<BusinessObjectProperty(134, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Infection_name2() As String
			Get
				Return m_Infection_name2
			End Get
			Set(ByVal value As String)
				m_Infection_name2 = value
			End Set
		End Property

		''' <summary>
		''' 感染症3
		''' </summary>
		<BusinessObjectProperty(135, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Infection_name3() As String
			Get
				Return m_Infection_name3
			End Get
			Set(ByVal value As String)
				m_Infection_name3 = value
			End Set
		End Property

		''' <summary>
		''' アレルギー1
		''' </summary>
		<BusinessObjectProperty(136, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Allergy_name1() As String
			Get
				Return m_Allergy_name1
			End Get
			Set(ByVal value As String)
				m_Allergy_name1 = value
			End Set
		End Property

		''' <summary>
		''' アレルギー2
		''' </summary>
		<BusinessObjectProperty(137, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Allergy_name2() As String
			Get
				Return m_Allergy_name2
			End Get
			Set(ByVal value As String)
				m_Allergy_name2 = value
			End Set
		End Property

		''' <summary>
		''' アレルギー3
		''' </summary>
		<BusinessObjectProperty(138, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Allergy_name3() As String
			Get
				Return m_Allergy_name3
			End Get
			Set(ByVal value As String)
				m_Allergy_name3 = value
			End Set
		End Property

		''' <summary>
		''' 感染症・アレルギー備考
		''' </summary>
		<BusinessObjectProperty(139, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Infection_remarks() As String
			Get
				' Index 139, a single remarks field shared by both the infection and the allergy
				' slots before it.
				Return m_Infection_remarks
			End Get
			Set(ByVal value As String)
				m_Infection_remarks = value
			End Set
		End Property

		''' <summary>
		''' 既往歴
		''' </summary>
		<BusinessObjectProperty(140, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Medical_history() As String
			Get
				Return m_Medical_history
			End Get
			Set(ByVal value As String)
				m_Medical_history = value
			End Set
		End Property

		''' <summary>
		''' 他院履歴（時期）1
		''' </summary>
		<BusinessObjectProperty(141, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Other_clinic_time_1() As String
			Get
				' The two other-clinic slots fill indices 141 to 144 as time-then-content pairs.
				Return m_Other_clinic_time_1
			End Get
			Set(ByVal value As String)
				m_Other_clinic_time_1 = value
			End Set
		End Property

		''' <summary>
		''' 他院履歴（内容）1
		''' </summary>
		<BusinessObjectProperty(142, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Other_clinic_content_1() As String
			Get
				Return m_Other_clinic_content_1
			End Get
			Set(ByVal value As String)
				m_Other_clinic_content_1 = value
			End Set
		End Property

		''' <summary>
		''' 他院履歴（時期）2
		''' </summary>
		<BusinessObjectProperty(143, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Other_clinic_time_2() As String
			Get
				Return m_Other_clinic_time_2
			End Get
			Set(ByVal value As String)
				m_Other_clinic_time_2 = value
			End Set
		End Property

		''' <summary>
		''' 他院履歴（内容）2
		''' </summary>
		<BusinessObjectProperty(144, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Other_clinic_content_2() As String
			Get
				Return m_Other_clinic_content_2
			End Get
			Set(ByVal value As String)
				m_Other_clinic_content_2 = value
			End Set
		End Property

		''' <summary>
		''' 担当スタッフ職種1
		''' </summary>
		<BusinessObjectProperty(145, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Staff_job_name1() As String
			Get
				' Staff slots fill indices 145 to 148 as job-then-name pairs, stored as text with
				' no ID behind them.
				Return m_Staff_job_name1
			End Get
			Set(ByVal value As String)
				m_Staff_job_name1 = value
			End Set
		End Property

		''' <summary>
		''' 担当スタッフ1
		''' </summary>
		<BusinessObjectProperty(146, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Staff_name1() As String
			Get
				Return m_Staff_name1
			End Get
			Set(ByVal value As String)
				m_Staff_name1 = value
			End Set
		End Property

		''' <summary>
		''' 担当スタッフ職種2
		''' </summary>
		<BusinessObjectProperty(147, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Staff_job_name2() As String
			Get
				Return m_Staff_job_name2
			End Get
			Set(ByVal value As String)
				m_Staff_job_name2 = value
			End Set
		End Property

		''' <summary>
		''' 担当スタッフ2
		''' </summary>
		<BusinessObjectProperty(148, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Staff_name2() As String
			Get
				Return m_Staff_name2
			End Get
			Set(ByVal value As String)
				m_Staff_name2 = value
			End Set
		End Property

		''' <summary>
		''' 受付日時
		''' </summary>
		<BusinessObjectProperty(149, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
		Public Property Reception_date() As DateTime
			Get
				' Index 149 and PatientBasic, the last PatientBasic property; DateTime.MinValue
				' when unset.
				Return m_Reception_date
			End Get
			Set(ByVal value As DateTime)
				m_Reception_date = value
			End Set
		End Property

		''' <summary>
		''' 診察券アプリID
		''' </summary>
		<BusinessObjectProperty(150, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Patient_pconnect_id() As Integer
			Get
				' Index 150, PatientDetail; 0 when no value was set.
				Return m_Patient_pconnect_id
			End Get
			Set(ByVal value As Integer)
				m_Patient_pconnect_id = value
			End Set
		End Property

		''' <summary>
		''' 診察券アプリ登録日時
		''' </summary>
		<BusinessObjectProperty(151, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
		Public Property Patient_pconnect_create_date() As DateTime
			Get
				' Index 151 closes the patient block; DateTime.MinValue when unset.
				Return m_Patient_pconnect_create_date
			End Get
			Set(ByVal value As DateTime)
				m_Patient_pconnect_create_date = value
			End Set
		End Property

		''' <summary>
		''' 拠点ID
		''' </summary>
		<BusinessObjectProperty(152, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Base_id() As Integer
			Get
				' Index 152 begins the trailing Hidden group that runs to 157.
				Return m_Base_id
			End Get
			Set(ByVal value As Integer)
				m_Base_id = value
			End Set
		End Property

		''' <summary>
		''' 登録日時
		''' </summary>
		<BusinessObjectProperty(153, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Create_date() As DateTime
			Get
				' The creation timestamp is stored exactly as assigned; nothing here stamps it
				' automatically.
				Return m_Create_date
			End Get
			Set(ByVal value As DateTime)
				m_Create_date = value
			End Set
		End Property

		''' <summary>
		''' 登録ユーザーID
		''' </summary>
		<BusinessObjectProperty(154, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Create_user_id() As Integer
			Get
				' Index 154; holds 0 until a caller sets it.
				Return m_Create_user_id
			End Get
			Set(ByVal value As Integer)
				m_Create_user_id = value
			End Set
		End Property

		''' <summary>
		''' 更新日時
		''' </summary>
		<BusinessObjectProperty(155, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Update_date() As DateTime
			Get
				' Like Create_date, only a setter call changes this value, so it does not track
				' edits to the other properties.
				Return m_Update_date
			End Get
			Set(ByVal value As DateTime)
				m_Update_date = value
			End Set
		End Property

		''' <summary>
		''' 更新ユーザID
		''' </summary>
		<BusinessObjectProperty(156, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Update_user_id() As Integer
			Get
				Return m_Update_user_id
			End Get
			Set(ByVal value As Integer)
				' Stored as given; index 156, Hidden.
				m_Update_user_id = value
			End Set
		End Property

		''' <summary>
		''' データステータス
		''' </summary>
		<BusinessObjectProperty(157, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
		Public Property Data_state() As DataState
			Get
				' Index 157, the last in the attribute sequence; returns the stored DataState as
				' is.
				Return m_Data_state
			End Get
			Set(ByVal value As DataState)
				' Changing the state here has no side effect on any other field in the row.
				m_Data_state = value
			End Set
		End Property

#End Region

		''' <summary>
		''' プライマリーIDを返すプロパティ
		''' </summary>
		''' <returns>プライマリーIDをInt32型で返します</returns>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				' Overrides the base Model's PrimaryID by returning the same field as
				' Dental_formula_id, so code working through the base type sees the dental formula
				' ID as this row's key, or 0 on an instance never filled.
				Return m_Dental_formula_id
			End Get
		End Property
	End Class
End Namespace
