Namespace Models

''' <summary>
''' Serializable makes the runtime serializer write every private m_ field by its name. Renaming a
''' field, retyping it or removing it breaks reading back any instance serialized before the change.
''' DataObject marks the class as a candidate for data-source binding at design time.
''' </summary>
<System.Serializable(), System.ComponentModel.DataObject()> _
Public Class Account_insurance_search_view
    Inherits FENDAZA.Common.Model

#Region " 定数 "
#End Region

#Region " インスタンス変数 "

    ''' <summary>
    ''' Until set, value-type fields hold their type defaults: Integer and Decimal hold 0, Boolean
    ''' holds False, Date holds Date.MinValue, and each enum holds its zero value whether or not
    ''' that value is a named member. String fields start as Nothing. None of these types is
    ''' nullable, so a default cannot be told apart from a value that was deliberately stored.
    ''' </summary>
    Private m_Account_insurance_id As Integer
    ''' <summary>
    ''' Patient_id ties this row to a patient, but nothing in the class links it to Medical_no,
    ''' Patient_name or the patient columns from index 39 on. Each one is filled on its own, so
    ''' changing this ID alone leaves the other patient values as they were.
    ''' </summary>
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Medical_no is a String rather than a number, so leading zeros, letters and hyphens are kept
    ''' exactly as supplied. Until it is set it holds Nothing. The Visual Basic = operator treats
    ''' Nothing and an empty string as equal, but the shared String.Equals does not.
    ''' </summary>
    Private m_Medical_no As String
    ''' <summary>
    ''' Patient_name and Patient_name_kana are separate fields, and neither is derived from the
    ''' other. A search or sort on one sees nothing of edits made to the other, so code that changes
    ''' a name should set both.
    ''' </summary>
    Private m_Patient_name As String
    ''' <summary>
    ''' Examination_date and every other Date field here are non-nullable. An absent date can only
    ''' appear as Date.MinValue, so display and filter code must treat that value specially if it
    ''' matters.
    ''' </summary>
    Private m_Examination_date As Date
    ''' <summary>
    ''' Treatment_user_id pairs with Treatment_user_name. The ID has display index 5 and is Hidden,
    ''' and the name has index 6 and is Show, so a list presents the name while the ID stays
    ''' available for lookups. Setting one never updates the other.
    ''' </summary>
    Private m_Treatment_user_id As Integer
    Private m_Treatment_user_name As String
    ''' <summary>
    ''' Seq is stored exactly as given. This class neither assigns it nor compares it with other
    ''' rows, so any uniqueness or ordering of Seq values among rows rests with the code that builds
    ''' them.
    ''' </summary>
    Private m_Seq As Integer
    ''' <summary>
    ''' Division_receipt_sum_id holds only a number. The class keeps no object for the record it
    ''' refers to, so reaching that record needs a separate lookup by this ID.
    ''' </summary>
    Private m_Division_receipt_sum_id As Integer
    Private m_Total_score As Integer
    ''' <summary>
    ''' Decimal keeps amounts in base ten, so 0.1 + 0.2 gives exactly 0.3, which Double arithmetic
    ''' would not. Every amount field in this class is Decimal, so sums across them stay exact
    ''' unless a caller converts to Double along the way.
    ''' </summary>
    Private m_Burden_amount As Decimal
    ''' <summary>
    ''' Insurance_combi_id sits beside Burden_rate, but the rate is stored, not looked up from this
    ''' ID. Replacing the ID leaves the earlier rate in place until Burden_rate is set as well.
    ''' </summary>
    Private m_Insurance_combi_id As Integer
    Private m_Burden_rate As Integer
    ''' <summary>
    ''' Nothing here restricts the sign of this amount or of any other Decimal in the class. A
    ''' negative value is stored and returned as given, and the code that reports it decides how to
    ''' show it.
    ''' </summary>
    Private m_No_demand_amount As Decimal
    Private m_Own_expense_item_id1 As Integer
    Private m_Own_expense_item_name1 As String
    Private m_Own_expense1 As Decimal
    ''' <summary>
    ''' This flag is False until it is set. A slot that was never filled and a filled slot whose
    ''' flag is off both read False, so code that needs to know whether a slot is in use should test
    ''' its ID or its name, not the flag.
    ''' </summary>
    Private m_Own_expense_no_tax_flag1 As Boolean
    Private m_Own_expense_item_id2 As Integer
    Private m_Own_expense_item_name2 As String
    Private m_Own_expense2 As Decimal
    Private m_Own_expense_no_tax_flag2 As Boolean
    Private m_Own_expense_item_id3 As Integer
    Private m_Own_expense_item_name3 As String
    Private m_Own_expense3 As Decimal
    Private m_Own_expense_no_tax_flag3 As Boolean
    ''' <summary>
    ''' The three own expense totals must each be set explicitly. A row built from item amounts
    ''' alone shows 0 in all three, however much the slots hold.
    ''' </summary>
    Private m_Total_own_expense_at As Decimal
    Private m_Total_own_expense_tax As Decimal
    Private m_Total_own_expense As Decimal
    Private m_Remarks As String
    Private m_Demand_amount As Decimal
    Private m_No_demand_recovery As Decimal
    Private m_Outstanding_recovery As Decimal
    Private m_Total_receipt_amount As Decimal
    ''' <summary>
    ''' Cash, bank and card amounts are three separate Decimals. A payment split across methods must
    ''' be written into each field, and a method that was not used stays 0.
    ''' </summary>
    Private m_Cash_amount As Decimal
    Private m_Bank_amount As Decimal
    Private m_Total_card_amount As Decimal
    Private m_Outstanding_amount As Decimal
    Private m_Total_payment_amount As Decimal
    Private m_Patient_name_kana As String
    Private m_Marriage_flag As Boolean
    ''' <summary>
    ''' Birth_name is stored whatever Marriage_flag holds, and neither setter checks or clears the
    ''' other. A row may carry a Birth_name while Marriage_flag is False, so display code that
    ''' depends on the flag must test it itself.
    ''' </summary>
    Private m_Birth_name As String
    ''' <summary>
    ''' Receipt_name is separate from Patient_name and never falls back to it. When Receipt_name is
    ''' Nothing the getter returns Nothing, so code that prints a receipt addressee must choose its
    ''' own substitute.
    ''' </summary>
    Private m_Receipt_name As String
    Private m_Sex_kbn As FENDAZA.Common.Enums.Sex
    Private m_Birth_date As Date
    Private m_Age As Integer
    ''' <summary>
    ''' Each phone number is followed by its own contact flag, which gives three pairs of number and
    ''' flag. The flag is a separate Boolean, so a True flag can sit beside a Nothing number, and a
    ''' number can be present while its flag is False.
    ''' </summary>
    Private m_Home_phone As String
    Private m_Contactable_home_phone_flag As Boolean
    Private m_Mobile_phone As String
    Private m_Contactable_mobile_phone_flag As Boolean
    Private m_Fax As String
    Private m_Contactable_fax_flag As Boolean
    Private m_Call_by_kbn As FENDAZA.Common.Enums.CallBy
    ''' <summary>
    ''' Call_by_memo is free text stored apart from Call_by_kbn. No rule here ties a memo to any
    ''' particular enum value, so either one can be set without the other.
    ''' </summary>
    Private m_Call_by_memo As String
    ''' <summary>
    ''' Two pairs of mail address and permission flag follow the same pattern as the phones. An
    ''' address is a plain String with no format check here, and its allowed flag is an independent
    ''' Boolean.
    ''' </summary>
    Private m_Mail_personal As String
    Private m_Mail_personal_allowed_flag As Boolean
    Private m_Mail_mobile As String
    Private m_Mail_mobile_allowed_flag As Boolean
    ''' <summary>
    ''' The home address group (zip code, two address lines and a DM flag) has indexes 58 to 61 and
    ''' is PatientBasic. The other address group, led by Other_name, has indexes 62 to 66 and is
    ''' PatientDetail, so the two groups fall at different visibility levels.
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
    ''' First_visit_date is never compared with Examination_date or Reception_date. A first visit
    ''' later than an examination is stored without complaint, and an unset first visit reads
    ''' Date.MinValue.
    ''' </summary>
    Private m_First_visit_date As Date
    ''' <summary>
    ''' Precautions is PatientBasic, while Occupation_name just after it and the medical text fields
    ''' further on are PatientDetail. Moving a field to another group changes only its attribute
    ''' argument, not its index.
    ''' </summary>
    Private m_Precautions As String
    Private m_Occupation_name As String
    Private m_Death_flag As Boolean
    Private m_Death_date As Date
    Private m_Point_member_flag As Boolean
    Private m_Introduce_name As String
    ''' <summary>
    ''' The special notes take three fixed slots with indexes 74 to 76. There is no list form, so a
    ''' fourth note has no field to go into, and an unused slot holds Nothing.
    ''' </summary>
    Private m_Special_name1 As String
    Private m_Special_name2 As String
    Private m_Special_name3 As String
    Private m_Height As Decimal
    Private m_Weight As Decimal
    ''' <summary>
    ''' The Rh and ABO parts are separate enums, each with its own zero default. A row may have one
    ''' part set and the other still at its zero value, so each must be checked on its own.
    ''' </summary>
    Private m_Blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway
    Private m_Blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway
    ''' <summary>
    ''' Each habit has a Boolean and a detail String. The detail may hold text while the flag is
    ''' False, because neither setter looks at the other.
    ''' </summary>
    Private m_Smoking_flag As Boolean
    Private m_Smoking_detail As String
    Private m_Drinking_flag As Boolean
    Private m_Drinking_detail As String
    ''' <summary>
    ''' Infection names and allergy names each take three fixed slots, at indexes 85 to 87 and 88 to
    ''' 90, and they share one remarks field at 91. A slot left unset holds Nothing rather than an
    ''' empty string.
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
    ''' The other clinic history is two pairs of a time and a content text. The time is a String,
    ''' not a Date, so any wording is accepted, and sorting on it orders text, in which "10" comes
    ''' before "9".
    ''' </summary>
    Private m_Other_clinic_time_1 As String
    Private m_Other_clinic_content_1 As String
    Private m_Other_clinic_time_2 As String
    Private m_Other_clinic_content_2 As String
    ''' <summary>
    ''' Staff entries are two pairs of job name and staff name, all plain text. No staff ID is kept
    ''' in this class, so matching an entry to a staff record has to go by the text.
    ''' </summary>
    Private m_Staff_job_name1 As String
    Private m_Staff_name1 As String
    Private m_Staff_job_name2 As String
    Private m_Staff_name2 As String
    Private m_Reception_date As Date
    Private m_Patient_pconnect_id As Integer
    Private m_Patient_pconnect_create_date As Date
    ''' <summary>
    ''' Base_id is 0 when unset. Because an Integer cannot be Nothing, code that filters rows by
    ''' Base_id must decide whether 0 means no value or a real ID.
    ''' </summary>
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region " コンストラクタ "

    ''' <summary>
    ''' Declaring the parameterized constructor below removes the implicit parameterless one. This
    ''' empty constructor keeps New without arguments available to code that creates an instance and
    ''' then fills its properties one by one.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The parameters follow the same order as the field declarations. A positional caller must
    ''' keep that order. Many neighbouring parameters share a type, such as the runs of Decimal
    ''' amounts and of String names, so two swapped arguments still compile without any error.
    ''' </summary>
    Public Sub New(
        ByVal account_insurance_id As Integer _
        , ByVal patient_id As Integer _
        , ByVal medical_no As String _
        , ByVal patient_name As String _
        , ByVal examination_date As Date _
        , ByVal treatment_user_id As Integer _
        , ByVal treatment_user_name As String _
        , ByVal seq As Integer _
        , ByVal division_receipt_sum_id As Integer _
        , ByVal total_score As Integer _
        , ByVal burden_amount As Decimal _
        , ByVal insurance_combi_id As Integer _
        , ByVal burden_rate As Integer _
        , ByVal no_demand_amount As Decimal _
        , ByVal own_expense_item_id1 As Integer _
        , ByVal own_expense_item_name1 As String _
        , ByVal own_expense1 As Decimal _
        , ByVal own_expense_no_tax_flag1 As Boolean _
        , ByVal own_expense_item_id2 As Integer _
        , ByVal own_expense_item_name2 As String _
        , ByVal own_expense2 As Decimal _
        , ByVal own_expense_no_tax_flag2 As Boolean _
        , ByVal own_expense_item_id3 As Integer _
        , ByVal own_expense_item_name3 As String _
        , ByVal own_expense3 As Decimal _
        , ByVal own_expense_no_tax_flag3 As Boolean _
        , ByVal total_own_expense_at As Decimal _
        , ByVal total_own_expense_tax As Decimal _
        , ByVal total_own_expense As Decimal _
        , ByVal remarks As String _
        , ByVal demand_amount As Decimal _
        , ByVal no_demand_recovery As Decimal _
        , ByVal outstanding_recovery As Decimal _
        , ByVal total_receipt_amount As Decimal _
        , ByVal cash_amount As Decimal _
        , ByVal bank_amount As Decimal _
        , ByVal total_card_amount As Decimal _
        , ByVal outstanding_amount As Decimal _
        , ByVal total_payment_amount As Decimal _
        , ByVal patient_name_kana As String _
        , ByVal marriage_flag As Boolean _
        , ByVal birth_name As String _
        , ByVal receipt_name As String _
        , ByVal sex_kbn As FENDAZA.Common.Enums.Sex _
        , ByVal birth_date As Date _
        , ByVal age As Integer _
        , ByVal home_phone As String _
        , ByVal contactable_home_phone_flag As Boolean _
        , ByVal mobile_phone As String _
        , ByVal contactable_mobile_phone_flag As Boolean _
        , ByVal fax As String _
        , ByVal contactable_fax_flag As Boolean _
        , ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy _
        , ByVal call_by_memo As String _
        , ByVal mail_personal As String _
        , ByVal mail_personal_allowed_flag As Boolean _
        , ByVal mail_mobile As String _
        , ByVal mail_mobile_allowed_flag As Boolean _
        , ByVal zip_code_home As String _
        , ByVal address_home1 As String _
        , ByVal address_home2 As String _
        , ByVal dm_home_flag As Boolean _
        , ByVal other_name As String _
        , ByVal zip_code_other As String _
        , ByVal address_other1 As String _
        , ByVal address_other2 As String _
        , ByVal dm_other_flag As Boolean _
        , ByVal first_visit_date As Date _
        , ByVal precautions As String _
        , ByVal occupation_name As String _
        , ByVal death_flag As Boolean _
        , ByVal death_date As Date _
        , ByVal point_member_flag As Boolean _
        , ByVal introduce_name As String _
        , ByVal special_name1 As String _
        , ByVal special_name2 As String _
        , ByVal special_name3 As String _
        , ByVal height As Decimal _
        , ByVal weight As Decimal _
        , ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway _
        , ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway _
        , ByVal smoking_flag As Boolean _
        , ByVal smoking_detail As String _
        , ByVal drinking_flag As Boolean _
        , ByVal drinking_detail As String _
        , ByVal infection_name1 As String _
        , ByVal infection_name2 As String _
        , ByVal infection_name3 As String _
        , ByVal allergy_name1 As String _
        , ByVal allergy_name2 As String _
        , ByVal allergy_name3 As String _
        , ByVal infection_remarks As String _
        , ByVal medical_history As String _
        , ByVal other_clinic_time_1 As String _
        , ByVal other_clinic_content_1 As String _
        , ByVal other_clinic_time_2 As String _
        , ByVal other_clinic_content_2 As String _
        , ByVal staff_job_name1 As String _
        , ByVal staff_name1 As String _
        , ByVal staff_job_name2 As String _
        , ByVal staff_name2 As String _
        , ByVal reception_date As Date _
        , ByVal patient_pconnect_id As Integer _
        , ByVal patient_pconnect_create_date As Date _
        , ByVal base_id As Integer _
        , ByVal create_date As Date _
        , ByVal create_user_id As Integer _
        , ByVal update_date As Date _
        , ByVal update_user_id As Integer _
        , ByVal data_state As FENDAZA.Common.Enums.DataState _
        )
    End Sub

