' Supplies fixed name strings for a patient-disease search listing that also carries many
' patient-record fields. Each one is a Shared ReadOnly String property whose getter returns a
' private Shared field initialised to exactly the property's own identifier. Callers read them
' through the class, so Columns.Patient_disease_search_view.Patient_id yields "Patient_id", and
' each key is spelled in one place instead of as scattered literals. No instance state exists and
' no call order matters. Every field is set by its initialiser when the type is first used, and no
' code shown assigns any of them again.
Namespace Columns
''' <summary>
''' 患者病名検索ビュー
''' </summary>
Public NotInheritable Class Patient_disease_search_view

    ''' <summary>
    ''' Private and empty, so New cannot be called from outside. Together with NotInheritable, this
    ''' leaves the Shared properties as the only way to use the class.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>患者病名ID</summary>
    Public Shared ReadOnly Property Patient_disease_id As String 
        Get
            ' The getter only hands back the backing field, so a caller gets whatever the
            ' initialiser below stored. Changing the key means changing the field's literal, not
            ' this line.
            Return  m_Patient_disease_id
        End Get
    End Property
    ''' <summary>
    ''' The literal must stay character-for-character equal to the property name, including case and
    ''' underscores. Any caller comparing it by exact string equality would stop matching if only
    ''' one side were renamed.
    ''' </summary>
    Private Shared m_Patient_disease_id As String = "Patient_disease_id" 

    ''' <summary>患者ID</summary>
    Public Shared ReadOnly Property Patient_id As String 
        Get
            Return  m_Patient_id
        End Get
    End Property
    ''' <summary>
    ''' Other classes in this namespace expose the same text "Patient_id", but each class keeps its
    ''' own private field. Editing this literal changes only this class's value.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id" 

    ''' <summary>カルテNo</summary>
    Public Shared ReadOnly Property Medical_no As String 
        Get
            Return  m_Medical_no
        End Get
    End Property
    ''' <summary>
    ''' Returns "Medical_no". The getter passes the text through unchanged, with no formatting or
    ''' lookup.
    ''' </summary>
    Private Shared m_Medical_no As String = "Medical_no" 

    ''' <summary>患者氏名</summary>
    Public Shared ReadOnly Property Patient_name As String 
        Get
            Return  m_Patient_name
        End Get
    End Property
    ''' <summary>
    ''' A single combined Patient_name entry. Patient_disease_view instead exposes separate
    ''' First_name and Last_name entries, so code moving between the two classes cannot reuse this
    ''' key.
    ''' </summary>
    Private Shared m_Patient_name As String = "Patient_name" 

    ''' <summary>患者病名名称</summary>
    Public Shared ReadOnly Property Patient_disease_name As String 
        Get
            Return  m_Patient_disease_name
        End Get
    End Property
    Private Shared m_Patient_disease_name As String = "Patient_disease_name" 

    ''' <summary>開始日</summary>
    Public Shared ReadOnly Property Start_date As String 
        Get
            Return  m_Start_date
        End Get
    End Property
    Private Shared m_Start_date As String = "Start_date" 

    ''' <summary>終了日</summary>
    Public Shared ReadOnly Property End_date As String 
        Get
            Return  m_End_date
        End Get
    End Property
    Private Shared m_End_date As String = "End_date" 

    ''' <summary>主病フラグ</summary>
    Public Shared ReadOnly Property Syu_flag As String 
        Get
            Return  m_Syu_flag
        End Get
    End Property
    Private Shared m_Syu_flag As String = "Syu_flag" 

    ''' <summary>傷病名コード</summary>
    Public Shared ReadOnly Property Disease_code As String 
        Get
            Return  m_Disease_code
        End Get
    End Property
    Private Shared m_Disease_code As String = "Disease_code" 

    ''' <summary>特定対象区分</summary>
    Public Shared ReadOnly Property Tokuteitaisyo_kbn As String 
        Get
            Return  m_Tokuteitaisyo_kbn
        End Get
    End Property
    ''' <summary>
    ''' Romanised identifiers such as Tokuteitaisyo_kbn are kept exactly as written. The string
    ''' value repeats the same spelling, so any correction must be made in both the property name
    ''' and the literal.
    ''' </summary>
    Private Shared m_Tokuteitaisyo_kbn As String = "Tokuteitaisyo_kbn" 

    ''' <summary>転帰区分</summary>
    Public Shared ReadOnly Property Tenki_kbn As String 
        Get
            Return  m_Tenki_kbn
        End Get
    End Property
    Private Shared m_Tenki_kbn As String = "Tenki_kbn" 

    ''' <summary>疑いフラグ</summary>
    Public Shared ReadOnly Property Utagai_flag As String 
        Get
            Return  m_Utagai_flag
        End Get
    End Property
    Private Shared m_Utagai_flag As String = "Utagai_flag" 

    ''' <summary>急性フラグ</summary>
    Public Shared ReadOnly Property Kyuusei_flag As String 
        Get
            Return  m_Kyuusei_flag
        End Get
    End Property
    Private Shared m_Kyuusei_flag As String = "Kyuusei_flag" 

    ''' <summary>患者氏名（カナ)</summary>
    Public Shared ReadOnly Property Patient_name_kana As String 
        Get
            Return  m_Patient_name_kana
        End Get
    End Property
    ''' <summary>
    ''' The kana name is a separate key from Patient_name. A caller wanting both forms reads two
    ''' properties and gets two distinct strings.
    ''' </summary>
    Private Shared m_Patient_name_kana As String = "Patient_name_kana" 

    ''' <summary>既婚フラグ</summary>
    Public Shared ReadOnly Property Marriage_flag As String 
        Get
            Return  m_Marriage_flag
        End Get
    End Property
    Private Shared m_Marriage_flag As String = "Marriage_flag" 

    ''' <summary>旧姓</summary>
    Public Shared ReadOnly Property Birth_name As String 
        Get
            Return  m_Birth_name
        End Get
    End Property
    Private Shared m_Birth_name As String = "Birth_name" 

    ''' <summary>領収書宛名</summary>
    Public Shared ReadOnly Property Receipt_name As String 
        Get
            Return  m_Receipt_name
        End Get
    End Property
    Private Shared m_Receipt_name As String = "Receipt_name" 

    ''' <summary>性別区分</summary>
    Public Shared ReadOnly Property Sex_kbn As String 
        Get
            Return  m_Sex_kbn
        End Get
    End Property
    Private Shared m_Sex_kbn As String = "Sex_kbn" 

    ''' <summary>生年月日</summary>
    Public Shared ReadOnly Property Birth_date As String 
        Get
            Return  m_Birth_date
        End Get
    End Property
    Private Shared m_Birth_date As String = "Birth_date" 

    ''' <summary>年齢</summary>
    Public Shared ReadOnly Property Age As String 
        Get
            Return  m_Age
        End Get
    End Property
    ''' <summary>
    ''' Returns the plain text "Age". Nothing in this class calculates anything, including any value
    ''' from Birth_date; it only names the entry.
    ''' </summary>
    Private Shared m_Age As String = "Age" 

    ''' <summary>自宅電話番号</summary>
    Public Shared ReadOnly Property Home_phone As String 
        Get
            Return  m_Home_phone
        End Get
    End Property
    Private Shared m_Home_phone As String = "Home_phone" 

    ''' <summary>自宅電話番号に連絡可能フラグ</summary>
    Public Shared ReadOnly Property Contactable_home_phone_flag As String 
        Get
            Return  m_Contactable_home_phone_flag
        End Get
    End Property
    ''' <summary>
    ''' Each contact value is immediately followed by its contactability flag: Home_phone,
    ''' Mobile_phone and Fax each pair with a "Contactable_…_flag" entry. The two mail entries below
    ''' use an "_allowed_flag" suffix instead, so code building names from one pattern would miss
    ''' them.
    ''' </summary>
    Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag" 

    ''' <summary>携帯電話番号</summary>
    Public Shared ReadOnly Property Mobile_phone As String 
        Get
            Return  m_Mobile_phone
        End Get
    End Property
    Private Shared m_Mobile_phone As String = "Mobile_phone" 

    ''' <summary>携帯電話番号に連絡可能フラグ</summary>
    Public Shared ReadOnly Property Contactable_mobile_phone_flag As String 
        Get
            Return  m_Contactable_mobile_phone_flag
        End Get
    End Property
    Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag" 

    ''' <summary>FAX</summary>
    Public Shared ReadOnly Property Fax As String 
        Get
            Return  m_Fax
        End Get
    End Property
    Private Shared m_Fax As String = "Fax" 

    ''' <summary>FAXに連絡可能フラグ</summary>
    Public Shared ReadOnly Property Contactable_fax_flag As String 
        Get
            Return  m_Contactable_fax_flag
        End Get
    End Property
    Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag" 

    ''' <summary>連絡者区分</summary>
    Public Shared ReadOnly Property Call_by_kbn As String 
        Get
            Return  m_Call_by_kbn
        End Get
    End Property
    Private Shared m_Call_by_kbn As String = "Call_by_kbn" 

    ''' <summary>連絡者メモ</summary>
    Public Shared ReadOnly Property Call_by_memo As String 
        Get
            Return  m_Call_by_memo
        End Get
    End Property
    Private Shared m_Call_by_memo As String = "Call_by_memo" 

    ''' <summary>PC用メールアドレス</summary>
    Public Shared ReadOnly Property Mail_personal As String 
        Get
            Return  m_Mail_personal
        End Get
    End Property
    Private Shared m_Mail_personal As String = "Mail_personal" 

    ''' <summary>PC用メールアドレスに連絡可能フラグ</summary>
    Public Shared ReadOnly Property Mail_personal_allowed_flag As String 
        Get
            Return  m_Mail_personal_allowed_flag
        End Get
    End Property
    ''' <summary>
    ''' Here the pairing suffix switches to "_allowed_flag". For example, Mail_personal pairs with
    ''' "Mail_personal_allowed_flag", not "Contactable_mail_personal_flag".
    ''' </summary>
    Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag" 

    ''' <summary>携帯電話用メールアドレス</summary>
    Public Shared ReadOnly Property Mail_mobile As String 
        Get
            Return  m_Mail_mobile
        End Get
    End Property
    Private Shared m_Mail_mobile As String = "Mail_mobile" 

    ''' <summary>携帯電話用メールアドレスに連絡可能フラグ</summary>
    Public Shared ReadOnly Property Mail_mobile_allowed_flag As String 
        Get
            Return  m_Mail_mobile_allowed_flag
        End Get
    End Property
    Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag" 

    ''' <summary>自宅郵便番号</summary>
    Public Shared ReadOnly Property Zip_code_home As String 
        Get
            Return  m_Zip_code_home
        End Get
    End Property
    Private Shared m_Zip_code_home As String = "Zip_code_home" 

    ''' <summary>自宅住所１</summary>
    Public Shared ReadOnly Property Address_home1 As String 
        Get
            Return  m_Address_home1
        End Get
    End Property
    ''' <summary>
    ''' Numbered entries in this group append the digit directly, as in "Address_home1". The
    ''' Other_clinic entries further down put an underscore before the digit, so the two styles are
    ''' not interchangeable.
    ''' </summary>
    Private Shared m_Address_home1 As String = "Address_home1" 

    ''' <summary>自宅住所２</summary>
    Public Shared ReadOnly Property Address_home2 As String 
        Get
            Return  m_Address_home2
        End Get
    End Property
    Private Shared m_Address_home2 As String = "Address_home2" 

    ''' <summary>ダイレクトメール希望フラグ(自宅)</summary>
    Public Shared ReadOnly Property Dm_home_flag As String 
        Get
            Return  m_Dm_home_flag
        End Get
    End Property
    Private Shared m_Dm_home_flag As String = "Dm_home_flag" 

    ''' <summary>その他名</summary>
    Public Shared ReadOnly Property Other_name As String 
        Get
            Return  m_Other_name
        End Get
    End Property
    Private Shared m_Other_name As String = "Other_name" 

    ''' <summary>その他郵便番号</summary>
    Public Shared ReadOnly Property Zip_code_other As String 
        Get
            Return  m_Zip_code_other
        End Get
    End Property
    ''' <summary>
    ''' The "other" address group mirrors the home group, with a zip code, two address lines and a
    ''' DM flag, using "_other" where the home group has "_home". Other_name has no home-side
    ''' counterpart in this class.
    ''' </summary>
    Private Shared m_Zip_code_other As String = "Zip_code_other" 

    ''' <summary>その他住所１</summary>
    Public Shared ReadOnly Property Address_other1 As String 
        Get
            Return  m_Address_other1
        End Get
    End Property
    Private Shared m_Address_other1 As String = "Address_other1" 

    ''' <summary>その他住所２</summary>
    Public Shared ReadOnly Property Address_other2 As String 
        Get
            Return  m_Address_other2
        End Get
    End Property
    Private Shared m_Address_other2 As String = "Address_other2" 

    ''' <summary>ダイレクトメール希望フラグ(その他)</summary>
    Public Shared ReadOnly Property Dm_other_flag As String 
        Get
            Return  m_Dm_other_flag
        End Get
    End Property
    Private Shared m_Dm_other_flag As String = "Dm_other_flag" 

    ''' <summary>初診日</summary>
    Public Shared ReadOnly Property First_visit_date As String 
        Get
            Return  m_First_visit_date
        End Get
    End Property
    Private Shared m_First_visit_date As String = "First_visit_date" 

    ''' <summary>注意事項</summary>
    Public Shared ReadOnly Property Precautions As String 
        Get
            Return  m_Precautions
        End Get
    End Property
    Private Shared m_Precautions As String = "Precautions" 

    ''' <summary>職業名</summary>
    Public Shared ReadOnly Property Occupation_name As String 
        Get
            Return  m_Occupation_name
        End Get
    End Property
    Private Shared m_Occupation_name As String = "Occupation_name" 

    ''' <summary>死亡フラグ</summary>
    Public Shared ReadOnly Property Death_flag As String 
        Get
            Return  m_Death_flag
        End Get
    End Property
    Private Shared m_Death_flag As String = "Death_flag" 

    ''' <summary>死亡日</summary>
    Public Shared ReadOnly Property Death_date As String 
        Get
            Return  m_Death_date
        End Get
    End Property
    Private Shared m_Death_date As String = "Death_date" 

    ''' <summary>ポイント会員フラグ</summary>
    Public Shared ReadOnly Property Point_member_flag As String 
        Get
            Return  m_Point_member_flag
        End Get
    End Property
    Private Shared m_Point_member_flag As String = "Point_member_flag" 

    ''' <summary>紹介者名</summary>
    Public Shared ReadOnly Property Introduce_name As String 
        Get
            Return  m_Introduce_name
        End Get
    End Property
    Private Shared m_Introduce_name As String = "Introduce_name" 

    ''' <summary>特記事項１</summary>
    Public Shared ReadOnly Property Special_name1 As String 
        Get
            Return  m_Special_name1
        End Get
    End Property
    ''' <summary>
    ''' Special_name1 to Special_name3 form a numbered run with no underscore before the digit.
    ''' Infection_name and Allergy_name below follow the same three-slot pattern.
    ''' </summary>
    Private Shared m_Special_name1 As String = "Special_name1" 

    ''' <summary>特記事項２</summary>
    Public Shared ReadOnly Property Special_name2 As String 
        Get
            Return  m_Special_name2
        End Get
    End Property
    Private Shared m_Special_name2 As String = "Special_name2" 

    ''' <summary>特記事項３</summary>
    Public Shared ReadOnly Property Special_name3 As String 
        Get
            Return  m_Special_name3
        End Get
    End Property
    Private Shared m_Special_name3 As String = "Special_name3" 

    ''' <summary>身長</summary>
    Public Shared ReadOnly Property Height As String 
        Get
            Return  m_Height
        End Get
    End Property
    Private Shared m_Height As String = "Height" 

    ''' <summary>体重</summary>
    Public Shared ReadOnly Property Weight As String 
        Get
            Return  m_Weight
        End Get
    End Property
    Private Shared m_Weight As String = "Weight" 

    ''' <summary>血液型(Rhの+-)</summary>
    Public Shared ReadOnly Property Blood_rhway_kbn As String 
        Get
            Return  m_Blood_rhway_kbn
        End Get
    End Property
    ''' <summary>
    ''' Two blood-type entries, Blood_rhway_kbn and Blood_abway_kbn, share the "Blood_" prefix but
    ''' differ only in the "rh" and "ab" parts. Both are plain strings, and the class does not check
    ''' their values.
    ''' </summary>
    Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn" 

    ''' <summary>血液型(AB血液型)</summary>
    Public Shared ReadOnly Property Blood_abway_kbn As String 
        Get
            Return  m_Blood_abway_kbn
        End Get
    End Property
    Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn" 

    ''' <summary>喫煙歴フラグ</summary>
    Public Shared ReadOnly Property Smoking_flag As String 
        Get
            Return  m_Smoking_flag
        End Get
    End Property
    Private Shared m_Smoking_flag As String = "Smoking_flag" 

    ''' <summary>喫煙歴詳細</summary>
    Public Shared ReadOnly Property Smoking_detail As String 
        Get
            Return  m_Smoking_detail
        End Get
    End Property
    Private Shared m_Smoking_detail As String = "Smoking_detail" 

    ''' <summary>飲酒歴フラグ</summary>
    Public Shared ReadOnly Property Drinking_flag As String 
        Get
            Return  m_Drinking_flag
        End Get
    End Property
    Private Shared m_Drinking_flag As String = "Drinking_flag" 

    ''' <summary>飲酒歴詳細</summary>
    Public Shared ReadOnly Property Drinking_detail As String 
        Get
            Return  m_Drinking_detail
        End Get
    End Property
    Private Shared m_Drinking_detail As String = "Drinking_detail" 

    ''' <summary>感染源内容１</summary>
    Public Shared ReadOnly Property Infection_name1 As String 
        Get
            Return  m_Infection_name1
        End Get
    End Property
    Private Shared m_Infection_name1 As String = "Infection_name1" 

    ''' <summary>感染源内容２</summary>
    Public Shared ReadOnly Property Infection_name2 As String 
        Get
            Return  m_Infection_name2
        End Get
    End Property
    Private Shared m_Infection_name2 As String = "Infection_name2" 

    ''' <summary>感染源内容３</summary>
    Public Shared ReadOnly Property Infection_name3 As String 
        Get
            Return  m_Infection_name3
        End Get
    End Property
    Private Shared m_Infection_name3 As String = "Infection_name3" 

    ''' <summary>アレルギー内容１</summary>
    Public Shared ReadOnly Property Allergy_name1 As String 
        Get
            Return  m_Allergy_name1
        End Get
    End Property
    Private Shared m_Allergy_name1 As String = "Allergy_name1" 

    ''' <summary>アレルギー内容２</summary>
    Public Shared ReadOnly Property Allergy_name2 As String 
        Get
            Return  m_Allergy_name2
        End Get
    End Property
    Private Shared m_Allergy_name2 As String = "Allergy_name2" 

    ''' <summary>アレルギー内容３</summary>
    Public Shared ReadOnly Property Allergy_name3 As String 
        Get
            Return  m_Allergy_name3
        End Get
    End Property
    Private Shared m_Allergy_name3 As String = "Allergy_name3" 

    ''' <summary>感染源/アレルギー備考</summary>
    Public Shared ReadOnly Property Infection_remarks As String 
        Get
            Return  m_Infection_remarks
        End Get
    End Property
    Private Shared m_Infection_remarks As String = "Infection_remarks" 

    ''' <summary>既往歴</summary>
    Public Shared ReadOnly Property Medical_history As String 
        Get
            Return  m_Medical_history
        End Get
    End Property
    Private Shared m_Medical_history As String = "Medical_history" 

    ''' <summary>他科受診時期１</summary>
    Public Shared ReadOnly Property Other_clinic_time_1 As String 
        Get
            Return  m_Other_clinic_time_1
        End Get
    End Property
    ''' <summary>
    ''' Unlike Address_home1 or Special_name1, this name carries an underscore before the digit, as
    ''' "Other_clinic_time_1". Each time entry is followed by its matching content entry, in the
    ''' order 1 then 2.
    ''' </summary>
    Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1" 

    ''' <summary>他科受診内容１</summary>
    Public Shared ReadOnly Property Other_clinic_content_1 As String 
        Get
            Return  m_Other_clinic_content_1
        End Get
    End Property
    Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1" 

    ''' <summary>他科受診時期２</summary>
    Public Shared ReadOnly Property Other_clinic_time_2 As String 
        Get
            Return  m_Other_clinic_time_2
        End Get
    End Property
    Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2" 

    ''' <summary>他科受診内容２</summary>
    Public Shared ReadOnly Property Other_clinic_content_2 As String 
        Get
            Return  m_Other_clinic_content_2
        End Get
    End Property
    Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2" 

    ''' <summary>役職名１</summary>
    Public Shared ReadOnly Property Staff_job_name1 As String 
        Get
            Return  m_Staff_job_name1
        End Get
    End Property
    ''' <summary>
    ''' Staff entries come in job-name/name pairs for slots 1 and 2. The job name always precedes
    ''' the staff name here.
    ''' </summary>
    Private Shared m_Staff_job_name1 As String = "Staff_job_name1" 

    ''' <summary>職員名称１</summary>
    Public Shared ReadOnly Property Staff_name1 As String 
        Get
            Return  m_Staff_name1
        End Get
    End Property
    Private Shared m_Staff_name1 As String = "Staff_name1" 

    ''' <summary>役職名２</summary>
    Public Shared ReadOnly Property Staff_job_name2 As String 
        Get
            Return  m_Staff_job_name2
        End Get
    End Property
    Private Shared m_Staff_job_name2 As String = "Staff_job_name2" 

    ''' <summary>職員名２</summary>
    Public Shared ReadOnly Property Staff_name2 As String 
        Get
            Return  m_Staff_name2
        End Get
    End Property
    Private Shared m_Staff_name2 As String = "Staff_name2" 

    ''' <summary>来院日</summary>
    Public Shared ReadOnly Property Reception_date As String 
        Get
            Return  m_Reception_date
        End Get
    End Property
    Private Shared m_Reception_date As String = "Reception_date" 

    ''' <summary>患者Pコネクト患者ID</summary>
    Public Shared ReadOnly Property Patient_pconnect_id As String 
        Get
            Return  m_Patient_pconnect_id
        End Get
    End Property
    ''' <summary>
    ''' Patient_pconnect_id and Patient_pconnect_create_date are adjacent keys that share the
    ''' "Patient_pconnect_" prefix. This class itself does not link them in any way.
    ''' </summary>
    Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id" 

    ''' <summary>患者Pコネクト作成日時</summary>
    Public Shared ReadOnly Property Patient_pconnect_create_date As String 
        Get
            Return  m_Patient_pconnect_create_date
        End Get
    End Property
    Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date" 

    ''' <summary>拠点ID</summary>
    Public Shared ReadOnly Property Base_id As String 
        Get
            Return  m_Base_id
        End Get
    End Property
    ''' <summary>
    ''' From here to the end come six entries: Base_id, Create_date, Create_user_id, Update_date,
    ''' Update_user_id and Data_state. The same names, in the same order, appear in every class in
    ''' this namespace shown here.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id" 

    ''' <summary>作成日時</summary>
    Public Shared ReadOnly Property Create_date As String 
        Get
            Return  m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date" 

    ''' <summary>作成者ID</summary>
    Public Shared ReadOnly Property Create_user_id As String 
        Get
            Return  m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id" 

    ''' <summary>更新日時</summary>
    Public Shared ReadOnly Property Update_date As String 
        Get
            Return  m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date" 

    ''' <summary>更新者ID</summary>
    Public Shared ReadOnly Property Update_user_id As String 
        Get
            Return  m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id" 

    ''' <summary>データ状態</summary>
    Public Shared ReadOnly Property Data_state As String 
        Get
            Return  m_Data_state
        End Get
    End Property
    ''' <summary>
    ''' Last key in the class, "Data_state". Adding a new entry means adding both a property and its
    ''' matching field, with the field's literal equal to the new property's name.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state" 

End Class
End Namespace
