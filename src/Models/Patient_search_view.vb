Imports FENDAZA.Common.Enums

Namespace Models
''' <summary>
''' Serializable makes every instance field part of the serialized form. Each field here is a
''' primitive, String, Date, Decimal or enum. A field of a non-serializable type would make
''' serializing the record throw. DataObject marks the class for designer and ObjectDataSource
''' discovery.
''' </summary>
<Serializable(), System.ComponentModel.DataObject()> _
Public Class Patient_search_view
  Inherits Common.Model

#Region "   初期化"

  ''' <summary>
  ''' Code that builds the record by reflection, such as data binding, needs a public parameterless
  ''' constructor, so keep this one.
  ''' </summary>
  Public Sub New()
    ' Runs Common.Model's constructor first, so base-class state is set up before any property is
    ' touched.
    MyBase.New()
  End Sub

  ''' <summary>
  ''' One parameter per property, in the same order as ordinals 0 through 97, ending with the
  ''' Optional advertise_name; VB requires Optional parameters to come after all required ones. Many
  ''' neighbours share a type, for example address_home1 and address_home2 or the three infection_id
  ''' slots, so swapping two positional arguments still compiles; named arguments such as
  ''' patient_id:=5 guard against that. No explicit MyBase.New call appears here, so VB runs
  ''' Common.Model's parameterless constructor implicitly before this body. Adding a required
  ''' parameter breaks every existing call site, while a new trailing Optional parameter does not.
  ''' </summary>
  Public Sub New _
                (ByVal patient_id As Integer _
                , ByVal medical_no As String _
                , ByVal first_name As String _
                , ByVal last_name As String _
                , ByVal patient_name As String _
                , ByVal first_name_kana As String _
                , ByVal last_name_kana As String _
                , ByVal patient_name_kana As String _
                , ByVal marriage_flag As Boolean _
                , ByVal birth_name As String _
                , ByVal receipt_name As String _
                , ByVal sex_kbn As Sex _
                , ByVal birth_date As Date _
                , ByVal age As Integer _
                , ByVal home_phone As String _
                , ByVal contactable_home_phone_flag As Boolean _
                , ByVal mobile_phone As String _
                , ByVal contactable_mobile_phone_flag As Boolean _
                , ByVal regular_mail_allowed_flag As Boolean _
                , ByVal fax As String _
                , ByVal contactable_fax_flag As Boolean _
                , ByVal call_by_kbn As CallBy _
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
                , ByVal occupation_id As Integer _
                , ByVal occupation_name As String _
                , ByVal death_flag As Boolean _
                , ByVal death_date As Date _
                , ByVal point_member_flag As Boolean _
                , ByVal introduce_id As Integer _
                , ByVal introduce_name As String _
                , ByVal special_id1 As Integer _
                , ByVal special_name1 As String _
                , ByVal special_id2 As Integer _
                , ByVal special_name2 As String _
                , ByVal special_id3 As Integer _
                , ByVal special_name3 As String _
                , ByVal height As Decimal _
                , ByVal weight As Decimal _
                , ByVal blood_rhway_kbn As Common.Enums.BloodRhway _
                , ByVal blood_abway_kbn As Common.Enums.BloodAbway _
                , ByVal smoking_flag As Boolean _
                , ByVal smoking_detail As String _
                , ByVal drinking_flag As Boolean _
                , ByVal drinking_detail As String _
                , ByVal infection_id1 As Integer _
                , ByVal infection_name1 As String _
                , ByVal infection_id2 As Integer _
                , ByVal infection_name2 As String _
                , ByVal infection_id3 As Integer _
                , ByVal infection_name3 As String _
                , ByVal allergy_id1 As Integer _
                , ByVal allergy_name1 As String _
                , ByVal allergy_id2 As Integer _
                , ByVal allergy_name2 As String _
                , ByVal allergy_id3 As Integer _
                , ByVal allergy_name3 As String _
                , ByVal infection_remarks As String _
                , ByVal medical_history As String _
                , ByVal other_clinic_time_1 As String _
                , ByVal other_clinic_content_1 As String _
                , ByVal other_clinic_time_2 As String _
                , ByVal other_clinic_content_2 As String _
                , ByVal staff_job_1 As Integer _
                , ByVal staff_job_name1 As String _
                , ByVal staff_id1 As Integer _
                , ByVal staff_name1 As String _
                , ByVal staff_job_2 As Integer _
                , ByVal staff_job_name2 As String _
                , ByVal staff_id2 As Integer _
                , ByVal staff_name2 As String _
                , ByVal image_id As Integer _
                , ByVal reception_date As Date _
                , ByVal patient_pconnect_id As Integer _
                , ByVal patient_pconnect_create_date As Date _
                , ByVal foreigner_flag As Boolean _
                , ByVal monitor_flag As Boolean _
                , ByVal base_id As Integer _
                , ByVal create_date As Date _
                , ByVal create_user_id As Integer _
                , ByVal update_date As Date _
                , ByVal update_user_id As Integer _
                , ByVal data_state As Common.Enums.DataState _
                , Optional ByVal advertise_name As String = "" _
                )

  End Sub

#End Region

#Region "プロパティ"

  ''' <summary>
  ''' Patient_id has ordinal 0. The ordinals in this class run from 0 through 97 in declaration
  ''' order, with no gaps or repeats. A new property should take the next free number instead of
  ''' reusing one.
  ''' </summary>
  Private m_Patient_id As Integer
  ''' <summary>
  ''' DataObjectField(True, True, False) marks this property as primary key and identity, and as not
  ''' nullable. Keep it in step with PrimaryID below, which returns the same field.
  ''' </summary>
  <BusinessObjectProperty(0, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden), _
   System.ComponentModel.DataObjectField(True, True, False)> Public Property Patient_id() As Integer
    Get
      ' The getter hands back the field directly, with no lookup or fallback, so a record made
      ' with the parameterless constructor reports 0 until the setter runs.
      Return m_Patient_id
    End Get
    Set(ByVal Value As Integer)
      ' No check is made on Value: 0, negative numbers and an ID already used by another record
      ' are all accepted. Because PrimaryID reads this same field, a change here changes the
      ' base-class key at once, with no separate step.
      m_Patient_id = Value
    End Set
  End Property

  ''' <summary>
  ''' String is a reference type, so an unset Medical_no reads Nothing; code that calls Trim or
  ''' Length on it needs a Nothing check first.
  ''' </summary>
  Private m_Medical_no As String
  ''' <summary>
  ''' The visible properties use three values: Show, PatientBasic and PatientDetail. Show is used
  ''' only by Medical_no, Patient_name and Advertise_name.
  ''' </summary>
  <BusinessObjectProperty(1, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> Public Property Medical_no() As String
    Get
      ' The value is returned unchanged, and because it is a String and not a number, a value such
      ' as "00123" keeps its leading zeros.
      Return m_Medical_no
    End Get
    Set(ByVal Value As String)
      ' Value is stored exactly as passed, including any surrounding spaces, so a search that
      ' compares Medical_no with typed input has to trim or normalise on its own side.
      m_Medical_no = Value
    End Set
  End Property

  ''' <summary>
  ''' The m_ backing fields are what a Serializable record writes out, so renaming one, for example
  ''' m_First_name, changes the serialized member name, and data written under the old name no
  ''' longer maps onto it.
  ''' </summary>
  Private m_First_name As String
  ''' <summary>
  ''' Ordinals 2 and 3 put the given name before the family name, and the constructor parameters
  ''' follow the same order; both are String, so a caller that passes the family name first swaps
  ''' the two without any compile error.
  ''' </summary>
  <BusinessObjectProperty(2, "氏名（名）", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property First_name() As String
    Get
      Return m_First_name
    End Get
    Set(ByVal Value As String)
      ' Only m_First_name changes here; Patient_name, Patient_name_kana and the kana parts keep
      ' whatever they held before.
      m_First_name = Value
    End Set
  End Property

  Private m_Last_name As String
  <BusinessObjectProperty(3, "氏名（姓）", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Last_name() As String
    Get
      Return m_Last_name
    End Get
    Set(ByVal Value As String)
      ' Like the First_name setter, this writes one field only, so a change of family name also
      ' needs Patient_name set if the combined name should match.
      m_Last_name = Value
    End Set
  End Property

  ''' <summary>
  ''' Patient_name is held separately from First_name and Last_name and is not built from them here.
  ''' Setting the parts leaves this value unchanged. Only this combined name and the kana combined
  ''' name are visible; the parts are Hidden.
  ''' </summary>
  Private m_Patient_name As String
  ''' <summary>
  ''' Ordinal 4 places the combined name between its parts at 2 and 3 and the kana parts at 5 and 6,
  ''' so the name group stays contiguous in ordinal order.
  ''' </summary>
  <BusinessObjectProperty(4, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> Public Property Patient_name() As String
    Get
      Return m_Patient_name
    End Get
    Set(ByVal Value As String)
      m_Patient_name = Value
    End Set
  End Property

  ''' <summary>
  ''' The kana parts are independent fields; nothing keeps First_name_kana in step with First_name,
  ''' so each must be set on its own.
  ''' </summary>
  Private m_First_name_kana As String
  <BusinessObjectProperty(5, "フリガナ（名）", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property First_name_kana() As String
    Get
      Return m_First_name_kana
    End Get
    Set(ByVal Value As String)
      m_First_name_kana = Value
    End Set
  End Property

  Private m_Last_name_kana As String
  <BusinessObjectProperty(6, "フリガナ（姓）", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Last_name_kana() As String
    Get
      Return m_Last_name_kana
    End Get
    Set(ByVal Value As String)
      m_Last_name_kana = Value
    End Set
  End Property

  Private m_Patient_name_kana As String
  ''' <summary>
  ''' Patient_name_kana is PatientBasic, not Show like Patient_name, so the combined reading and the
  ''' combined name fall under different visibility values.
  ''' </summary>
  <BusinessObjectProperty(7, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Patient_name_kana() As String
    Get
      Return m_Patient_name_kana
    End Get
    Set(ByVal Value As String)
      ' Setting the combined reading leaves First_name_kana and Last_name_kana untouched; the
      ' three can disagree if only some are updated.
      m_Patient_name_kana = Value
    End Set
  End Property

  ''' <summary>
  ''' Marriage_flag and Birth_name are independent. Nothing here ties the presence of a Birth_name
  ''' to the flag.
  ''' </summary>
  Private m_Marriage_flag As Boolean
  <BusinessObjectProperty(8, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Marriage_flag() As Boolean
    Get
      ' Boolean fields start as False, so an unset Marriage_flag reads as not married rather than
      ' unknown.
      Return m_Marriage_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Marriage_flag = Value
    End Set
  End Property

  Private m_Birth_name As String
  <BusinessObjectProperty(9, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Birth_name() As String
    Get
      Return m_Birth_name
    End Get
    Set(ByVal Value As String)
      m_Birth_name = Value
    End Set
  End Property

  Private m_Receipt_name As String
  ''' <summary>
  ''' Receipt_name is its own field and is not filled from Patient_name; when it is Nothing, any
  ''' fallback to the patient's name is left to the reader.
  ''' </summary>
  <BusinessObjectProperty(10, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Receipt_name() As String
    Get
      Return m_Receipt_name
    End Get
    Set(ByVal Value As String)
      m_Receipt_name = Value
    End Set
  End Property

  ''' <summary>
  ''' Sex comes through the Imports of FENDAZA.Common.Enums. The blood type and DataState
  ''' properties name the same namespace with the Common.Enums prefix instead.
  ''' </summary>
  Private m_Sex_kbn As Sex
  ''' <summary>
  ''' The setter accepts any value of the Sex type, including an Integer converted with CType that
  ''' matches no named member, because .NET enums do not check their range on assignment.
  ''' </summary>
  <BusinessObjectProperty(11, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Sex_kbn() As Sex
    Get
      Return m_Sex_kbn
    End Get
    Set(ByVal Value As Sex)
      m_Sex_kbn = Value
    End Set
  End Property

  ''' <summary>
  ''' Date is a value type, so an unassigned Date reads as Date.MinValue (1/1/0001), not as a null.
  ''' The same holds for First_visit_date, Death_date, Reception_date, the pconnect creation date
  ''' and the audit dates.
  ''' </summary>
  Private m_Birth_date As Date
  ''' <summary>
  ''' Assigning Nothing to this Date property stores Date.MinValue, so an unknown birth date cannot
  ''' be told apart from 1/1/0001 on read.
  ''' </summary>
  <BusinessObjectProperty(12, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Birth_date() As Date
    Get
      Return m_Birth_date
    End Get
    Set(ByVal Value As Date)
      ' The time part of Value is kept: 2000-06-01 10:30 compares unequal to 2000-06-01 00:00, so
      ' date-only comparisons need .Date on both sides.
      m_Birth_date = Value
    End Set
  End Property

  ''' <summary>
  ''' Age is stored as given. Nothing here derives it from Birth_date, so the two agree only if the
  ''' caller sets both from the same reference date. For example, born 2000-06-01 gives 23 on
  ''' 2024-05-31 and 24 the next day.
  ''' </summary>
  Private m_Age As Integer
  ''' <summary>
  ''' Age holds whole numbers only; the setter accepts negative values and values that disagree with
  ''' Birth_date without complaint.
  ''' </summary>
  <BusinessObjectProperty(13, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Age() As Integer
    Get
      Return m_Age
    End Get
    Set(ByVal Value As Integer)
      m_Age = Value
    End Set
  End Property

  Private m_Home_phone As String
  ''' <summary>
  ''' Phone numbers are Strings, so hyphens, spaces and a leading zero are kept exactly as entered;
  ''' no format is enforced here.
  ''' </summary>
  <BusinessObjectProperty(14, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Home_phone() As String
    Get
      Return m_Home_phone
    End Get
    Set(ByVal Value As String)
      m_Home_phone = Value
    End Set
  End Property

  ''' <summary>
  ''' Each contact flag is a separate Boolean beside its number, so a True flag with a Nothing
  ''' number, or a number with a False flag, is accepted; readers check both.
  ''' </summary>
  Private m_Contactable_home_phone_flag As Boolean
  <BusinessObjectProperty(15, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Contactable_home_phone_flag() As Boolean
    Get
      Return m_Contactable_home_phone_flag
    End Get
    Set(ByVal Value As Boolean)
      ' Because the flag defaults to False, a record where the flag was never set reads as not
      ' contactable even when Home_phone holds a number.
      m_Contactable_home_phone_flag = Value
    End Set
  End Property

  Private m_Mobile_phone As String
  <BusinessObjectProperty(16, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Mobile_phone() As String
    Get
      Return m_Mobile_phone
    End Get
    Set(ByVal Value As String)
      m_Mobile_phone = Value
    End Set
  End Property

  Private m_Contactable_mobile_phone_flag As Boolean
  ''' <summary>
  ''' Same pairing as the home phone: the flag at 17 belongs to Mobile_phone at 16, and neither is
  ''' checked against the other.
  ''' </summary>
  <BusinessObjectProperty(17, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Contactable_mobile_phone_flag() As Boolean
    Get
      Return m_Contactable_mobile_phone_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Contactable_mobile_phone_flag = Value
    End Set
  End Property

  Private m_Regular_mail_allowed_flag As Boolean
  ''' <summary>
  ''' Regular_mail_allowed_flag at 18 sits in the phone group and is PatientBasic, whereas the
  ''' per-address mail flags at 24 and 26 are PatientDetail.
  ''' </summary>
  <BusinessObjectProperty(18, "定期メール送信可否", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Regular_mail_allowed_flag() As Boolean
    Get
      Return m_Regular_mail_allowed_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Regular_mail_allowed_flag = Value
    End Set
  End Property

  Private m_Fax As String
  ''' <summary>
  ''' Fax and its flag at 19 and 20 are PatientDetail, unlike the home and mobile pairs at 14 to 17,
  ''' which are PatientBasic.
  ''' </summary>
  <BusinessObjectProperty(19, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Fax() As String
    Get
      Return m_Fax
    End Get
    Set(ByVal Value As String)
      m_Fax = Value
    End Set
  End Property

  Private m_Contactable_fax_flag As Boolean
  <BusinessObjectProperty(20, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Contactable_fax_flag() As Boolean
    Get
      Return m_Contactable_fax_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Contactable_fax_flag = Value
    End Set
  End Property

  ''' <summary>
  ''' Declared as CallBy from Common.Enums. An unassigned value is the enum's zero member.
  ''' </summary>
  Private m_Call_by_kbn As CallBy
  ''' <summary>
  ''' Call_by_memo at 22 is free text beside this value; nothing here ties the memo's content to the
  ''' chosen Call_by_kbn member.
  ''' </summary>
  <BusinessObjectProperty(21, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Call_by_kbn() As CallBy
    Get
      Return m_Call_by_kbn
    End Get
    Set(ByVal Value As CallBy)
      ' As with Sex_kbn, a CallBy value that matches no named member is stored without a check.
      m_Call_by_kbn = Value
    End Set
  End Property

  Private m_Call_by_memo As String
  <BusinessObjectProperty(22, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Call_by_memo() As String
    Get
      Return m_Call_by_memo
    End Get
    Set(ByVal Value As String)
      m_Call_by_memo = Value
    End Set
  End Property

  ''' <summary>
  ''' The address is kept as plain text; no syntax check is made, so any string, including one with
  ''' spaces, is stored.
  ''' </summary>
  Private m_Mail_personal As String
  <BusinessObjectProperty(23, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Mail_personal() As String
    Get
      Return m_Mail_personal
    End Get
    Set(ByVal Value As String)
      m_Mail_personal = Value
    End Set
  End Property

  Private m_Mail_personal_allowed_flag As Boolean
  ''' <summary>
  ''' The allowed flag defaults to False, so a record built without setting it reads as not allowed
  ''' even when Mail_personal holds an address.
  ''' </summary>
  <BusinessObjectProperty(24, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Mail_personal_allowed_flag() As Boolean
    Get
      Return m_Mail_personal_allowed_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Mail_personal_allowed_flag = Value
    End Set
  End Property

  Private m_Mail_mobile As String
  ''' <summary>
  ''' Mail_mobile and its flag at 25 and 26 mirror the personal pair at 23 and 24; the two addresses
  ''' are independent and may hold the same text.
  ''' </summary>
  <BusinessObjectProperty(25, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Mail_mobile() As String
    Get
      Return m_Mail_mobile
    End Get
    Set(ByVal Value As String)
      m_Mail_mobile = Value
    End Set
  End Property

  Private m_Mail_mobile_allowed_flag As Boolean
  <BusinessObjectProperty(26, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Mail_mobile_allowed_flag() As Boolean
    Get
      Return m_Mail_mobile_allowed_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Mail_mobile_allowed_flag = Value
    End Set
  End Property

  Private m_Zip_code_home As String
  ''' <summary>
  ''' Kept as a String, so a code that starts with 0 is preserved: "0123" stays four characters,
  ''' whereas an Integer would read 123.
  ''' </summary>
  <BusinessObjectProperty(27, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Zip_code_home() As String
    Get
      Return m_Zip_code_home
    End Get
    Set(ByVal Value As String)
      m_Zip_code_home = Value
    End Set
  End Property

  Private m_Address_home1 As String
  ''' <summary>
  ''' Address_home1 and Address_home2 are two separate lines; nothing joins them, so a full address
  ''' is whatever the reader concatenates.
  ''' </summary>
  <BusinessObjectProperty(28, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Address_home1() As String
    Get
      Return m_Address_home1
    End Get
    Set(ByVal Value As String)
      m_Address_home1 = Value
    End Set
  End Property

  Private m_Address_home2 As String
  <BusinessObjectProperty(29, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Address_home2() As String
    Get
      Return m_Address_home2
    End Get
    Set(ByVal Value As String)
      m_Address_home2 = Value
    End Set
  End Property

  ''' <summary>
  ''' Dm_home_flag belongs with the home address block at ordinals 27 to 30. Dm_other_flag closes
  ''' the "other" address block at 31 to 35.
  ''' </summary>
  Private m_Dm_home_flag As Boolean
  <BusinessObjectProperty(30, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Dm_home_flag() As Boolean
    Get
      Return m_Dm_home_flag
    End Get
    Set(ByVal Value As Boolean)
      ' Dm_home_flag defaults to False, so a record whose flag was never set reads as no mailing
      ' to the home address.
      m_Dm_home_flag = Value
    End Set
  End Property

  Private m_Other_name As String
  ''' <summary>
  ''' Other_name heads the second address block; its fields are independent of the home block, so a
  ''' record can hold both addresses at once.
  ''' </summary>
  <BusinessObjectProperty(31, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Other_name() As String
    Get
      Return m_Other_name
    End Get
    Set(ByVal Value As String)
      m_Other_name = Value
    End Set
  End Property

  Private m_Zip_code_other As String
  <BusinessObjectProperty(32, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Zip_code_other() As String
    Get
      Return m_Zip_code_other
    End Get
    Set(ByVal Value As String)
      m_Zip_code_other = Value
    End Set
  End Property

  Private m_Address_other1 As String
  <BusinessObjectProperty(33, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Address_other1() As String
    Get
      Return m_Address_other1
    End Get
    Set(ByVal Value As String)
      m_Address_other1 = Value
    End Set
  End Property

  Private m_Address_other2 As String
  <BusinessObjectProperty(34, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Address_other2() As String
    Get
      Return m_Address_other2
    End Get
    Set(ByVal Value As String)
      m_Address_other2 = Value
    End Set
  End Property

  Private m_Dm_other_flag As Boolean
  ''' <summary>
  ''' Dm_other_flag is set apart from Dm_home_flag; both True, both False or either alone are all
  ''' accepted.
  ''' </summary>
  <BusinessObjectProperty(35, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Dm_other_flag() As Boolean
    Get
      Return m_Dm_other_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Dm_other_flag = Value
    End Set
  End Property

  Private m_First_visit_date As Date
  ''' <summary>
  ''' An unset First_visit_date reads Date.MinValue, and nothing here keeps it on or after
  ''' Birth_date.
  ''' </summary>
  <BusinessObjectProperty(36, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property First_visit_date() As Date
    Get
      Return m_First_visit_date
    End Get
    Set(ByVal Value As Date)
      m_First_visit_date = Value
    End Set
  End Property

  Private m_Precautions As String
  ''' <summary>
  ''' Precautions is PatientBasic, while the medical free-text fields at 71 and 72 are
  ''' PatientDetail.
  ''' </summary>
  <BusinessObjectProperty(37, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Precautions() As String
    Get
      Return m_Precautions
    End Get
    Set(ByVal Value As String)
      m_Precautions = Value
    End Set
  End Property

  Private m_Occupation_id As Integer
  ''' <summary>
  ''' The ID and Occupation_name are set separately; changing the ID does not refresh the name, so
  ''' the two disagree if only one is updated.
  ''' </summary>
  <BusinessObjectProperty(38, "職業ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Occupation_id() As Integer
    Get
      Return m_Occupation_id
    End Get
    Set(ByVal Value As Integer)
      m_Occupation_id = Value
    End Set
  End Property

  Private m_Occupation_name As String
  <BusinessObjectProperty(39, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Occupation_name() As String
    Get
      Return m_Occupation_name
    End Get
    Set(ByVal Value As String)
      m_Occupation_name = Value
    End Set
  End Property

  Private m_Death_flag As Boolean
  ''' <summary>
  ''' Death_flag and Death_date are independent: a True flag with Date.MinValue, or a real date with
  ''' a False flag, is accepted.
  ''' </summary>
  <BusinessObjectProperty(40, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Death_flag() As Boolean
    Get
      Return m_Death_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Death_flag = Value
    End Set
  End Property

  Private m_Death_date As Date
  <BusinessObjectProperty(41, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Death_date() As Date
    Get
      Return m_Death_date
    End Get
    Set(ByVal Value As Date)
      m_Death_date = Value
    End Set
  End Property

  Private m_Point_member_flag As Boolean
  ''' <summary>
  ''' Defaults to False, so a record that never had the flag set reads as not a member.
  ''' </summary>
  <BusinessObjectProperty(42, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Point_member_flag() As Boolean
    Get
      Return m_Point_member_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Point_member_flag = Value
    End Set
  End Property

  Private m_Introduce_id As Integer
  ''' <summary>
  ''' Like the occupation pair, Introduce_id and Introduce_name are written separately and are not
  ''' checked against each other.
  ''' </summary>
  <BusinessObjectProperty(43, "紹介元ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Introduce_id() As Integer
    Get
      Return m_Introduce_id
    End Get
    Set(ByVal Value As Integer)
      m_Introduce_id = Value
    End Set
  End Property

  Private m_Introduce_name As String
  ''' <summary>
  ''' Introduce_name is PatientBasic even though its ID at 43 is Hidden, so the name is visible
  ''' without the key behind it.
  ''' </summary>
  <BusinessObjectProperty(44, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Introduce_name() As String
    Get
      Return m_Introduce_name
    End Get
    Set(ByVal Value As String)
      m_Introduce_name = Value
    End Set
  End Property

  ''' <summary>
  ''' Each ID slot is a plain Integer, so an unassigned slot reads 0 and its paired name reads
  ''' Nothing. The special, infection, allergy and staff groups all follow this pattern.
  ''' </summary>
  Private m_Special_id1 As Integer
  ''' <summary>
  ''' The ID is Hidden and the paired name is visible. Each ID/name pair takes consecutive ordinals,
  ''' 45 and 46 here, and the same layout repeats for slots 2 and 3.
  ''' </summary>
  <BusinessObjectProperty(45, "特記ID1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Special_id1() As Integer
    Get
      ' A returned 0 cannot be told apart from a stored ID whose value really is 0.
      Return m_Special_id1
    End Get
    Set(ByVal Value As Integer)
      ' Writing the ID leaves Special_name1 as it was, so the slot's name changes only through its
      ' own setter.
      m_Special_id1 = Value
    End Set
  End Property

  Private m_Special_name1 As String
  ''' <summary>
  ''' Special names are PatientBasic, while the infection and allergy names at 60 to 70 are
  ''' PatientDetail.
  ''' </summary>
  <BusinessObjectProperty(46, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Special_name1() As String
    Get
      Return m_Special_name1
    End Get
    Set(ByVal Value As String)
      m_Special_name1 = Value
    End Set
  End Property

  Private m_Special_id2 As Integer
  ''' <summary>
  ''' Slot 2 repeats slot 1's layout at ordinals 47 and 48; slots are not packed, so slot 2 may be
  ''' filled while slot 1 is empty.
  ''' </summary>
  <BusinessObjectProperty(47, "特記ID2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Special_id2() As Integer
    Get
      Return m_Special_id2
    End Get
    Set(ByVal Value As Integer)
      m_Special_id2 = Value
    End Set
  End Property

  Private m_Special_name2 As String
  <BusinessObjectProperty(48, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Special_name2() As String
    Get
      Return m_Special_name2
    End Get
    Set(ByVal Value As String)
      m_Special_name2 = Value
    End Set
  End Property

  Private m_Special_id3 As Integer
  ''' <summary>
  ''' Slot 3 closes the special group at 49 and 50; the next ordinal, 51, starts the body
  ''' measurements.
  ''' </summary>
  <BusinessObjectProperty(49, "特記ID3", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Special_id3() As Integer
    Get
      Return m_Special_id3
    End Get
    Set(ByVal Value As Integer)
      m_Special_id3 = Value
    End Set
  End Property

  Private m_Special_name3 As String
  <BusinessObjectProperty(50, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Special_name3() As String
    Get
      Return m_Special_name3
    End Get
    Set(ByVal Value As String)
      m_Special_name3 = Value
    End Set
  End Property

  ''' <summary>
  ''' Height and Weight are Decimal and default to 0. An unset value cannot be told apart from an
  ''' entered 0.
  ''' </summary>
  Private m_Height As Decimal
  ''' <summary>
  ''' Decimal holds a value such as 170.5 exactly, without the binary rounding a Double would give;
  ''' the type fixes no unit.
  ''' </summary>
  <BusinessObjectProperty(51, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Height() As Decimal
    Get
      Return m_Height
    End Get
    Set(ByVal Value As Decimal)
      m_Height = Value
    End Set
  End Property

  Private m_Weight As Decimal
  ''' <summary>
  ''' No range check is made, so a negative Weight is stored as given.
  ''' </summary>
  <BusinessObjectProperty(52, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Weight() As Decimal
    Get
      Return m_Weight
    End Get
    Set(ByVal Value As Decimal)
      m_Weight = Value
    End Set
  End Property

  Private m_Blood_rhway_kbn As Common.Enums.BloodRhway
  ''' <summary>
  ''' Unset, both blood-type properties read their enum's zero member, and the setter accepts an
  ''' unnamed value of the enum type just as Sex_kbn does.
  ''' </summary>
  <BusinessObjectProperty(53, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Blood_rhway_kbn() As Common.Enums.BloodRhway
    Get
      Return m_Blood_rhway_kbn
    End Get
    Set(ByVal Value As Common.Enums.BloodRhway)
      m_Blood_rhway_kbn = Value
    End Set
  End Property

  Private m_Blood_abway_kbn As Common.Enums.BloodAbway
  <BusinessObjectProperty(54, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Blood_abway_kbn() As Common.Enums.BloodAbway
    Get
      Return m_Blood_abway_kbn
    End Get
    Set(ByVal Value As Common.Enums.BloodAbway)
      m_Blood_abway_kbn = Value
    End Set
  End Property

  Private m_Smoking_flag As Boolean
  ''' <summary>
  ''' Smoking_detail is free text stored apart from this flag; detail text with a False flag is
  ''' accepted.
  ''' </summary>
  <BusinessObjectProperty(55, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Smoking_flag() As Boolean
    Get
      Return m_Smoking_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Smoking_flag = Value
    End Set
  End Property

  Private m_Smoking_detail As String
  <BusinessObjectProperty(56, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Smoking_detail() As String
    Get
      Return m_Smoking_detail
    End Get
    Set(ByVal Value As String)
      m_Smoking_detail = Value
    End Set
  End Property

  Private m_Drinking_flag As Boolean
  ''' <summary>
  ''' Drinking_flag and Drinking_detail at 57 and 58 follow the same independent pairing as the
  ''' smoking pair at 55 and 56.
  ''' </summary>
  <BusinessObjectProperty(57, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Drinking_flag() As Boolean
    Get
      Return m_Drinking_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Drinking_flag = Value
    End Set
  End Property

  Private m_Drinking_detail As String
  <BusinessObjectProperty(58, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Drinking_detail() As String
    Get
      Return m_Drinking_detail
    End Get
    Set(ByVal Value As String)
      m_Drinking_detail = Value
    End Set
  End Property

  ''' <summary>
  ''' Infections and allergies are three fixed slots each, not a collection. A fourth entry needs a
  ''' new ID/name property pair, new ordinals and new constructor parameters.
  ''' </summary>
  Private m_Infection_id1 As Integer
  ''' <summary>
  ''' Infection IDs take the odd ordinals 59, 61 and 63 and their names the even ordinals after
  ''' them.
  ''' </summary>
  <BusinessObjectProperty(59, "感染症ID1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Infection_id1() As Integer
    Get
      Return m_Infection_id1
    End Get
    Set(ByVal Value As Integer)
      m_Infection_id1 = Value
    End Set
  End Property

  Private m_Infection_name1 As String
  <BusinessObjectProperty(60, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Infection_name1() As String
    Get
      Return m_Infection_name1
    End Get
    Set(ByVal Value As String)
      m_Infection_name1 = Value
    End Set
  End Property

  Private m_Infection_id2 As Integer
  <BusinessObjectProperty(61, "感染症ID2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Infection_id2() As Integer
    Get
      Return m_Infection_id2
    End Get
    Set(ByVal Value As Integer)
      m_Infection_id2 = Value
    End Set
  End Property

  Private m_Infection_name2 As String
  <BusinessObjectProperty(62, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Infection_name2() As String
    Get
      Return m_Infection_name2
    End Get
    Set(ByVal Value As String)
      m_Infection_name2 = Value
    End Set
  End Property

  Private m_Infection_id3 As Integer
  <BusinessObjectProperty(63, "感染症ID3", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Infection_id3() As Integer
    Get
      Return m_Infection_id3
    End Get
    Set(ByVal Value As Integer)
      m_Infection_id3 = Value
    End Set
  End Property

  Private m_Infection_name3 As String
  <BusinessObjectProperty(64, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Infection_name3() As String
    Get
      Return m_Infection_name3
    End Get
    Set(ByVal Value As String)
      m_Infection_name3 = Value
    End Set
  End Property

  Private m_Allergy_id1 As Integer
  ''' <summary>
  ''' Allergy slots continue straight after the infections, IDs at 65, 67 and 69 and names at 66, 68
  ''' and 70, with the same Hidden and PatientDetail split.
  ''' </summary>
  <BusinessObjectProperty(65, "アレルギーID1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Allergy_id1() As Integer
    Get
      Return m_Allergy_id1
    End Get
    Set(ByVal Value As Integer)
      m_Allergy_id1 = Value
    End Set
  End Property

  Private m_Allergy_name1 As String
  <BusinessObjectProperty(66, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Allergy_name1() As String
    Get
      Return m_Allergy_name1
    End Get
    Set(ByVal Value As String)
      m_Allergy_name1 = Value
    End Set
  End Property

  Private m_Allergy_id2 As Integer
  <BusinessObjectProperty(67, "アレルギーID2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Allergy_id2() As Integer
    Get
      Return m_Allergy_id2
    End Get
    Set(ByVal Value As Integer)
      m_Allergy_id2 = Value
    End Set
  End Property

  Private m_Allergy_name2 As String
  <BusinessObjectProperty(68, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Allergy_name2() As String
    Get
      Return m_Allergy_name2
    End Get
    Set(ByVal Value As String)
      m_Allergy_name2 = Value
    End Set
  End Property

  Private m_Allergy_id3 As Integer
  <BusinessObjectProperty(69, "アレルギーID3", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Allergy_id3() As Integer
    Get
      Return m_Allergy_id3
    End Get
    Set(ByVal Value As Integer)
      m_Allergy_id3 = Value
    End Set
  End Property

  Private m_Allergy_name3 As String
  <BusinessObjectProperty(70, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Allergy_name3() As String
    Get
      Return m_Allergy_name3
    End Get
    Set(ByVal Value As String)
      m_Allergy_name3 = Value
    End Set
  End Property

  Private m_Infection_remarks As String
  ''' <summary>
  ''' One remarks field serves both the infection and the allergy slots, as its label 感染症・アレルギー備考
  ''' shows; it is free text linked to no slot.
  ''' </summary>
  <BusinessObjectProperty(71, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Infection_remarks() As String
    Get
      Return m_Infection_remarks
    End Get
    Set(ByVal Value As String)
      m_Infection_remarks = Value
    End Set
  End Property

  Private m_Medical_history As String
  ''' <summary>
  ''' Medical_history is a single free-text String, unlike the fixed slots above, so it has no
  ''' length or count limit in this class.
  ''' </summary>
  <BusinessObjectProperty(72, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Medical_history() As String
    Get
      Return m_Medical_history
    End Get
    Set(ByVal Value As String)
      m_Medical_history = Value
    End Set
  End Property

  ''' <summary>
  ''' The clinic history slots hold period and content as two free-text strings per entry, two
  ''' entries in all. The period is a String, not a Date, so no date checks apply to it.
  ''' </summary>
  Private m_Other_clinic_time_1 As String
  ''' <summary>
  ''' Time and content are separate Strings; a content without a time, or the reverse, is accepted.
  ''' </summary>
  <BusinessObjectProperty(73, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Other_clinic_time_1() As String
    Get
      Return m_Other_clinic_time_1
    End Get
    Set(ByVal Value As String)
      m_Other_clinic_time_1 = Value
    End Set
  End Property

  Private m_Other_clinic_content_1 As String
  <BusinessObjectProperty(74, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Other_clinic_content_1() As String
    Get
      Return m_Other_clinic_content_1
    End Get
    Set(ByVal Value As String)
      m_Other_clinic_content_1 = Value
    End Set
  End Property

  Private m_Other_clinic_time_2 As String
  ''' <summary>
  ''' Entry 2 takes ordinals 75 and 76 and is independent of entry 1; it may be filled while entry 1
  ''' is empty.
  ''' </summary>
  <BusinessObjectProperty(75, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Other_clinic_time_2() As String
    Get
      Return m_Other_clinic_time_2
    End Get
    Set(ByVal Value As String)
      m_Other_clinic_time_2 = Value
    End Set
  End Property

  Private m_Other_clinic_content_2 As String
  <BusinessObjectProperty(76, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Other_clinic_content_2() As String
    Get
      Return m_Other_clinic_content_2
    End Get
    Set(ByVal Value As String)
      m_Other_clinic_content_2 = Value
    End Set
  End Property

  ''' <summary>
  ''' Staff slots run in groups of four ordinals: job ID, job name, staff ID, staff name, at 77 to
  ''' 80 for slot 1 and 81 to 84 for slot 2.
  ''' </summary>
  Private m_Staff_job_1 As Integer
  ''' <summary>
  ''' Staff_job_1 and Staff_job_name1 carry the same label. Only their ordinals, 77 and 78, and
  ''' their visibility (Hidden versus PatientDetail) tell them apart. The same applies to
  ''' Staff_job_2 and Staff_job_name2.
  ''' </summary>
  <BusinessObjectProperty(77, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Staff_job_1() As Integer
    Get
      Return m_Staff_job_1
    End Get
    Set(ByVal Value As Integer)
      m_Staff_job_1 = Value
    End Set
  End Property

  Private m_Staff_job_name1 As String
  <BusinessObjectProperty(78, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Staff_job_name1() As String
    Get
      Return m_Staff_job_name1
    End Get
    Set(ByVal Value As String)
      m_Staff_job_name1 = Value
    End Set
  End Property

  Private m_Staff_id1 As Integer
  ''' <summary>
  ''' Staff_id1 and Staff_job_1 are separate Integers; nothing checks that the staff member holds
  ''' the job stored beside them.
  ''' </summary>
  <BusinessObjectProperty(79, "担当スタッフID1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Staff_id1() As Integer
    Get
      Return m_Staff_id1
    End Get
    Set(ByVal Value As Integer)
      m_Staff_id1 = Value
    End Set
  End Property

  Private m_Staff_name1 As String
  ''' <summary>
  ''' The staff name is stored apart from Staff_id1, so setting the ID alone leaves an old name in
  ''' place.
  ''' </summary>
  <BusinessObjectProperty(80, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Staff_name1() As String
    Get
      Return m_Staff_name1
    End Get
    Set(ByVal Value As String)
      m_Staff_name1 = Value
    End Set
  End Property

  Private m_Staff_job_2 As Integer
  ''' <summary>
  ''' Slot 2 has the same four-field layout as slot 1 and the same Hidden and PatientDetail split.
  ''' </summary>
  <BusinessObjectProperty(81, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Staff_job_2() As Integer
    Get
      Return m_Staff_job_2
    End Get
    Set(ByVal Value As Integer)
      m_Staff_job_2 = Value
    End Set
  End Property

  Private m_Staff_job_name2 As String
  <BusinessObjectProperty(82, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Staff_job_name2() As String
    Get
      Return m_Staff_job_name2
    End Get
    Set(ByVal Value As String)
      m_Staff_job_name2 = Value
    End Set
  End Property

  Private m_Staff_id2 As Integer
  <BusinessObjectProperty(83, "担当スタッフID2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Staff_id2() As Integer
    Get
      Return m_Staff_id2
    End Get
    Set(ByVal Value As Integer)
      m_Staff_id2 = Value
    End Set
  End Property

  Private m_Staff_name2 As String
  <BusinessObjectProperty(84, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Staff_name2() As String
    Get
      Return m_Staff_name2
    End Get
    Set(ByVal Value As String)
      m_Staff_name2 = Value
    End Set
  End Property

  Private m_Image_id As Integer
  ''' <summary>
  ''' Only the Integer key is held here, not image data, so this field adds a single number to the
  ''' serialized record.
  ''' </summary>
  <BusinessObjectProperty(85, "画像ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Image_id() As Integer
    Get
      Return m_Image_id
    End Get
    Set(ByVal Value As Integer)
      m_Image_id = Value
    End Set
  End Property

  Private m_Reception_date As Date
  ''' <summary>
  ''' The label 受付日時 names a date and time, so unlike Birth_date the time part of this value carries
  ''' meaning; it is PatientBasic.
  ''' </summary>
  <BusinessObjectProperty(86, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> Public Property Reception_date() As Date
    Get
      Return m_Reception_date
    End Get
    Set(ByVal Value As Date)
      m_Reception_date = Value
    End Set
  End Property

  Private m_Patient_pconnect_id As Integer
  ''' <summary>
  ''' Unlike the other Integer IDs in this class, this one is given PatientDetail visibility rather
  ''' than Hidden.
  ''' </summary>
  <BusinessObjectProperty(87, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Patient_pconnect_id() As Integer
    Get
      Return m_Patient_pconnect_id
    End Get
    Set(ByVal Value As Integer)
      m_Patient_pconnect_id = Value
    End Set
  End Property

  Private m_Patient_pconnect_create_date As Date
  ''' <summary>
  ''' Unset, this reads Date.MinValue; the date and Patient_pconnect_id at 87 are not checked
  ''' against each other.
  ''' </summary>
  <BusinessObjectProperty(88, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Patient_pconnect_create_date() As Date
    Get
      Return m_Patient_pconnect_create_date
    End Get
    Set(ByVal Value As Date)
      m_Patient_pconnect_create_date = Value
    End Set
  End Property

  Private m_Foreigner_flag As Boolean
  ''' <summary>
  ''' Foreigner_flag and Monitor_flag at 89 and 90 both default to False and are PatientDetail.
  ''' </summary>
  <BusinessObjectProperty(89, "外国人", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Foreigner_flag() As Boolean
    Get
      Return m_Foreigner_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Foreigner_flag = Value
    End Set
  End Property

  Private m_Monitor_flag As Boolean
  <BusinessObjectProperty(90, "モニター", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> Public Property Monitor_flag() As Boolean
    Get
      Return m_Monitor_flag
    End Get
    Set(ByVal Value As Boolean)
      m_Monitor_flag = Value
    End Set
  End Property

  Private m_Base_id As Integer
  ''' <summary>
  ''' Base_id is a Hidden Integer that reads 0 when unset, like the other IDs.
  ''' </summary>
  <BusinessObjectProperty(91, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Base_id() As Integer
    Get
      Return m_Base_id
    End Get
    Set(ByVal Value As Integer)
      m_Base_id = Value
    End Set
  End Property

  ''' <summary>
  ''' The audit fields Create_date, Create_user_id, Update_date, Update_user_id and Data_state are
  ''' all Hidden. They are set only through their setters; nothing in this class stamps them.
  ''' </summary>
  Private m_Create_date As Date
  ''' <summary>
  ''' Create_date reads Date.MinValue until a caller sets it, since this class fills in no
  ''' timestamp.
  ''' </summary>
  <BusinessObjectProperty(92, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Create_date() As Date
    Get
      Return m_Create_date
    End Get
    Set(ByVal Value As Date)
      m_Create_date = Value
    End Set
  End Property

  Private m_Create_user_id As Integer
  ''' <summary>
  ''' Create_user_id and Update_user_id read 0 when unset and are not checked against any user list
  ''' here.
  ''' </summary>
  <BusinessObjectProperty(93, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Create_user_id() As Integer
    Get
      Return m_Create_user_id
    End Get
    Set(ByVal Value As Integer)
      m_Create_user_id = Value
    End Set
  End Property

  Private m_Update_date As Date
  ''' <summary>
  ''' No ordering check ties Update_date to Create_date; an update date earlier than the creation
  ''' date is accepted.
  ''' </summary>
  <BusinessObjectProperty(94, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Update_date() As Date
    Get
      Return m_Update_date
    End Get
    Set(ByVal Value As Date)
      m_Update_date = Value
    End Set
  End Property

  Private m_Update_user_id As Integer
  <BusinessObjectProperty(95, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Update_user_id() As Integer
    Get
      Return m_Update_user_id
    End Get
    Set(ByVal Value As Integer)
      m_Update_user_id = Value
    End Set
  End Property

  Private m_Data_state As Common.Enums.DataState
  ''' <summary>
  ''' Data_state defaults to the zero member of Common.Enums.DataState when it has not been set.
  ''' </summary>
  <BusinessObjectProperty(96, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> Public Property Data_state() As Common.Enums.DataState
    Get
      ' The value is returned as stored; nothing in this class changes Data_state when other
      ' properties are set.
      Return m_Data_state
    End Get
    Set(ByVal Value As Common.Enums.DataState)
      m_Data_state = Value
    End Set
  End Property
#End Region

  ''' <summary>
  ''' This property sits outside the Properties region but continues the sequence with ordinal 97,
  ''' after Data_state's 96. Its constructor parameter is the only Optional one, defaulting to "".
  ''' Callers that pass the full list without it therefore still compile.
  ''' </summary>
  Private m_Advertise_name As String
  ''' <summary>
  ''' A record from the parameterless constructor holds Nothing here, since String fields start as
  ''' Nothing.
  ''' </summary>
  <BusinessObjectProperty(97, "広告媒体", BusinessObjectPropertyAttribute.VisibleEnum.Show)> Public Property Advertise_name() As String
    Get
      Return m_Advertise_name
    End Get
    Set(ByVal Value As String)
      ' Value is stored as given, with no trimming and no check against a list of media names.
      m_Advertise_name = Value
    End Set
  End Property

  ''' <summary>
  ''' Overrides the base Common.Model key. It always returns the backing field of Patient_id, so
  ''' anything the base class does by primary key uses the patient ID. If the key property changes,
  ''' change this getter with it.
  ''' </summary>
  Public Overrides ReadOnly Property PrimaryID() As Integer
    Get
      ' In VB, assigning to the property's own name sets the value the getter returns. The result
      ' is the same as Return m_Patient_id.
      PrimaryID = m_Patient_id
    End Get
  End Property

End Class
End Namespace
