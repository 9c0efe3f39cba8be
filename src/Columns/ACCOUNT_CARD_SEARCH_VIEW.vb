' Lists the column names of an account card search view: the card fields of Account_card together
' with the patient's identity, contact, address, health, staff and external-ledger details. Each
' name is a shared read-only property that returns a private shared string equal to the property
' name. All twelve names of Account_card appear here with identical spellings, and the view adds a
' display name next to the card category ID and the payment type ID. The type is sealed with a
' private constructor, so callers only read members off the type. Nothing here fetches or checks
' data; it only supplies the names as text.
Option Strict Off
Namespace Columns
''' <summary>
''' Sealed holder of name constants with no instance state; each property follows the same
''' field-plus-getter pattern.
''' </summary>
Public NotInheritable Class Account_card_search_view

   ''' <summary>
   ''' Private so the class cannot be created from outside; all access goes through the Shared
   ''' properties.
   ''' </summary>
   Private Sub New()
   End Sub

   '会計カードID
   Private Shared m_Account_card_id As String = "Account_card_id"

   ''' <summary>
   ''' Each getter hands back its field unchanged, so the text is fixed at type initialisation and
   ''' cannot be replaced through the property.
   ''' </summary>
   Public Shared ReadOnly Property Account_card_id() As String
      Get
         Return m_Account_card_id
      End Get
   End Property

   '会計ID
   Private Shared m_Account_id As String = "Account_id"

   Public Shared ReadOnly Property Account_id() As String
      Get
         Return m_Account_id
      End Get
   End Property

   '患者ID
   Private Shared m_Patient_id As String = "Patient_id"

   ''' <summary>
   ''' Patient_id is spelled the same as in Account_analysis_view and Account_insurance, so one
   ''' string value serves all three classes.
   ''' </summary>
   Public Shared ReadOnly Property Patient_id() As String
      Get
         Return m_Patient_id
      End Get
   End Property

   'カルテNo
   Private Shared m_Medical_no As String = "Medical_no"

   ''' <summary>
   ''' The returned text is exactly "Medical_no", the same as the property name, not a longer
   ''' spelling.
   ''' </summary>
   Public Shared ReadOnly Property Medical_no() As String
      Get
         Return m_Medical_no
      End Get
   End Property

   '患者名
   Private Shared m_Patient_name As String = "Patient_name"

   Public Shared ReadOnly Property Patient_name() As String
      Get
         Return m_Patient_name
      End Get
   End Property

   '精算日
   Private Shared m_Pay_date As String = "Pay_date"

   Public Shared ReadOnly Property Pay_date() As String
      Get
         Return m_Pay_date
      End Get
   End Property

   'カード種別ID
   Private Shared m_Card_category_id As String = "Card_category_id"

   Public Shared ReadOnly Property Card_category_id() As String
      Get
         Return m_Card_category_id
      End Get
   End Property

   'カード種別名称
   Private Shared m_Card_category_name As String = "Card_category_name"

   ''' <summary>
   ''' Card_category_name and Payment_type_name sit next to Card_category_id and Payment_type_id, so
   ''' the view names both each key and its display text. Account_card has only the ID columns.
   ''' </summary>
   Public Shared ReadOnly Property Card_category_name() As String
      Get
         Return m_Card_category_name
      End Get
   End Property

   '支払形態ID
   Private Shared m_Payment_type_id As String = "Payment_type_id"

   Public Shared ReadOnly Property Payment_type_id() As String
      Get
         Return m_Payment_type_id
      End Get
   End Property

   '支払形態名称
   Private Shared m_Payment_type_name As String = "Payment_type_name"

   Public Shared ReadOnly Property Payment_type_name() As String
      Get
         Return m_Payment_type_name
      End Get
   End Property

   'カード金額
   Private Shared m_Amount_card As String = "Amount_card"

   ''' <summary>
   ''' Amount_card matches the spelling in Account_card and Account_insurance_card, so the card
   ''' amount column carries one name across all three classes.
   ''' </summary>
   Public Shared ReadOnly Property Amount_card() As String
      Get
         Return m_Amount_card
      End Get
   End Property

   '患者名（カナ）
   Private Shared m_Patient_name_kana As String = "Patient_name_kana"

   Public Shared ReadOnly Property Patient_name_kana() As String
      Get
         Return m_Patient_name_kana
      End Get
   End Property

   '結婚フラグ
   Private Shared m_Marriage_flag As String = "Marriage_flag"

   ''' <summary>
   ''' Marriage_flag and Birth_name are independent names. Nothing in this class ties the birth name
   ''' to the flag's value.
   ''' </summary>
   Public Shared ReadOnly Property Marriage_flag() As String
      Get
         Return m_Marriage_flag
      End Get
   End Property

   '生家名
   Private Shared m_Birth_name As String = "Birth_name"

   Public Shared ReadOnly Property Birth_name() As String
      Get
         Return m_Birth_name
      End Get
   End Property

   '領収証発行名
   Private Shared m_Receipt_name As String = "Receipt_name"

   Public Shared ReadOnly Property Receipt_name() As String
      Get
         Return m_Receipt_name
      End Get
   End Property

   '性別区分
   Private Shared m_Sex_kbn As String = "Sex_kbn"

   Public Shared ReadOnly Property Sex_kbn() As String
      Get
         Return m_Sex_kbn
      End Get
   End Property

   '生年月日
   Private Shared m_Birth_date As String = "Birth_date"

   Public Shared ReadOnly Property Birth_date() As String
      Get
         Return m_Birth_date
      End Get
   End Property

   '年齢
   Private Shared m_Age As String = "Age"

   ''' <summary>
   ''' Age appears here and in Account_analysis_view with the same text. Birth_date is a separate
   ''' column, and this class does not derive one from the other.
   ''' </summary>
   Public Shared ReadOnly Property Age() As String
      Get
         Return m_Age
      End Get
   End Property

   '自宅電話
   Private Shared m_Home_phone As String = "Home_phone"

   Public Shared ReadOnly Property Home_phone() As String
      Get
         Return m_Home_phone
      End Get
   End Property

   '自宅電話連絡可能フラグ
   Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"

   ''' <summary>
   ''' Each contact channel pairs a value column with its own flag column: Home_phone with
   ''' Contactable_home_phone_flag, Mobile_phone with Contactable_mobile_phone_flag, and Fax with
   ''' Contactable_fax_flag. Keep each pair aligned if a channel is renamed.
   ''' </summary>
   Public Shared ReadOnly Property Contactable_home_phone_flag() As String
      Get
         Return m_Contactable_home_phone_flag
      End Get
   End Property

   '携帯電話
   Private Shared m_Mobile_phone As String = "Mobile_phone"

   Public Shared ReadOnly Property Mobile_phone() As String
      Get
         Return m_Mobile_phone
      End Get
   End Property

   '携帯電話連絡可能フラグ
   Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"

   Public Shared ReadOnly Property Contactable_mobile_phone_flag() As String
      Get
         Return m_Contactable_mobile_phone_flag
      End Get
   End Property

   'FAX
   Private Shared m_Fax As String = "Fax"

   Public Shared ReadOnly Property Fax() As String
      Get
         Return m_Fax
      End Get
   End Property

   'FAX連絡可能フラグ
   Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"

   Public Shared ReadOnly Property Contactable_fax_flag() As String
      Get
         Return m_Contactable_fax_flag
      End Get
   End Property

   '連絡可能時区分
   Private Shared m_Call_by_kbn As String = "Call_by_kbn"

   ''' <summary>
   ''' Call_by_kbn and Call_by_memo share a prefix but are two separate columns; only their names
   ''' are held here.
   ''' </summary>
   Public Shared ReadOnly Property Call_by_kbn() As String
      Get
         Return m_Call_by_kbn
      End Get
   End Property

   '連絡可能時メモ
   Private Shared m_Call_by_memo As String = "Call_by_memo"

   Public Shared ReadOnly Property Call_by_memo() As String
      Get
         Return m_Call_by_memo
      End Get
   End Property

   '個人Eメール
   Private Shared m_Mail_personal As String = "Mail_personal"

   Public Shared ReadOnly Property Mail_personal() As String
      Get
         Return m_Mail_personal
      End Get
   End Property

   'メール配信先（個人）許可フラグ
   Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"

   ''' <summary>
   ''' Mail_personal and Mail_mobile each have an _allowed_flag partner, following the same
   ''' value-plus-flag pattern as the phone numbers above.
   ''' </summary>
   Public Shared ReadOnly Property Mail_personal_allowed_flag() As String
      Get
         Return m_Mail_personal_allowed_flag
      End Get
   End Property

   '携帯Eメール
   Private Shared m_Mail_mobile As String = "Mail_mobile"

   Public Shared ReadOnly Property Mail_mobile() As String
      Get
         Return m_Mail_mobile
      End Get
   End Property

   'メール配信先（携帯）許可フラグ
   Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"

   Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
      Get
         Return m_Mail_mobile_allowed_flag
      End Get
   End Property

   '郵便番号（自宅）
   Private Shared m_Zip_code_home As String = "Zip_code_home"

   ''' <summary>
   ''' Home and workplace address columns use matching stems that differ only in home or other:
   ''' Zip_code_home, Address_home1, Address_home2 and Dm_home_flag against Zip_code_other,
   ''' Address_other1, Address_other2 and Dm_other_flag.
   ''' </summary>
   Public Shared ReadOnly Property Zip_code_home() As String
      Get
         Return m_Zip_code_home
      End Get
   End Property

   '住所（自宅）１
   Private Shared m_Address_home1 As String = "Address_home1"

   Public Shared ReadOnly Property Address_home1() As String
      Get
         Return m_Address_home1
      End Get
   End Property

   '住所（自宅）２
   Private Shared m_Address_home2 As String = "Address_home2"

   Public Shared ReadOnly Property Address_home2() As String
      Get
         Return m_Address_home2
      End Get
   End Property

   '自宅ＤＭ送付フラグ
   Private Shared m_Dm_home_flag As String = "Dm_home_flag"

   Public Shared ReadOnly Property Dm_home_flag() As String
      Get
         Return m_Dm_home_flag
      End Get
   End Property

   '勤務先名
   Private Shared m_Other_name As String = "Other_name"

   ''' <summary>
   ''' Other_name belongs with the _other address group even though it lacks the zip or address
   ''' stem.
   ''' </summary>
   Public Shared ReadOnly Property Other_name() As String
      Get
         Return m_Other_name
      End Get
   End Property

   '郵便番号（勤務先）
   Private Shared m_Zip_code_other As String = "Zip_code_other"

   Public Shared ReadOnly Property Zip_code_other() As String
      Get
         Return m_Zip_code_other
      End Get
   End Property

   '住所（勤務先）１
   Private Shared m_Address_other1 As String = "Address_other1"

   Public Shared ReadOnly Property Address_other1() As String
      Get
         Return m_Address_other1
      End Get
   End Property

   '住所（勤務先）２
   Private Shared m_Address_other2 As String = "Address_other2"

   Public Shared ReadOnly Property Address_other2() As String
      Get
         Return m_Address_other2
      End Get
   End Property

   '勤務先ＤＭ送付フラグ
   Private Shared m_Dm_other_flag As String = "Dm_other_flag"

   Public Shared ReadOnly Property Dm_other_flag() As String
      Get
         Return m_Dm_other_flag
      End Get
   End Property

   '初診日
   Private Shared m_First_visit_date As String = "First_visit_date"

   Public Shared ReadOnly Property First_visit_date() As String
      Get
         Return m_First_visit_date
      End Get
   End Property

   '注意事項
   Private Shared m_Precautions As String = "Precautions"

   Public Shared ReadOnly Property Precautions() As String
      Get
         Return m_Precautions
      End Get
   End Property

   '職業名
   Private Shared m_Occupation_name As String = "Occupation_name"

   Public Shared ReadOnly Property Occupation_name() As String
      Get
         Return m_Occupation_name
      End Get
   End Property

   '死亡フラグ
   Private Shared m_Death_flag As String = "Death_flag"

   ''' <summary>
   ''' Death_flag and Death_date are two columns, and this class enforces no rule linking them.
   ''' </summary>
   Public Shared ReadOnly Property Death_flag() As String
      Get
         Return m_Death_flag
      End Get
   End Property

   '死亡日
   Private Shared m_Death_date As String = "Death_date"

   Public Shared ReadOnly Property Death_date() As String
      Get
         Return m_Death_date
      End Get
   End Property

   '会員フラグ
   Private Shared m_Point_member_flag As String = "Point_member_flag"

   Public Shared ReadOnly Property Point_member_flag() As String
      Get
         Return m_Point_member_flag
      End Get
   End Property

   '紹介者名
   Private Shared m_Introduce_name As String = "Introduce_name"

   Public Shared ReadOnly Property Introduce_name() As String
      Get
         Return m_Introduce_name
      End Get
   End Property

   '職員区分１名称
   Private Shared m_Special_name1 As String = "Special_name1"

   ''' <summary>
   ''' Special_name1 to Special_name3 end in a bare digit, unlike Other_clinic_time_1 further down,
   ''' which puts an underscore before the digit. Each form must be written exactly as declared.
   ''' </summary>
   Public Shared ReadOnly Property Special_name1() As String
      Get
         Return m_Special_name1
      End Get
   End Property

   '職員区分２名称
   Private Shared m_Special_name2 As String = "Special_name2"

   Public Shared ReadOnly Property Special_name2() As String
      Get
         Return m_Special_name2
      End Get
   End Property

   '職員区分３名称
   Private Shared m_Special_name3 As String = "Special_name3"

   Public Shared ReadOnly Property Special_name3() As String
      Get
         Return m_Special_name3
      End Get
   End Property

   '身長
   Private Shared m_Height As String = "Height"

   Public Shared ReadOnly Property Height() As String
      Get
         Return m_Height
      End Get
   End Property

   '体重
   Private Shared m_Weight As String = "Weight"

   Public Shared ReadOnly Property Weight() As String
      Get
         Return m_Weight
      End Get
   End Property

   '血液型RH式区分
   Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"

   ''' <summary>
   ''' The returned strings are "Blood_rhway_kbn" and "Blood_abway_kbn" exactly as spelled here,
   ''' with lower-case way and kbn.
   ''' </summary>
   Public Shared ReadOnly Property Blood_rhway_kbn() As String
      Get
         Return m_Blood_rhway_kbn
      End Get
   End Property

   '血液型ABO式区分
   Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"

   Public Shared ReadOnly Property Blood_abway_kbn() As String
      Get
         Return m_Blood_abway_kbn
      End Get
   End Property

   '喫煙フラグ
   Private Shared m_Smoking_flag As String = "Smoking_flag"

   ''' <summary>
   ''' Smoking and drinking each pair a flag with a detail column: Smoking_flag with Smoking_detail,
   ''' and Drinking_flag with Drinking_detail.
   ''' </summary>
   Public Shared ReadOnly Property Smoking_flag() As String
      Get
         Return m_Smoking_flag
      End Get
   End Property

   '喫煙詳細
   Private Shared m_Smoking_detail As String = "Smoking_detail"

   Public Shared ReadOnly Property Smoking_detail() As String
      Get
         Return m_Smoking_detail
      End Get
   End Property

   '飲酒フラグ
   Private Shared m_Drinking_flag As String = "Drinking_flag"

   Public Shared ReadOnly Property Drinking_flag() As String
      Get
         Return m_Drinking_flag
      End Get
   End Property

   '飲酒詳細
   Private Shared m_Drinking_detail As String = "Drinking_detail"

   Public Shared ReadOnly Property Drinking_detail() As String
      Get
         Return m_Drinking_detail
      End Get
   End Property

   '感染症名（同意書用1）
   Private Shared m_Infection_name1 As String = "Infection_name1"

   ''' <summary>
   ''' Infection_name1 to Infection_name3 and Allergy_name1 to Allergy_name3 are fixed sets of three
   ''' slots. A fourth slot would need a new field and property here.
   ''' </summary>
   Public Shared ReadOnly Property Infection_name1() As String
      Get
         Return m_Infection_name1
      End Get
   End Property

   '感染症名（同意書用2）
   Private Shared m_Infection_name2 As String = "Infection_name2"

   Public Shared ReadOnly Property Infection_name2() As String
      Get
         Return m_Infection_name2
      End Get
   End Property

   '感染症名（同意書用3）
   Private Shared m_Infection_name3 As String = "Infection_name3"

   Public Shared ReadOnly Property Infection_name3() As String
      Get
         Return m_Infection_name3
      End Get
   End Property

   '薬物アレルギー名（同意書用1）
   Private Shared m_Allergy_name1 As String = "Allergy_name1"

   Public Shared ReadOnly Property Allergy_name1() As String
      Get
         Return m_Allergy_name1
      End Get
   End Property

   '薬物アレルギー名（同意書用2）
   Private Shared m_Allergy_name2 As String = "Allergy_name2"

   Public Shared ReadOnly Property Allergy_name2() As String
      Get
         Return m_Allergy_name2
      End Get
   End Property

   '薬物アレルギー名（同意書用3）
   Private Shared m_Allergy_name3 As String = "Allergy_name3"

   Public Shared ReadOnly Property Allergy_name3() As String
      Get
         Return m_Allergy_name3
      End Get
   End Property

   '感染症備考
   Private Shared m_Infection_remarks As String = "Infection_remarks"

   Public Shared ReadOnly Property Infection_remarks() As String
      Get
         Return m_Infection_remarks
      End Get
   End Property

   '既往症
   Private Shared m_Medical_history As String = "Medical_history"

   Public Shared ReadOnly Property Medical_history() As String
      Get
         Return m_Medical_history
      End Get
   End Property

   '他院診察時期
   Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"

   ''' <summary>
   ''' Other_clinic_time_1 with Other_clinic_content_1, and the matching _2 pair, form two fixed
   ''' slots. Their label comments are the same, so only the suffix tells the pairs apart.
   ''' </summary>
   Public Shared ReadOnly Property Other_clinic_time_1() As String
      Get
         Return m_Other_clinic_time_1
      End Get
   End Property

   '他院診察内容
   Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"

   Public Shared ReadOnly Property Other_clinic_content_1() As String
      Get
         Return m_Other_clinic_content_1
      End Get
   End Property

   '他院診察時期
   Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"

   Public Shared ReadOnly Property Other_clinic_time_2() As String
      Get
         Return m_Other_clinic_time_2
      End Get
   End Property

   '他院診察内容
   Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"

   Public Shared ReadOnly Property Other_clinic_content_2() As String
      Get
         Return m_Other_clinic_content_2
      End Get
   End Property

   '職種名１
   Private Shared m_Staff_job_name1 As String = "Staff_job_name1"

   ''' <summary>
   ''' Staff_job_name1 pairs with Staff_name1, and Staff_job_name2 with Staff_name2, giving two
   ''' staff slots, each with a job name and a person name.
   ''' </summary>
   Public Shared ReadOnly Property Staff_job_name1() As String
      Get
         Return m_Staff_job_name1
      End Get
   End Property

   '担当者１
   Private Shared m_Staff_name1 As String = "Staff_name1"

   Public Shared ReadOnly Property Staff_name1() As String
      Get
         Return m_Staff_name1
      End Get
   End Property

   '職種名２
   Private Shared m_Staff_job_name2 As String = "Staff_job_name2"

   Public Shared ReadOnly Property Staff_job_name2() As String
      Get
         Return m_Staff_job_name2
      End Get
   End Property

   '担当者２
   Private Shared m_Staff_name2 As String = "Staff_name2"

   Public Shared ReadOnly Property Staff_name2() As String
      Get
         Return m_Staff_name2
      End Get
   End Property

   '受付日
   Private Shared m_Reception_date As String = "Reception_date"

   Public Shared ReadOnly Property Reception_date() As String
      Get
         Return m_Reception_date
      End Get
   End Property

   'PcoNNECT患者情報台帳番号
   Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"

   ''' <summary>
   ''' Patient_pconnect_id and Patient_pconnect_create_date keep the lower-case pconnect spelling in
   ''' both the property name and the string.
   ''' </summary>
   Public Shared ReadOnly Property Patient_pconnect_id() As String
      Get
         Return m_Patient_pconnect_id
      End Get
   End Property

   'PcoNNECT患者情報作成日時
   Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"

   Public Shared ReadOnly Property Patient_pconnect_create_date() As String
      Get
         Return m_Patient_pconnect_create_date
      End Get
   End Property

   '拠点ID
   Private Shared m_Base_id As String = "Base_id"

   ''' <summary>
   ''' Base_id through Data_state are the same six names, spelled identically, as in Account_card,
   ''' Account_insurance and Account_insurance_card.
   ''' </summary>
   Public Shared ReadOnly Property Base_id() As String
      Get
         Return m_Base_id
      End Get
   End Property

   '作成日時
   Private Shared m_Create_date As String = "Create_date"

   Public Shared ReadOnly Property Create_date() As String
      Get
         Return m_Create_date
      End Get
   End Property

   '作成者ID
   Private Shared m_Create_user_id As String = "Create_user_id"

   Public Shared ReadOnly Property Create_user_id() As String
      Get
         Return m_Create_user_id
      End Get
   End Property

   '更新日時
   Private Shared m_Update_date As String = "Update_date"

   Public Shared ReadOnly Property Update_date() As String
      Get
         Return m_Update_date
      End Get
   End Property

   '更新者ID
   Private Shared m_Update_user_id As String = "Update_user_id"

   Public Shared ReadOnly Property Update_user_id() As String
      Get
         Return m_Update_user_id
      End Get
   End Property

   'データ状態区分
   Private Shared m_Data_state As String = "Data_state"

   ''' <summary>
   ''' Data_state is the last property. Any new name should follow the same private field and
   ''' read-only property pattern so the returned text keeps matching the property name.
   ''' </summary>
   Public Shared ReadOnly Property Data_state() As String
      Get
         Return m_Data_state
      End Get
   End Property

End Class
End Namespace