#End Region

#Region " プロパティ "

    ''' <summary>
    ''' DataObjectField(True, True, False) tells data-source controls that this property is the
    ''' primary key, is an identity column and is not nullable. It is a non-nullable Integer, so an
    ''' instance whose key was never set carries 0 here, and PrimaryID reports that same 0.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    <BusinessObjectProperty(0, "医事会計ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Account_insurance_id() As Integer
        Get
            ' Both this getter and PrimaryID read m_Account_insurance_id directly, so for a given
            ' instance the two always return the same number.
            Return m_Account_insurance_id
        End Get
        Set(ByVal Value As Integer)
            ' Assigning here changes PrimaryID at once. The setter accepts any Integer, including
            ' 0 and negatives, and does not check whether a key was already set, so a loaded row
            ' can be given a new key.
            m_Account_insurance_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Patient_id is Hidden, so list screens show the patient through Medical_no and Patient_name.
    ''' The ID stays available for code that needs to join back to the patient.
    ''' </summary>
    <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            ' Changing Patient_id does not reload or clear the patient fields. An instance can
            ' therefore end up with one patient's ID beside another patient's name, address and
            ' history.
            m_Patient_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Display indexes run from 0 to 109 with no gaps, one per property, in the same order as the
    ''' fields. Inserting a property in the middle means renumbering every later index. This is the
    ''' first property in that order marked Show, because indexes 0 and 1 are Hidden.
    ''' </summary>
    <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Medical_no() As String
        Get
            ' Returns Nothing for a row whose number was never set. Calling a String method such
            ' as Trim on that result throws NullReferenceException, while the Visual Basic Trim
            ' function returns an empty string for Nothing.
            Return m_Medical_no
        End Get
        Set(ByVal Value As String)
            ' Both an empty string and Nothing are accepted and kept as different values.
            ' String.IsNullOrEmpty treats them alike, but reading Medical_no.Length throws only
            ' for Nothing.
            m_Medical_no = Value
        End Set
    End Property

    ''' <summary>
    ''' The setters in this class store values exactly as given. They perform no trimming, no
    ''' Nothing check and no range check, so a negative amount, an empty name or Nothing passes
    ''' straight through and validation belongs to the caller.
    ''' </summary>
    <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
        Set(ByVal Value As String)
            m_Patient_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Examination_date is the only Date among the billing columns from index 0 to 38, and it is
    ''' shown at index 4.
    ''' </summary>
    <BusinessObjectProperty(4, "診療日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Examination_date() As Date
        Get
            Return m_Examination_date
        End Get
        Set(ByVal Value As Date)
            ' The stored value keeps any time of day it carries. An equality test against that day
            ' at midnight misses a value of 10:00 on the same day, so filter on .Date or on a
            ' range that ends at the next day.
            m_Examination_date = Value
        End Set
    End Property

    <BusinessObjectProperty(5, "診療科ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Treatment_user_id() As Integer
        Get
            Return m_Treatment_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Treatment_user_id = Value
        End Set
    End Property

    <BusinessObjectProperty(6, "診療科", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Treatment_user_name() As String
        Get
            Return m_Treatment_user_name
        End Get
        Set(ByVal Value As String)
            m_Treatment_user_name = Value
        End Set
    End Property

    <BusinessObjectProperty(7, "seq", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal Value As Integer)
            m_Seq = Value
        End Set
    End Property

    <BusinessObjectProperty(8, "診療行為_レセプト集計ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Division_receipt_sum_id() As Integer
        Get
            Return m_Division_receipt_sum_id
        End Get
        Set(ByVal Value As Integer)
            m_Division_receipt_sum_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Total_score is an Integer, while the money amounts around it are Decimal. Score and amount
    ''' are separate values, and this class does not convert one into the other.
    ''' </summary>
    <BusinessObjectProperty(9, "合計点数", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Total_score() As Integer
        Get
            Return m_Total_score
        End Get
        Set(ByVal Value As Integer)
            ' Integer caps the score at 2,147,483,647. A larger score held as Long or Decimal
            ' throws OverflowException while the caller converts it, before this setter runs.
            m_Total_score = Value
        End Set
    End Property

    ''' <summary>
    ''' As a check of the index rule, Burden_amount is the eleventh field declared. Counting from 0
    ''' gives index 10, which is the number passed here.
    ''' </summary>
    <BusinessObjectProperty(10, "負担金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Burden_amount() As Decimal
        Get
            Return m_Burden_amount
        End Get
        Set(ByVal Value As Decimal)
            ' Decimal keeps the scale it was given, so 100 and 100.00 compare as equal, but
            ' ToString gives "100" for one and "100.00" for the other. Display code should format
            ' amounts explicitly instead of relying on the stored scale.
            m_Burden_amount = Value
        End Set
    End Property

    <BusinessObjectProperty(11, "保険組合せID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Insurance_combi_id() As Integer
        Get
            Return m_Insurance_combi_id
        End Get
        Set(ByVal Value As Integer)
            m_Insurance_combi_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Burden_rate is an Integer, so it holds only whole numbers. A fractional rate cannot be
    ''' stored without conversion by the caller.
    ''' </summary>
    <BusinessObjectProperty(12, "患者負担割合", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Burden_rate() As Integer
        Get
            Return m_Burden_rate
        End Get
        Set(ByVal Value As Integer)
            ' A caller holding the rate as Decimal or Double must convert it first. CInt rounds
            ' halves to the nearest even number, so 2.5 becomes 2 and 3.5 becomes 4 before the
            ' value reaches this setter.
            m_Burden_rate = Value
        End Set
    End Property

    <BusinessObjectProperty(13, "今回発生差額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property No_demand_amount() As Decimal
        Get
            Return m_No_demand_amount
        End Get
        Set(ByVal Value As Decimal)
            m_No_demand_amount = Value
        End Set
    End Property

    ''' <summary>
    ''' Own expense items occupy three fixed slots. Each slot has an ID, a name, an amount and a
    ''' no-tax flag at consecutive display indexes: 14 to 17, 18 to 21 and 22 to 25. The four
    ''' properties of a slot belong together. A slot that is never set keeps 0, Nothing, 0 and
    ''' False, and there is no fourth slot.
    ''' </summary>
    <BusinessObjectProperty(14, "自費項目ID1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Own_expense_item_id1() As Integer
        Get
            Return m_Own_expense_item_id1
        End Get
        Set(ByVal Value As Integer)
            m_Own_expense_item_id1 = Value
        End Set
    End Property

    ''' <summary>
    ''' In each own expense slot the ID at index 14, 18 or 22 is Hidden, while the name, amount and
    ''' flag are Show, so a list identifies a slot by its name.
    ''' </summary>
    <BusinessObjectProperty(15, "自費項目1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Own_expense_item_name1() As String
        Get
            Return m_Own_expense_item_name1
        End Get
        Set(ByVal Value As String)
            m_Own_expense_item_name1 = Value
        End Set
    End Property

    <BusinessObjectProperty(16, "自費金額1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Own_expense1() As Decimal
        Get
            ' Returns 0 for an unused slot. Adding the three slot amounts therefore gives the same
            ' result whether empty slots are included or skipped: 500 + 0 + 0 is 500.
            Return m_Own_expense1
        End Get
        Set(ByVal Value As Decimal)
            m_Own_expense1 = Value
        End Set
    End Property

    ''' <summary>
    ''' The no-tax flags at indexes 17, 21 and 25 are Show, unlike the slot IDs, and each index
    ''' directly follows its slot's amount.
    ''' </summary>
    <BusinessObjectProperty(17, "自費非課税1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Own_expense_no_tax_flag1() As Boolean
        Get
            Return m_Own_expense_no_tax_flag1
        End Get
        Set(ByVal Value As Boolean)
            m_Own_expense_no_tax_flag1 = Value
        End Set
    End Property

    <BusinessObjectProperty(18, "自費項目ID2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Own_expense_item_id2() As Integer
        Get
            Return m_Own_expense_item_id2
        End Get
        Set(ByVal Value As Integer)
            m_Own_expense_item_id2 = Value
        End Set
    End Property

    <BusinessObjectProperty(19, "自費項目2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Own_expense_item_name2() As String
        Get
            Return m_Own_expense_item_name2
        End Get
        Set(ByVal Value As String)
            m_Own_expense_item_name2 = Value
        End Set
    End Property

    <BusinessObjectProperty(20, "自費金額2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Own_expense2() As Decimal
        Get
            Return m_Own_expense2
        End Get
        Set(ByVal Value As Decimal)
            m_Own_expense2 = Value
        End Set
    End Property

    <BusinessObjectProperty(21, "自費非課税2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Own_expense_no_tax_flag2() As Boolean
        Get
            Return m_Own_expense_no_tax_flag2
        End Get
        Set(ByVal Value As Boolean)
            m_Own_expense_no_tax_flag2 = Value
        End Set
    End Property

    <BusinessObjectProperty(22, "自費項目ID3", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Own_expense_item_id3() As Integer
        Get
            Return m_Own_expense_item_id3
        End Get
        Set(ByVal Value As Integer)
            m_Own_expense_item_id3 = Value
        End Set
    End Property

    <BusinessObjectProperty(23, "自費項目3", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Own_expense_item_name3() As String
        Get
            Return m_Own_expense_item_name3
        End Get
        Set(ByVal Value As String)
            m_Own_expense_item_name3 = Value
        End Set
    End Property

    <BusinessObjectProperty(24, "自費金額3", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Own_expense3() As Decimal
        Get
            ' Slot 3 is the last slot. The slots are separate named properties, not an indexed
            ' collection, so code that covers all slots must read each of the three by name.
            Return m_Own_expense3
        End Get
        Set(ByVal Value As Decimal)
            m_Own_expense3 = Value
        End Set
    End Property

    <BusinessObjectProperty(25, "自費非課税3", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Own_expense_no_tax_flag3() As Boolean
        Get
            Return m_Own_expense_no_tax_flag3
        End Get
        Set(ByVal Value As Boolean)
            m_Own_expense_no_tax_flag3 = Value
        End Set
    End Property

    ''' <summary>
    ''' This total is stored as given, like the tax and sales totals after it. No property in this
    ''' class sums Own_expense1 to Own_expense3 or applies tax, so a change to an item amount does
    ''' not update these totals.
    ''' </summary>
    <BusinessObjectProperty(26, "自費税別金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Total_own_expense_at() As Decimal
        Get
            Return m_Total_own_expense_at
        End Get
        Set(ByVal Value As Decimal)
            m_Total_own_expense_at = Value
        End Set
    End Property

    ''' <summary>
    ''' Indexes 26 to 28 place the three totals after the third slot and before Remarks, and all
    ''' three are Show.
    ''' </summary>
    <BusinessObjectProperty(27, "自費消費税額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Total_own_expense_tax() As Decimal
        Get
            Return m_Total_own_expense_tax
        End Get
        Set(ByVal Value As Decimal)
            m_Total_own_expense_tax = Value
        End Set
    End Property

    <BusinessObjectProperty(28, "自費売上金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Total_own_expense() As Decimal
        Get
            Return m_Total_own_expense
        End Get
        Set(ByVal Value As Decimal)
            m_Total_own_expense = Value
        End Set
    End Property

    ''' <summary>
    ''' Remarks at index 29 is the last column before the payment columns, which start with
    ''' Demand_amount at index 30.
    ''' </summary>
    <BusinessObjectProperty(29, "備考", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(ByVal Value As String)
            m_Remarks = Value
        End Set
    End Property

    ''' <summary>
    ''' The billing and payment amounts from here to Total_payment_amount are independent stored
    ''' values. For example, Total_receipt_amount is not computed from Cash_amount, Bank_amount and
    ''' Total_card_amount in this class. Any consistency between them depends on whoever fills the
    ''' row.
    ''' </summary>
    <BusinessObjectProperty(30, "今回請求額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Demand_amount() As Decimal
        Get
            ' Returns the stored amount only. It is not derived from Burden_amount,
            ' Total_own_expense or any other field here.
            Return m_Demand_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Demand_amount = Value
        End Set
    End Property

    <BusinessObjectProperty(31, "発生差額回収額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property No_demand_recovery() As Decimal
        Get
            Return m_No_demand_recovery
        End Get
        Set(ByVal Value As Decimal)
            m_No_demand_recovery = Value
        End Set
    End Property

    <BusinessObjectProperty(32, "未収金回収額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Outstanding_recovery() As Decimal
        Get
            Return m_Outstanding_recovery
        End Get
        Set(ByVal Value As Decimal)
            m_Outstanding_recovery = Value
        End Set
    End Property

    <BusinessObjectProperty(33, "合計受取額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Total_receipt_amount() As Decimal
        Get
            Return m_Total_receipt_amount
        End Get
        Set(ByVal Value As Decimal)
            ' For example, after Cash_amount is set to 3000, Bank_amount to 0 and
            ' Total_card_amount to 2000, this still returns whatever was last assigned here (or 0
            ' if nothing was), not 5000.
            m_Total_receipt_amount = Value
        End Set
    End Property

    <BusinessObjectProperty(34, "現金支払額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Cash_amount() As Decimal
        Get
            Return m_Cash_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Cash_amount = Value
        End Set
    End Property

    <BusinessObjectProperty(35, "振込支払額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Bank_amount() As Decimal
        Get
            Return m_Bank_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Bank_amount = Value
        End Set
    End Property

    <BusinessObjectProperty(36, "カード支払総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Total_card_amount() As Decimal
        Get
            Return m_Total_card_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Total_card_amount = Value
        End Set
    End Property

    <BusinessObjectProperty(37, "未収金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Outstanding_amount() As Decimal
        Get
            ' Returns the stored figure only. Setting Outstanding_recovery to 1000 while this
            ' holds 5000 leaves it at 5000 until it is assigned 4000 directly.
            Return m_Outstanding_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Outstanding_amount = Value
        End Set
    End Property

    ''' <summary>
    ''' Index 38 is the last billing column. The patient columns begin at index 39 with
    ''' Patient_name_kana.
    ''' </summary>
    <BusinessObjectProperty(38, "合計支払額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Total_payment_amount() As Decimal
        Get
            Return m_Total_payment_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Total_payment_amount = Value
        End Set
    End Property

    ''' <summary>
    ''' From this property on, patient fields use the PatientBasic or PatientDetail visibility
    ''' groups instead of Show. This lets a list screen add patient columns by group. The billing
    ''' columns before this point use only Show or Hidden.
    ''' </summary>
    <BusinessObjectProperty(39, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Patient_name_kana() As String
        Get
            Return m_Patient_name_kana
        End Get
        Set(ByVal Value As String)
            ' Stored as given, with no width or script conversion, so half-width and full-width
            ' versions of one name compare as different strings.
            m_Patient_name_kana = Value
        End Set
    End Property

    ''' <summary>
    ''' From Marriage_flag at 40 through Receipt_name at 42 the fields are PatientDetail, while
    ''' Sex_kbn and Birth_date after them return to PatientBasic.
    ''' </summary>
    <BusinessObjectProperty(40, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Marriage_flag() As Boolean
        Get
            Return m_Marriage_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Marriage_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(41, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
        Set(ByVal Value As String)
            m_Birth_name = Value
        End Set
    End Property

    <BusinessObjectProperty(42, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Receipt_name() As String
        Get
            Return m_Receipt_name
        End Get
        Set(ByVal Value As String)
            m_Receipt_name = Value
        End Set
    End Property

    ''' <summary>
    ''' An enum property that was never set holds the enum's zero value. This applies equally to
    ''' Call_by_kbn, the two blood type properties and Data_state.
    ''' </summary>
    <BusinessObjectProperty(43, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Sex_kbn() As FENDAZA.Common.Enums.Sex
        Get
            Return m_Sex_kbn
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.Sex)
            ' The setter accepts any value of the enum's underlying type cast to Sex, because it
            ' does not check with Enum.IsDefined. Code that branches over Sex members therefore
            ' needs a Case Else for unnamed values, including the zero value if it has no name.
            m_Sex_kbn = Value
        End Set
    End Property

    <BusinessObjectProperty(44, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Birth_date() As Date
        Get
            ' Returns Date.MinValue for an unknown birth date. An age that a caller computes from
            ' that value would come out at more than two thousand years, so test for Date.MinValue
            ' first.
            Return m_Birth_date
        End Get
        Set(ByVal Value As Date)
            m_Birth_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Age is stored, not derived. Setting Birth_date leaves Age unchanged, so the two agree only
    ''' if they are filled together.
    ''' </summary>
    <BusinessObjectProperty(45, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Age() As Integer
        Get
            ' Returns the stored number even when Birth_date is Date.MinValue, so a row with no
            ' birth date may still report a nonzero age, and a stored -1 comes back as -1.
            Return m_Age
        End Get
        Set(ByVal Value As Integer)
            m_Age = Value
        End Set
    End Property

    ''' <summary>
    ''' The home and mobile phone pairs are PatientBasic and the fax pair is PatientDetail, so only
    ''' two of the three numbers fall in the basic group.
    ''' </summary>
    <BusinessObjectProperty(46, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
        Set(ByVal Value As String)
            ' Phone numbers are Strings, so hyphens, spaces and leading zeros survive as entered.
            ' Two spellings of one number, such as with and without hyphens, compare as different
            ' strings.
            m_Home_phone = Value
        End Set
    End Property

    <BusinessObjectProperty(47, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_home_phone_flag() As Boolean
        Get
            Return m_Contactable_home_phone_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contactable_home_phone_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(48, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get
        Set(ByVal Value As String)
            m_Mobile_phone = Value
        End Set
    End Property

    <BusinessObjectProperty(49, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_mobile_phone_flag() As Boolean
        Get
            Return m_Contactable_mobile_phone_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contactable_mobile_phone_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(50, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Fax() As String
        Get
            Return m_Fax
        End Get
        Set(ByVal Value As String)
            m_Fax = Value
        End Set
    End Property

    <BusinessObjectProperty(51, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Contactable_fax_flag() As Boolean
        Get
            Return m_Contactable_fax_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contactable_fax_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(52, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_kbn() As FENDAZA.Common.Enums.CallBy
        Get
            Return m_Call_by_kbn
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.CallBy)
            ' As with Sex_kbn, any value cast to CallBy is accepted without a check that it names
            ' a member.
            m_Call_by_kbn = Value
        End Set
    End Property

    <BusinessObjectProperty(53, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get
        Set(ByVal Value As String)
            m_Call_by_memo = Value
        End Set
    End Property

    <BusinessObjectProperty(54, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
        Set(ByVal Value As String)
            m_Mail_personal = Value
        End Set
    End Property

    <BusinessObjectProperty(55, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal_allowed_flag() As Boolean
        Get
            Return m_Mail_personal_allowed_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Mail_personal_allowed_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(56, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
        Set(ByVal Value As String)
            m_Mail_mobile = Value
        End Set
    End Property

    <BusinessObjectProperty(57, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile_allowed_flag() As Boolean
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Mail_mobile_allowed_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(58, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Zip_code_home() As String
        Get
            ' Returns the code as stored text. With no format check, a zip code with or without a
            ' hyphen comes back exactly as it went in.
            Return m_Zip_code_home
        End Get
        Set(ByVal Value As String)
            m_Zip_code_home = Value
        End Set
    End Property

    <BusinessObjectProperty(59, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
        Set(ByVal Value As String)
            ' The two address lines are independent Strings that nothing joins. Code that prints a
            ' full address concatenates Address_home1 and Address_home2 itself and must handle
            ' Nothing in either.
            m_Address_home1 = Value
        End Set
    End Property

    <BusinessObjectProperty(60, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
        Set(ByVal Value As String)
            m_Address_home2 = Value
        End Set
    End Property

    <BusinessObjectProperty(61, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Dm_home_flag() As Boolean
        Get
            Return m_Dm_home_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Dm_home_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(62, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_name() As String
        Get
            Return m_Other_name
        End Get
        Set(ByVal Value As String)
            ' Other_name heads the second address group, but nothing requires it to be set when
            ' the other address lines are filled, or cleared when they are emptied.
            m_Other_name = Value
        End Set
    End Property

    <BusinessObjectProperty(63, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get
        Set(ByVal Value As String)
            m_Zip_code_other = Value
        End Set
    End Property

    <BusinessObjectProperty(64, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
        Set(ByVal Value As String)
            m_Address_other1 = Value
        End Set
    End Property

    <BusinessObjectProperty(65, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
        Set(ByVal Value As String)
            m_Address_other2 = Value
        End Set
    End Property

    <BusinessObjectProperty(66, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Dm_other_flag() As Boolean
        Get
            Return m_Dm_other_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Dm_other_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(67, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property First_visit_date() As Date
        Get
            Return m_First_visit_date
        End Get
        Set(ByVal Value As Date)
            m_First_visit_date = Value
        End Set
    End Property

    <BusinessObjectProperty(68, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Precautions() As String
        Get
            Return m_Precautions
        End Get
        Set(ByVal Value As String)
            m_Precautions = Value
        End Set
    End Property

    <BusinessObjectProperty(69, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Occupation_name() As String
        Get
            Return m_Occupation_name
        End Get
        Set(ByVal Value As String)
            m_Occupation_name = Value
        End Set
    End Property

    <BusinessObjectProperty(70, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_flag() As Boolean
        Get
            Return m_Death_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Death_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' Death_date is independent of Death_flag, and neither setter touches the other. A False flag
    ''' can sit beside any date, including Date.MinValue, so read the flag before relying on the
    ''' date.
    ''' </summary>
    <BusinessObjectProperty(71, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_date() As Date
        Get
            Return m_Death_date
        End Get
        Set(ByVal Value As Date)
            m_Death_date = Value
        End Set
    End Property

    <BusinessObjectProperty(72, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Point_member_flag() As Boolean
        Get
            Return m_Point_member_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Point_member_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(73, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Introduce_name() As String
        Get
            Return m_Introduce_name
        End Get
        Set(ByVal Value As String)
            ' Introduce_name is text, not a reference ID, so two spellings of one source count as
            ' different values in any grouping.
            m_Introduce_name = Value
        End Set
    End Property

    <BusinessObjectProperty(74, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name1() As String
        Get
            Return m_Special_name1
        End Get
        Set(ByVal Value As String)
            m_Special_name1 = Value
        End Set
    End Property

    <BusinessObjectProperty(75, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name2() As String
        Get
            Return m_Special_name2
        End Get
        Set(ByVal Value As String)
            m_Special_name2 = Value
        End Set
    End Property

    <BusinessObjectProperty(76, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name3() As String
        Get
            Return m_Special_name3
        End Get
        Set(ByVal Value As String)
            m_Special_name3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Height and Weight are non-nullable Decimals with no unit fixed in this class. A 0 reads the
    ''' same as a measurement that was never recorded.
    ''' </summary>
    <BusinessObjectProperty(77, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Height() As Decimal
        Get
            Return m_Height
        End Get
        Set(ByVal Value As Decimal)
            ' Decimal accepts 0 and negative values alike. A value such as 170.5 keeps its one
            ' decimal place exactly, with no binary rounding.
            m_Height = Value
        End Set
    End Property

    <BusinessObjectProperty(78, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Weight() As Decimal
        Get
            Return m_Weight
        End Get
        Set(ByVal Value As Decimal)
            m_Weight = Value
        End Set
    End Property

    <BusinessObjectProperty(79, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_rhway_kbn() As FENDAZA.Common.Enums.BloodRhway
        Get
            Return m_Blood_rhway_kbn
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.BloodRhway)
            ' Like the other enum setters, this accepts any value cast to BloodRhway without
            ' checking that it names a member.
            m_Blood_rhway_kbn = Value
        End Set
    End Property

    <BusinessObjectProperty(80, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_abway_kbn() As FENDAZA.Common.Enums.BloodAbway
        Get
            Return m_Blood_abway_kbn
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.BloodAbway)
            m_Blood_abway_kbn = Value
        End Set
    End Property

    <BusinessObjectProperty(81, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_flag() As Boolean
        Get
            Return m_Smoking_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Smoking_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(82, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get
        Set(ByVal Value As String)
            m_Smoking_detail = Value
        End Set
    End Property

    <BusinessObjectProperty(83, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_flag() As Boolean
        Get
            Return m_Drinking_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Drinking_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(84, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get
        Set(ByVal Value As String)
            m_Drinking_detail = Value
        End Set
    End Property

    <BusinessObjectProperty(85, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name1() As String
        Get
            Return m_Infection_name1
        End Get
        Set(ByVal Value As String)
            m_Infection_name1 = Value
        End Set
    End Property

    <BusinessObjectProperty(86, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name2() As String
        Get
            Return m_Infection_name2
        End Get
        Set(ByVal Value As String)
            m_Infection_name2 = Value
        End Set
    End Property

    <BusinessObjectProperty(87, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name3() As String
        Get
            Return m_Infection_name3
        End Get
        Set(ByVal Value As String)
            m_Infection_name3 = Value
        End Set
    End Property

    <BusinessObjectProperty(88, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name1() As String
        Get
            Return m_Allergy_name1
        End Get
        Set(ByVal Value As String)
            m_Allergy_name1 = Value
        End Set
    End Property

    <BusinessObjectProperty(89, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name2() As String
        Get
            Return m_Allergy_name2
        End Get
        Set(ByVal Value As String)
            m_Allergy_name2 = Value
        End Set
    End Property

    <BusinessObjectProperty(90, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name3() As String
        Get
            Return m_Allergy_name3
        End Get
        Set(ByVal Value As String)
            m_Allergy_name3 = Value
        End Set
    End Property

    <BusinessObjectProperty(91, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_remarks() As String
        Get
            Return m_Infection_remarks
        End Get
        Set(ByVal Value As String)
            m_Infection_remarks = Value
        End Set
    End Property

    <BusinessObjectProperty(92, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Medical_history() As String
        Get
            ' Medical_history is a single String holding the whole history. The class gives it no
            ' structure, so any split into entries has to parse the text.
            Return m_Medical_history
        End Get
        Set(ByVal Value As String)
            m_Medical_history = Value
        End Set
    End Property

    <BusinessObjectProperty(93, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_1() As String
        Get
            Return m_Other_clinic_time_1
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_time_1 = Value
        End Set
    End Property

    <BusinessObjectProperty(94, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_content_1 = Value
        End Set
    End Property

    <BusinessObjectProperty(95, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_time_2 = Value
        End Set
    End Property

    <BusinessObjectProperty(96, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_content_2 = Value
        End Set
    End Property

    <BusinessObjectProperty(97, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name1() As String
        Get
            Return m_Staff_job_name1
        End Get
        Set(ByVal Value As String)
            m_Staff_job_name1 = Value
        End Set
    End Property

    <BusinessObjectProperty(98, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name1() As String
        Get
            Return m_Staff_name1
        End Get
        Set(ByVal Value As String)
            m_Staff_name1 = Value
        End Set
    End Property

    <BusinessObjectProperty(99, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name2() As String
        Get
            Return m_Staff_job_name2
        End Get
        Set(ByVal Value As String)
            m_Staff_job_name2 = Value
        End Set
    End Property

    <BusinessObjectProperty(100, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name2() As String
        Get
            Return m_Staff_name2
        End Get
        Set(ByVal Value As String)
            m_Staff_name2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Reception_date sits in the PatientBasic group even though it is a date and time. Like the
    ''' other Date fields, an instance without a reception value shows Date.MinValue here.
    ''' </summary>
    <BusinessObjectProperty(101, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Reception_date() As Date
        Get
            Return m_Reception_date
        End Get
        Set(ByVal Value As Date)
            ' Reception_date is never compared with Examination_date, so a reception later than
            ' the examination is stored as given. Because Date includes the time, two receptions
            ' on the same day are still different values.
            m_Reception_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Patient_pconnect_id is a non-nullable Integer. An instance without a value for it holds 0,
    ''' and its registration date then holds Date.MinValue unless it is set separately.
    ''' </summary>
    <BusinessObjectProperty(102, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_id() As Integer
        Get
            Return m_Patient_pconnect_id
        End Get
        Set(ByVal Value As Integer)
            ' Setting an ID leaves Patient_pconnect_create_date unchanged. Reassigning the ID from
            ' 5 to 8 keeps the date recorded for 5 until the date is set too.
            m_Patient_pconnect_id = Value
        End Set
    End Property

    <BusinessObjectProperty(103, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_create_date() As Date
        Get
            Return m_Patient_pconnect_create_date
        End Get
        Set(ByVal Value As Date)
            m_Patient_pconnect_create_date = Value
        End Set
    End Property

    ''' <summary>
    ''' This property and the audit fields after it are Hidden. They still carry display indexes in
    ''' the same sequence as the visible columns.
    ''' </summary>
    <BusinessObjectProperty(104, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Create_date, Create_user_id, Update_date and Update_user_id are plain stored values. Nothing
    ''' in this class stamps them on construction or on property changes.
    ''' </summary>
    <BusinessObjectProperty(105, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            ' A Date carries a Kind of Local, Utc or Unspecified. This setter stores the value as
            ' given without converting it, so creation dates from sources with different kinds may
            ' not compare directly.
            m_Create_date = Value
        End Set
    End Property

    <BusinessObjectProperty(106, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property

    <BusinessObjectProperty(107, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            ' Nothing here requires Update_date to come after Create_date. An update earlier than
            ' the creation, or one left at Date.MinValue, is stored without complaint.
            m_Update_date = Value
        End Set
    End Property

    <BusinessObjectProperty(108, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            ' Create_user_id and Update_user_id are separate Integers, each 0 when unset. Nothing
            ' copies the creating user into the update fields, so a row that was never updated may
            ' show 0 here.
            m_Update_user_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Index 109 is the last in the sequence and is Hidden. A property added after Data_state would
    ''' take index 110.
    ''' </summary>
    <BusinessObjectProperty(109, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            ' The value is stored directly. No setter of any other property assigns m_Data_state,
            ' so setting Cash_amount or Patient_name leaves Data_state as it was, and code that
            ' tracks edits must set it here itself.
            m_Data_state = Value
        End Set
    End Property

#End Region

#Region " メソッド "

    ''' <summary>
    ''' Gives the base Model this row's key. It returns the same field that the DataObjectField
    ''' attribute on Account_insurance_id marks as the identity key. If the key ever moves to
    ''' another field, both places must change together or lookups by PrimaryID will disagree with
    ''' data-bound key handling.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' For example, after Account_insurance_id is set to 42 this returns 42. Two instances
            ' made with New and never given a key both return 0, so 0 cannot single out one
            ' unsaved row.
            Return m_Account_insurance_id
        End Get
    End Property

#End Region

End Class

End Namespace
