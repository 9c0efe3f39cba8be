Namespace Columns
''' <summary>
''' Patient_inspection_search_view カラム定義クラス
''' </summary>
Public NotInheritable Class Patient_inspection_search_view

    ''' <summary>
    ''' Each of the 82 shared fields holds one column-name literal, and the property with the same
    ''' name returns it. The names cover patient identity, contact, clinical, inspection and audit
    ''' columns side by side. Nothing in the class reassigns a field, so each property always yields
    ''' the string written here.
    ''' </summary>
    Private Shared m_Patient_inspection_id As String = "Patient_inspection_id"
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Medical_no As String = "Medical_no"
    ''' <summary>
    ''' This class has a single Patient_name column. Patient_list_view instead exposes First_name
    ''' and Last_name separately, so code that works with both classes cannot share one name-column
    ''' string.
    ''' </summary>
    Private Shared m_Patient_name As String = "Patient_name"
    Private Shared m_Medicalrecord_id As String = "Medicalrecord_id"
    Private Shared m_Medical_record_category_name As String = "Medical_record_category_name"
    ''' <summary>
    ''' Inspection_id, Inspection_name, Inspection_date and Completion_flag are the inspection
    ''' columns. The remaining columns repeat patient details next to them.
    ''' </summary>
    Private Shared m_Inspection_id As String = "Inspection_id"
    Private Shared m_Inspection_name As String = "Inspection_name"
    Private Shared m_Inspection_date As String = "Inspection_date"
    Private Shared m_Completion_flag As String = "Completion_flag"
    Private Shared m_Remarks As String = "Remarks"
    ''' <summary>
    ''' Patient_name_kana is a column of its own, separate from Patient_name. A lookup by name
    ''' reading must use this string, not the display-name column.
    ''' </summary>
    Private Shared m_Patient_name_kana As String = "Patient_name_kana"
    Private Shared m_Marriage_flag As String = "Marriage_flag"
    Private Shared m_Birth_name As String = "Birth_name"
    Private Shared m_Receipt_name As String = "Receipt_name"
    Private Shared m_Sex_kbn As String = "Sex_kbn"
    Private Shared m_Birth_date As String = "Birth_date"
    Private Shared m_Age As String = "Age"
    Private Shared m_Home_phone As String = "Home_phone"
    ''' <summary>
    ''' Home_phone, Mobile_phone and Fax are each followed by their own Contactable_..._flag column.
    ''' The number and the permission flag are separate strings, so a caller that needs both must
    ''' request each one.
    ''' </summary>
    Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
    Private Shared m_Mobile_phone As String = "Mobile_phone"
    Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
    Private Shared m_Fax As String = "Fax"
    Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"
    Private Shared m_Call_by_kbn As String = "Call_by_kbn"
    Private Shared m_Call_by_memo As String = "Call_by_memo"
    ''' <summary>
    ''' Each mail address column is paired with an _allowed_flag column: Mail_personal with
    ''' Mail_personal_allowed_flag, and Mail_mobile with Mail_mobile_allowed_flag.
    ''' </summary>
    Private Shared m_Mail_personal As String = "Mail_personal"
    Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
    Private Shared m_Mail_mobile As String = "Mail_mobile"
    Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
    ''' <summary>
    ''' There are two parallel address blocks, _home and _other, each with a zip code, two address
    ''' lines and a Dm flag. Their properties carry identical Japanese comments, so the suffix in
    ''' the string is what tells them apart.
    ''' </summary>
    Private Shared m_Zip_code_home As String = "Zip_code_home"
    Private Shared m_Address_home1 As String = "Address_home1"
    Private Shared m_Address_home2 As String = "Address_home2"
    Private Shared m_Dm_home_flag As String = "Dm_home_flag"
    Private Shared m_Other_name As String = "Other_name"
    Private Shared m_Zip_code_other As String = "Zip_code_other"
    Private Shared m_Address_other1 As String = "Address_other1"
    Private Shared m_Address_other2 As String = "Address_other2"
    Private Shared m_Dm_other_flag As String = "Dm_other_flag"
    Private Shared m_First_visit_date As String = "First_visit_date"
    Private Shared m_Precautions As String = "Precautions"
    Private Shared m_Occupation_name As String = "Occupation_name"
    Private Shared m_Death_flag As String = "Death_flag"
    Private Shared m_Death_date As String = "Death_date"
    Private Shared m_Point_member_flag As String = "Point_member_flag"
    Private Shared m_Introduce_name As String = "Introduce_name"
    ''' <summary>
    ''' Special_name1 to Special_name3 end in _name here. Patient_list_view uses Special_id1 to
    ''' Special_id3 under the same Japanese comments, so the two classes return different strings
    ''' for the same slot.
    ''' </summary>
    Private Shared m_Special_name1 As String = "Special_name1"
    Private Shared m_Special_name2 As String = "Special_name2"
    Private Shared m_Special_name3 As String = "Special_name3"
    Private Shared m_Height As String = "Height"
    Private Shared m_Weight As String = "Weight"
    ''' <summary>
    ''' Blood type is stored as two independent columns, one for Rh and one for ABO. Each has its
    ''' own string.
    ''' </summary>
    Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"
    Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"
    Private Shared m_Smoking_flag As String = "Smoking_flag"
    Private Shared m_Smoking_detail As String = "Smoking_detail"
    Private Shared m_Drinking_flag As String = "Drinking_flag"
    Private Shared m_Drinking_detail As String = "Drinking_detail"
    ''' <summary>
    ''' Infection and allergy names each come in three fixed numbered slots, and Infection_remarks
    ''' is a separate free column. A fourth entry has no column name in this class.
    ''' </summary>
    Private Shared m_Infection_name1 As String = "Infection_name1"
    Private Shared m_Infection_name2 As String = "Infection_name2"
    Private Shared m_Infection_name3 As String = "Infection_name3"
    Private Shared m_Allergy_name1 As String = "Allergy_name1"
    Private Shared m_Allergy_name2 As String = "Allergy_name2"
    Private Shared m_Allergy_name3 As String = "Allergy_name3"
    Private Shared m_Infection_remarks As String = "Infection_remarks"
    Private Shared m_Medical_history As String = "Medical_history"
    ''' <summary>
    ''' The Other_clinic columns put an underscore before the digit ("Other_clinic_time_1"), unlike
    ''' Special_name1 or Staff_name1. A string assembled from a pattern must follow each form
    ''' exactly.
    ''' </summary>
    Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"
    Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"
    Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"
    Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"
    ''' <summary>
    ''' Job title and name for each of two staff slots are separate columns. Slot 1 is
    ''' Staff_job_name1 plus Staff_name1, and slot 2 is Staff_job_name2 plus Staff_name2.
    ''' </summary>
    Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
    Private Shared m_Staff_name1 As String = "Staff_name1"
    Private Shared m_Staff_job_name2 As String = "Staff_job_name2"
    Private Shared m_Staff_name2 As String = "Staff_name2"
    Private Shared m_Reception_date As String = "Reception_date"
    ''' <summary>
    ''' "Patient_pconnect_id" is the same literal that Columns.Patient_pconnect.Patient_pconnect_id
    ''' returns. Patient_pconnect_create_date, however, is distinct from the plain Create_date
    ''' below.
    ''' </summary>
    Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"
    Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
    ''' <summary>
    ''' The audit columns from Base_id to Data_state use the same literals as the other column
    ''' classes. They are still separate fields, so editing one here leaves the others unchanged.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' The private constructor blocks instantiation, and NotInheritable blocks subclassing. All
    ''' access is through shared properties.
    ''' </summary>
    Private Sub New()
    End Sub

    '患者予診情報ID
    Public Shared ReadOnly Property Patient_inspection_id() As String
        Get
            ' Returns the literal unchanged. Renaming the column means editing the field's string;
            ' callers keep using the property name.
            Return m_Patient_inspection_id
        End Get
    End Property

    '患者ID
    Public Shared ReadOnly Property Patient_id() As String
        Get
            ' Returns "Patient_id", the same string the other column classes return for their
            ' Patient_id, which lets one key name be used across them.
            Return m_Patient_id
        End Get
    End Property

    '診察券番号
    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property

    '患者氏名
    Public Shared ReadOnly Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
    End Property

    '診療券ID
    Public Shared ReadOnly Property Medicalrecord_id() As String
        Get
            Return m_Medicalrecord_id
        End Get
    End Property

    '診療券区分名
    Public Shared ReadOnly Property Medical_record_category_name() As String
        Get
            Return m_Medical_record_category_name
        End Get
    End Property

    '予診ID
    Public Shared ReadOnly Property Inspection_id() As String
        Get
            Return m_Inspection_id
        End Get
    End Property

    '予診名
    Public Shared ReadOnly Property Inspection_name() As String
        Get
            Return m_Inspection_name
        End Get
    End Property

    '予診設定日
    Public Shared ReadOnly Property Inspection_date() As String
        Get
            ' Returns the column name only. Parsing or formatting the stored date is left to the
            ' caller.
            Return m_Inspection_date
        End Get
    End Property

    '完了フラグ
    Public Shared ReadOnly Property Completion_flag() As String
        Get
            Return m_Completion_flag
        End Get
    End Property

    '備考
    Public Shared ReadOnly Property Remarks() As String
        Get
            Return m_Remarks
        End Get
    End Property

    '患者氏名カナ
    Public Shared ReadOnly Property Patient_name_kana() As String
        Get
            Return m_Patient_name_kana
        End Get
    End Property

    '既婚フラグ
    Public Shared ReadOnly Property Marriage_flag() As String
        Get
            Return m_Marriage_flag
        End Get
    End Property

    '領収旧姓
    Public Shared ReadOnly Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
    End Property

    '領収名称
    Public Shared ReadOnly Property Receipt_name() As String
        Get
            Return m_Receipt_name
        End Get
    End Property

    '性別区分
    Public Shared ReadOnly Property Sex_kbn() As String
        Get
            ' Returns only the column name. The codes stored in the column are not defined in this
            ' class.
            Return m_Sex_kbn
        End Get
    End Property

    '生年月日
    Public Shared ReadOnly Property Birth_date() As String
        Get
            Return m_Birth_date
        End Get
    End Property

    '年齢
    Public Shared ReadOnly Property Age() As String
        Get
            ' Returns the name of the Age column; no age is calculated here from Birth_date.
            Return m_Age
        End Get
    End Property

    '自宅電話番号
    Public Shared ReadOnly Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
    End Property

    '自宅電話連絡可否フラグ
    Public Shared ReadOnly Property Contactable_home_phone_flag() As String
        Get
            Return m_Contactable_home_phone_flag
        End Get
    End Property

    '携帯電話番号
    Public Shared ReadOnly Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get
    End Property

    '携帯電話連絡可否フラグ
    Public Shared ReadOnly Property Contactable_mobile_phone_flag() As String
        Get
            Return m_Contactable_mobile_phone_flag
        End Get
    End Property

    'ファックス番号
    Public Shared ReadOnly Property Fax() As String
        Get
            Return m_Fax
        End Get
    End Property

    'FAX連絡先可フラグ
    Public Shared ReadOnly Property Contactable_fax_flag() As String
        Get
            ' Follows the same Contactable_..._flag pattern as the phone flags, even though its
            ' Japanese comment is worded differently.
            Return m_Contactable_fax_flag
        End Get
    End Property

    '電話呼出区分
    Public Shared ReadOnly Property Call_by_kbn() As String
        Get
            Return m_Call_by_kbn
        End Get
    End Property

    '電話呼出メモ
    Public Shared ReadOnly Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get
    End Property

    'Ｅメールアドレス(PC)
    Public Shared ReadOnly Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
    End Property

    'Ｅメール連絡可否フラグ(PC)
    Public Shared ReadOnly Property Mail_personal_allowed_flag() As String
        Get
            Return m_Mail_personal_allowed_flag
        End Get
    End Property

    'Ｅメールアドレス(携帯)
    Public Shared ReadOnly Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
    End Property

    'Ｅメール連絡可否フラグ(携帯)
    Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
    End Property

    '郵便番号
    Public Shared ReadOnly Property Zip_code_home() As String
        Get
            ' Returns "Zip_code_home"; the property for the other address returns
            ' "Zip_code_other".
            Return m_Zip_code_home
        End Get
    End Property

    '住所１
    Public Shared ReadOnly Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
    End Property

    '住所２
    Public Shared ReadOnly Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
    End Property

    'ＤＭ対象フラグ
    Public Shared ReadOnly Property Dm_home_flag() As String
        Get
            ' Each address block has its own Dm flag. This one returns "Dm_home_flag", not
            ' "Dm_other_flag".
            Return m_Dm_home_flag
        End Get
    End Property

    '連絡先
    Public Shared ReadOnly Property Other_name() As String
        Get
            Return m_Other_name
        End Get
    End Property

    '郵便番号
    Public Shared ReadOnly Property Zip_code_other() As String
        Get
            ' Pairs with Address_other1 and Address_other2 rather than with the home address
            ' columns.
            Return m_Zip_code_other
        End Get
    End Property

    '住所１
    Public Shared ReadOnly Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
    End Property

    '住所２
    Public Shared ReadOnly Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
    End Property

    'ＤＭ対象フラグ
    Public Shared ReadOnly Property Dm_other_flag() As String
        Get
            Return m_Dm_other_flag
        End Get
    End Property

    '初診日
    Public Shared ReadOnly Property First_visit_date() As String
        Get
            Return m_First_visit_date
        End Get
    End Property

    '注意事項
    Public Shared ReadOnly Property Precautions() As String
        Get
            Return m_Precautions
        End Get
    End Property

    '職業名
    Public Shared ReadOnly Property Occupation_name() As String
        Get
            Return m_Occupation_name
        End Get
    End Property

    '死亡フラグ
    Public Shared ReadOnly Property Death_flag() As String
        Get
            ' Death_flag and Death_date are two separate columns, and each is returned by its own
            ' property.
            Return m_Death_flag
        End Get
    End Property

    '死亡日
    Public Shared ReadOnly Property Death_date() As String
        Get
            Return m_Death_date
        End Get
    End Property

    'ポイント会員フラグ
    Public Shared ReadOnly Property Point_member_flag() As String
        Get
            Return m_Point_member_flag
        End Get
    End Property

    '紹介
    Public Shared ReadOnly Property Introduce_name() As String
        Get
            Return m_Introduce_name
        End Get
    End Property

    '特殊１
    Public Shared ReadOnly Property Special_name1() As String
        Get
            Return m_Special_name1
        End Get
    End Property

    '特殊２
    Public Shared ReadOnly Property Special_name2() As String
        Get
            Return m_Special_name2
        End Get
    End Property

    '特殊３
    Public Shared ReadOnly Property Special_name3() As String
        Get
            Return m_Special_name3
        End Get
    End Property

    '身長
    Public Shared ReadOnly Property Height() As String
        Get
            Return m_Height
        End Get
    End Property

    '体重
    Public Shared ReadOnly Property Weight() As String
        Get
            Return m_Weight
        End Get
    End Property

    '血液型RH
    Public Shared ReadOnly Property Blood_rhway_kbn() As String
        Get
            ' Returns "Blood_rhway_kbn", spelled exactly as in the field; the ABO column differs
            ' only in the "abway" part.
            Return m_Blood_rhway_kbn
        End Get
    End Property

    '血液型AB
    Public Shared ReadOnly Property Blood_abway_kbn() As String
        Get
            Return m_Blood_abway_kbn
        End Get
    End Property

    '喫煙フラグ
    Public Shared ReadOnly Property Smoking_flag() As String
        Get
            Return m_Smoking_flag
        End Get
    End Property

    '喫煙詳細
    Public Shared ReadOnly Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get
    End Property

    '飲酒フラグ
    Public Shared ReadOnly Property Drinking_flag() As String
        Get
            Return m_Drinking_flag
        End Get
    End Property

    '飲酒詳細
    Public Shared ReadOnly Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get
    End Property

    '感染症１
    Public Shared ReadOnly Property Infection_name1() As String
        Get
            ' First of three numbered infection slots. The digit has no underscore before it.
            Return m_Infection_name1
        End Get
    End Property

    '感染症２
    Public Shared ReadOnly Property Infection_name2() As String
        Get
            Return m_Infection_name2
        End Get
    End Property

    '感染症３
    Public Shared ReadOnly Property Infection_name3() As String
        Get
            Return m_Infection_name3
        End Get
    End Property

    'アレルギー１
    Public Shared ReadOnly Property Allergy_name1() As String
        Get
            Return m_Allergy_name1
        End Get
    End Property

    'アレルギー２
    Public Shared ReadOnly Property Allergy_name2() As String
        Get
            Return m_Allergy_name2
        End Get
    End Property

    'アレルギー３
    Public Shared ReadOnly Property Allergy_name3() As String
        Get
            Return m_Allergy_name3
        End Get
    End Property

    '感染症・アレルギー事項
    Public Shared ReadOnly Property Infection_remarks() As String
        Get
            Return m_Infection_remarks
        End Get
    End Property

    '既往歴
    Public Shared ReadOnly Property Medical_history() As String
        Get
            Return m_Medical_history
        End Get
    End Property

    '他院受診時期_1
    Public Shared ReadOnly Property Other_clinic_time_1() As String
        Get
            ' Returns "Other_clinic_time_1", with the underscore before the digit as written in
            ' the field.
            Return m_Other_clinic_time_1
        End Get
    End Property

    '他院受診内容_1
    Public Shared ReadOnly Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get
    End Property

    '他院受診時期_2
    Public Shared ReadOnly Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get
    End Property

    '他院受診内容_2
    Public Shared ReadOnly Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get
    End Property

    '担当者職名1
    Public Shared ReadOnly Property Staff_job_name1() As String
        Get
            Return m_Staff_job_name1
        End Get
    End Property

    '担当者氏名1
    Public Shared ReadOnly Property Staff_name1() As String
        Get
            Return m_Staff_name1
        End Get
    End Property

    '担当者職名2
    Public Shared ReadOnly Property Staff_job_name2() As String
        Get
            Return m_Staff_job_name2
        End Get
    End Property

    '担当者氏名2
    Public Shared ReadOnly Property Staff_name2() As String
        Get
            Return m_Staff_name2
        End Get
    End Property

    '受付日
    Public Shared ReadOnly Property Reception_date() As String
        Get
            ' Returns "Reception_date", the same literal that Patient_list_view returns for its
            ' property of the same name.
            Return m_Reception_date
        End Get
    End Property

    '患者Pconnect情報ID
    Public Shared ReadOnly Property Patient_pconnect_id() As String
        Get
            ' Returns the same string as Columns.Patient_pconnect.Patient_pconnect_id, so either
            ' class can supply this column name.
            Return m_Patient_pconnect_id
        End Get
    End Property

    '患者Pconnect情報登録日時
    Public Shared ReadOnly Property Patient_pconnect_create_date() As String
        Get
            ' This column is separate from Create_date, so the two creation timestamps are reached
            ' through different strings.
            Return m_Patient_pconnect_create_date
        End Get
    End Property

    '拠点ID
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    '登録日時
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    '登録者ID
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    '更新日時
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    '更新者ID
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    'データ状態（0:初期値、1:削除）
    Public Shared ReadOnly Property Data_state() As String
        Get
            ' Returns only the column name "Data_state". The state values belong to that column.
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
