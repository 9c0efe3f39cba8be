' Collects the fixed names for a patient record as shared read-only strings. Each is returned by a
' getter from a private shared field initialized to text equal to the property's name. The names
' cover identity and kana spelling, phones and mail addresses with per-channel permission flags,
' home and alternate addresses, and clinical background such as blood type, history, allergies and
' assigned staff. They also include several status flags, ending with the six names shared by the
' sibling classes. The class has no instances and no behaviour beyond returning these strings, so
' it affects callers only through the exact text of each value.
Namespace Columns
Public NotInheritable Class Patient

	''' <summary>
	''' Blocks construction, so every name is reached as Columns.Patient.Member.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' 患者ID
	''' </summary>
	Public Shared ReadOnly Property Patient_id As String
		Get
			Return m_Patient_id
		End Get
	End Property
	''' <summary>
	''' Patient_id has identical text in Patient_anamnesis, Patient_disease and
	''' Online_reservation_mail_log, so one string serves for all four classes.
	''' </summary>
	Private Shared m_Patient_id As String = "Patient_id"

	''' <summary>
	''' カルテNo
	''' </summary>
	Public Shared ReadOnly Property Medical_no As String
		Get
			Return m_Medical_no
		End Get
	End Property
	''' <summary>
	''' Medical_no and Old_medical_no further down are separate strings, and the Old_ prefix is part
	''' of the value.
	''' </summary>
	Private Shared m_Medical_no As String = "Medical_no"

	''' <summary>
	''' 名前（名）
	''' </summary>
	Public Shared ReadOnly Property First_name As String
		Get
			Return m_First_name
		End Get
	End Property
	Private Shared m_First_name As String = "First_name"

	''' <summary>
	''' 名前（姓）
	''' </summary>
	Public Shared ReadOnly Property Last_name As String
		Get
			Return m_Last_name
		End Get
	End Property
	Private Shared m_Last_name As String = "Last_name"

	''' <summary>
	''' カナ名（名）
	''' </summary>
	Public Shared ReadOnly Property First_name_kana As String
		Get
			Return m_First_name_kana
		End Get
	End Property
	''' <summary>
	''' The kana pair differs from First_name and Last_name only by the _kana suffix, so a prefix
	''' match on First_name finds both.
	''' </summary>
	Private Shared m_First_name_kana As String = "First_name_kana"

	''' <summary>
	''' カナ名（姓）
	''' </summary>
	Public Shared ReadOnly Property Last_name_kana As String
		Get
			Return m_Last_name_kana
		End Get
	End Property
	Private Shared m_Last_name_kana As String = "Last_name_kana"

	''' <summary>
	''' 既婚フラグ
	''' </summary>
	Public Shared ReadOnly Property Marriage_flag As String
		Get
			Return m_Marriage_flag
		End Get
	End Property
	Private Shared m_Marriage_flag As String = "Marriage_flag"

	''' <summary>
	''' 結婚前の姓
	''' </summary>
	Public Shared ReadOnly Property Birth_name As String
		Get
			Return m_Birth_name
		End Get
	End Property
	''' <summary>
	''' Birth_name is a separate string from Birth_date further down, despite the shared prefix.
	''' </summary>
	Private Shared m_Birth_name As String = "Birth_name"

	''' <summary>
	''' 性別区分
	''' </summary>
	Public Shared ReadOnly Property Sex_kbn As String
		Get
			Return m_Sex_kbn
		End Get
	End Property
	Private Shared m_Sex_kbn As String = "Sex_kbn"

	''' <summary>
	''' 生年月日
	''' </summary>
	Public Shared ReadOnly Property Birth_date As String
		Get
			Return m_Birth_date
		End Get
	End Property
	Private Shared m_Birth_date As String = "Birth_date"

	''' <summary>
	''' 年齢
	''' </summary>
	Public Shared ReadOnly Property Age As String
		Get
			Return m_Age
		End Get
	End Property
	''' <summary>
	''' Age and Birth_date are two independent names; nothing in this class derives one from the
	''' other.
	''' </summary>
	Private Shared m_Age As String = "Age"

	''' <summary>
	''' 自宅電話番号
	''' </summary>
	Public Shared ReadOnly Property Home_phone As String
		Get
			Return m_Home_phone
		End Get
	End Property
	Private Shared m_Home_phone As String = "Home_phone"

	''' <summary>
	''' 連絡許可フラグ
	''' </summary>
	Public Shared ReadOnly Property Contactable_home_phone_flag As String
		Get
			Return m_Contactable_home_phone_flag
		End Get
	End Property
	''' <summary>
	''' Each phone-type channel has its own permission name in the Contactable_..._flag form.
	''' Home_phone pairs with Contactable_home_phone_flag, Mobile_phone with the mobile flag and Fax
	''' with Contactable_fax_flag.
	''' </summary>
	Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"

	''' <summary>
	''' 携帯電話番号
	''' </summary>
	Public Shared ReadOnly Property Mobile_phone As String
		Get
			Return m_Mobile_phone
		End Get
	End Property
	Private Shared m_Mobile_phone As String = "Mobile_phone"

	''' <summary>
	''' 連絡許可フラグ
	''' </summary>
	Public Shared ReadOnly Property Contactable_mobile_phone_flag As String
		Get
			Return m_Contactable_mobile_phone_flag
		End Get
	End Property
	Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"

	''' <summary>
	''' Fax
	''' </summary>
	Public Shared ReadOnly Property Fax As String
		Get
			Return m_Fax
		End Get
	End Property
	Private Shared m_Fax As String = "Fax"

	''' <summary>
	''' 連絡許可フラグ
	''' </summary>
	Public Shared ReadOnly Property Contactable_fax_flag As String
		Get
			Return m_Contactable_fax_flag
		End Get
	End Property
	Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"

	''' <summary>
	''' 連絡先区分
	''' </summary>
	Public Shared ReadOnly Property Call_by_kbn As String
		Get
			Return m_Call_by_kbn
		End Get
	End Property
	''' <summary>
	''' Call_by_kbn and Call_by_memo share the Call_by_ stem but are separate strings, one ending in
	''' kbn and the other in memo.
	''' </summary>
	Private Shared m_Call_by_kbn As String = "Call_by_kbn"

	''' <summary>
	''' 連絡先メモ
	''' </summary>
	Public Shared ReadOnly Property Call_by_memo As String
		Get
			Return m_Call_by_memo
		End Get
	End Property
	Private Shared m_Call_by_memo As String = "Call_by_memo"

	''' <summary>
	''' Eメール（PC）
	''' </summary>
	Public Shared ReadOnly Property Mail_personal As String
		Get
			Return m_Mail_personal
		End Get
	End Property
	Private Shared m_Mail_personal As String = "Mail_personal"

	''' <summary>
	''' 連絡許可フラグ
	''' </summary>
	Public Shared ReadOnly Property Mail_personal_allowed_flag As String
		Get
			Return m_Mail_personal_allowed_flag
		End Get
	End Property
	''' <summary>
	''' The mail permissions break the phone pattern, reading Mail_personal_allowed_flag and
	''' Mail_mobile_allowed_flag with allowed_flag as a suffix. Their names therefore cannot be
	''' built by putting the channel into the Contactable_ form.
	''' </summary>
	Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"

	''' <summary>
	''' Eメール（携帯）
	''' </summary>
	Public Shared ReadOnly Property Mail_mobile As String
		Get
			Return m_Mail_mobile
		End Get
	End Property
	Private Shared m_Mail_mobile As String = "Mail_mobile"

	''' <summary>
	''' 連絡許可フラグ
	''' </summary>
	Public Shared ReadOnly Property Mail_mobile_allowed_flag As String
		Get
			Return m_Mail_mobile_allowed_flag
		End Get
	End Property
	Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"

	''' <summary>
	''' 定期メール許可フラグ
	''' </summary>
	Public Shared ReadOnly Property Regular_mail_allowed_flag As String
		Get
			Return m_Regular_mail_allowed_flag
		End Get
	End Property
	''' <summary>
	''' Regular_mail_allowed_flag is not tied to either address name; it stands on its own beside
	''' the two mail permissions.
	''' </summary>
	Private Shared m_Regular_mail_allowed_flag As String = "Regular_mail_allowed_flag"

	''' <summary>
	''' 郵便番号（自宅）
	''' </summary>
	Public Shared ReadOnly Property Zip_code_home As String
		Get
			Return m_Zip_code_home
		End Get
	End Property
	Private Shared m_Zip_code_home As String = "Zip_code_home"

	''' <summary>
	''' 住所（自宅）
	''' </summary>
	Public Shared ReadOnly Property Address_home1 As String
		Get
			Return m_Address_home1
		End Get
	End Property
	Private Shared m_Address_home1 As String = "Address_home1"

	''' <summary>
	''' 住所（自宅建物）
	''' </summary>
	Public Shared ReadOnly Property Address_home2 As String
		Get
			Return m_Address_home2
		End Get
	End Property
	''' <summary>
	''' Home address names end in _home, _home1 and _home2, and the alternate block uses _other,
	''' _other1 and _other2. In both, the digit follows the word directly with no underscore.
	''' </summary>
	Private Shared m_Address_home2 As String = "Address_home2"

	''' <summary>
	''' DM不要フラグ（自宅郵便物）
	''' </summary>
	Public Shared ReadOnly Property Dm_home_flag As String
		Get
			Return m_Dm_home_flag
		End Get
	End Property
	Private Shared m_Dm_home_flag As String = "Dm_home_flag"

	''' <summary>
	''' その他の連絡先・氏名
	''' </summary>
	Public Shared ReadOnly Property Other_name As String
		Get
			Return m_Other_name
		End Get
	End Property
	Private Shared m_Other_name As String = "Other_name"

	''' <summary>
	''' その他の連絡先・郵便番号
	''' </summary>
	Public Shared ReadOnly Property Zip_code_other As String
		Get
			Return m_Zip_code_other
		End Get
	End Property
	Private Shared m_Zip_code_other As String = "Zip_code_other"

	''' <summary>
	''' その他の連絡先・住所
	''' </summary>
	Public Shared ReadOnly Property Address_other1 As String
		Get
			Return m_Address_other1
		End Get
	End Property
	Private Shared m_Address_other1 As String = "Address_other1"

	''' <summary>
	''' その他の連絡先・住所（建物）
	''' </summary>
	Public Shared ReadOnly Property Address_other2 As String
		Get
			Return m_Address_other2
		End Get
	End Property
	Private Shared m_Address_other2 As String = "Address_other2"

	''' <summary>
	''' DM不要フラグ（その他の連絡先）
	''' </summary>
	Public Shared ReadOnly Property Dm_other_flag As String
		Get
			Return m_Dm_other_flag
		End Get
	End Property
	''' <summary>
	''' Dm_home_flag and Dm_other_flag mirror each other, one for each address block.
	''' </summary>
	Private Shared m_Dm_other_flag As String = "Dm_other_flag"

	''' <summary>
	''' 初診年月日
	''' </summary>
	Public Shared ReadOnly Property First_visit_date As String
		Get
			Return m_First_visit_date
		End Get
	End Property
	Private Shared m_First_visit_date As String = "First_visit_date"

	''' <summary>
	''' 職種ID
	''' </summary>
	Public Shared ReadOnly Property Occupation_id As String
		Get
			Return m_Occupation_id
		End Get
	End Property
	Private Shared m_Occupation_id As String = "Occupation_id"

	''' <summary>
	''' 死亡フラグ
	''' </summary>
	Public Shared ReadOnly Property Death_flag As String
		Get
			Return m_Death_flag
		End Get
	End Property
	Private Shared m_Death_flag As String = "Death_flag"

	''' <summary>
	''' 死亡年月日
	''' </summary>
	Public Shared ReadOnly Property Death_date As String
		Get
			Return m_Death_date
		End Get
	End Property
	''' <summary>
	''' Death_flag and Death_date are kept as two names, and this class does not link them.
	''' </summary>
	Private Shared m_Death_date As String = "Death_date"

	''' <summary>
	''' ポイント会員フラグ
	''' </summary>
	Public Shared ReadOnly Property Point_member_flag As String
		Get
			Return m_Point_member_flag
		End Get
	End Property
	Private Shared m_Point_member_flag As String = "Point_member_flag"

	''' <summary>
	''' ご紹介の方・ID
	''' </summary>
	Public Shared ReadOnly Property Introduce_id As String
		Get
			Return m_Introduce_id
		End Get
	End Property
	Private Shared m_Introduce_id As String = "Introduce_id"

	''' <summary>
	''' その他特記事項ID１
	''' </summary>
	Public Shared ReadOnly Property Special_id1 As String
		Get
			Return m_Special_id1
		End Get
	End Property
	''' <summary>
	''' Special, infection and allergy names each come in three numbered slots with the digit
	''' directly after id, for example Special_id1 through Special_id3.
	''' </summary>
	Private Shared m_Special_id1 As String = "Special_id1"

	''' <summary>
	''' その他特記事項ID２
	''' </summary>
	Public Shared ReadOnly Property Special_id2 As String
		Get
			Return m_Special_id2
		End Get
	End Property
	Private Shared m_Special_id2 As String = "Special_id2"

	''' <summary>
	''' その他特記事項ID3
	''' </summary>
	Public Shared ReadOnly Property Special_id3 As String
		Get
			Return m_Special_id3
		End Get
	End Property
	Private Shared m_Special_id3 As String = "Special_id3"

	''' <summary>
	''' 身長
	''' </summary>
	Public Shared ReadOnly Property Height As String
		Get
			Return m_Height
		End Get
	End Property
	Private Shared m_Height As String = "Height"

	''' <summary>
	''' 体重
	''' </summary>
	Public Shared ReadOnly Property Weight As String
		Get
			Return m_Weight
		End Get
	End Property
	Private Shared m_Weight As String = "Weight"

	''' <summary>
	''' 血液型Rh+-
	''' </summary>
	Public Shared ReadOnly Property Blood_rhway_kbn As String
		Get
			Return m_Blood_rhway_kbn
		End Get
	End Property
	Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"

	''' <summary>
	''' 血液型ABO型
	''' </summary>
	Public Shared ReadOnly Property Blood_abway_kbn As String
		Get
			Return m_Blood_abway_kbn
		End Get
	End Property
	''' <summary>
	''' Both blood-type names end in _kbn. The ABO one reads Blood_abway_kbn, with abway, and must
	''' be matched as spelled.
	''' </summary>
	Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"

	''' <summary>
	''' 喫煙フラグ
	''' </summary>
	Public Shared ReadOnly Property Smoking_flag As String
		Get
			Return m_Smoking_flag
		End Get
	End Property
	Private Shared m_Smoking_flag As String = "Smoking_flag"

	''' <summary>
	''' 喫煙その他
	''' </summary>
	Public Shared ReadOnly Property Smoking_detail As String
		Get
			Return m_Smoking_detail
		End Get
	End Property
	Private Shared m_Smoking_detail As String = "Smoking_detail"

	''' <summary>
	''' 飲酒フラグ
	''' </summary>
	Public Shared ReadOnly Property Drinking_flag As String
		Get
			Return m_Drinking_flag
		End Get
	End Property
	''' <summary>
	''' Smoking, drinking, pregnancy and nursing each pair a _flag name with a _detail name on the
	''' same stem, such as Drinking_flag and Drinking_detail.
	''' </summary>
	Private Shared m_Drinking_flag As String = "Drinking_flag"

	''' <summary>
	''' 飲酒その他
	''' </summary>
	Public Shared ReadOnly Property Drinking_detail As String
		Get
			Return m_Drinking_detail
		End Get
	End Property
	Private Shared m_Drinking_detail As String = "Drinking_detail"

	''' <summary>
	''' 病既往ID１
	''' </summary>
	Public Shared ReadOnly Property Infection_id1 As String
		Get
			Return m_Infection_id1
		End Get
	End Property
	Private Shared m_Infection_id1 As String = "Infection_id1"

	''' <summary>
	''' 病既往ID２
	''' </summary>
	Public Shared ReadOnly Property Infection_id2 As String
		Get
			Return m_Infection_id2
		End Get
	End Property
	Private Shared m_Infection_id2 As String = "Infection_id2"

	''' <summary>
	''' 病既往ID３
	''' </summary>
	Public Shared ReadOnly Property Infection_id3 As String
		Get
			Return m_Infection_id3
		End Get
	End Property
	Private Shared m_Infection_id3 As String = "Infection_id3"

	''' <summary>
	''' アレルギーID１
	''' </summary>
	Public Shared ReadOnly Property Allergy_id1 As String
		Get
			Return m_Allergy_id1
		End Get
	End Property
	Private Shared m_Allergy_id1 As String = "Allergy_id1"

	''' <summary>
	''' アレルギーID２
	''' </summary>
	Public Shared ReadOnly Property Allergy_id2 As String
		Get
			Return m_Allergy_id2
		End Get
	End Property
	Private Shared m_Allergy_id2 As String = "Allergy_id2"

	''' <summary>
	''' アレルギーID３
	''' </summary>
	Public Shared ReadOnly Property Allergy_id3 As String
		Get
			Return m_Allergy_id3
		End Get
	End Property
	Private Shared m_Allergy_id3 As String = "Allergy_id3"

	''' <summary>
	''' 病既往/アレルギー備考
	''' </summary>
	Public Shared ReadOnly Property Infection_remarks As String
		Get
			Return m_Infection_remarks
		End Get
	End Property
	''' <summary>
	''' This is a single remarks name covering both the infection and allergy slots; there is no
	''' separate remarks name per group.
	''' </summary>
	Private Shared m_Infection_remarks As String = "Infection_remarks"

	''' <summary>
	''' 現病歴
	''' </summary>
	Public Shared ReadOnly Property Medical_history As String
		Get
			Return m_Medical_history
		End Get
	End Property
	Private Shared m_Medical_history As String = "Medical_history"

	''' <summary>
	''' 他院診療時期（既往歴）
	''' </summary>
	Public Shared ReadOnly Property Other_clinic_time_1 As String
		Get
			Return m_Other_clinic_time_1
		End Get
	End Property
	''' <summary>
	''' The other-clinic names put an underscore before the digit, as in Other_clinic_time_1, unlike
	''' the id1 style above. The _1 and _2 pairs are two separate sets of time and content.
	''' </summary>
	Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"

	''' <summary>
	''' 他院診療内容（既往歴）
	''' </summary>
	Public Shared ReadOnly Property Other_clinic_content_1 As String
		Get
			Return m_Other_clinic_content_1
		End Get
	End Property
	Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"

	''' <summary>
	''' 他院診療時期（現病歴）
	''' </summary>
	Public Shared ReadOnly Property Other_clinic_time_2 As String
		Get
			Return m_Other_clinic_time_2
		End Get
	End Property
	Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"

	''' <summary>
	''' 他院診療内容（現病歴）
	''' </summary>
	Public Shared ReadOnly Property Other_clinic_content_2 As String
		Get
			Return m_Other_clinic_content_2
		End Get
	End Property
	Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"

	''' <summary>
	''' 担当職種区分１
	''' </summary>
	Public Shared ReadOnly Property Staff_job_1 As String
		Get
			Return m_Staff_job_1
		End Get
	End Property
	''' <summary>
	''' Staff_job_1 and Staff_job_2 carry an underscore before the digit, while Staff_id1 and
	''' Staff_id2 do not. The job and id names of one slot therefore cannot come from a single
	''' template.
	''' </summary>
	Private Shared m_Staff_job_1 As String = "Staff_job_1"

	''' <summary>
	''' 担当者ID１
	''' </summary>
	Public Shared ReadOnly Property Staff_id1 As String
		Get
			Return m_Staff_id1
		End Get
	End Property
	Private Shared m_Staff_id1 As String = "Staff_id1"

	''' <summary>
	''' 担当職種区分２
	''' </summary>
	Public Shared ReadOnly Property Staff_job_2 As String
		Get
			Return m_Staff_job_2
		End Get
	End Property
	Private Shared m_Staff_job_2 As String = "Staff_job_2"

	''' <summary>
	''' 担当者ID２
	''' </summary>
	Public Shared ReadOnly Property Staff_id2 As String
		Get
			Return m_Staff_id2
		End Get
	End Property
	Private Shared m_Staff_id2 As String = "Staff_id2"

	''' <summary>
	''' 画像ID
	''' </summary>
	Public Shared ReadOnly Property Image_id As String
		Get
			Return m_Image_id
		End Get
	End Property
	Private Shared m_Image_id As String = "Image_id"

	''' <summary>
	''' 受付日
	''' </summary>
	Public Shared ReadOnly Property Reception_date As String
		Get
			Return m_Reception_date
		End Get
	End Property
	''' <summary>
	''' Reception_date is distinct from First_visit_date; both are plain strings, and no relation
	''' between them is enforced here.
	''' </summary>
	Private Shared m_Reception_date As String = "Reception_date"

	''' <summary>
	''' 注意事項
	''' </summary>
	Public Shared ReadOnly Property Precautions As String
		Get
			Return m_Precautions
		End Get
	End Property
	Private Shared m_Precautions As String = "Precautions"

	''' <summary>
	''' 領収書宛名（手入力）
	''' </summary>
	Public Shared ReadOnly Property Receipt_name As String
		Get
			Return m_Receipt_name
		End Get
	End Property
	Private Shared m_Receipt_name As String = "Receipt_name"

	''' <summary>
	''' 初診拠点ID
	''' </summary>
	Public Shared ReadOnly Property Initial_base_id As String
		Get
			Return m_Initial_base_id
		End Get
	End Property
	''' <summary>
	''' Initial_base_id is a separate string from Base_id near the end of the class, and the two
	''' never compare equal.
	''' </summary>
	Private Shared m_Initial_base_id As String = "Initial_base_id"

	''' <summary>
	''' 旧カルテNo
	''' </summary>
	Public Shared ReadOnly Property Old_medical_no As String
		Get
			Return m_Old_medical_no
		End Get
	End Property
	Private Shared m_Old_medical_no As String = "Old_medical_no"

	''' <summary>
	''' 妊娠フラグ
	''' </summary>
	Public Shared ReadOnly Property Pregnancy_flag As String
		Get
			Return m_Pregnancy_flag
		End Get
	End Property
	Private Shared m_Pregnancy_flag As String = "Pregnancy_flag"

	''' <summary>
	''' 妊娠その他
	''' </summary>
	Public Shared ReadOnly Property Pregnancy_detail As String
		Get
			Return m_Pregnancy_detail
		End Get
	End Property
	Private Shared m_Pregnancy_detail As String = "Pregnancy_detail"

	''' <summary>
	''' 授乳フラグ
	''' </summary>
	Public Shared ReadOnly Property Suckle_flag As String
		Get
			Return m_Suckle_flag
		End Get
	End Property
	''' <summary>
	''' The nursing names use Suckle as their stem, so searches for other wording will not find
	''' them.
	''' </summary>
	Private Shared m_Suckle_flag As String = "Suckle_flag"

	''' <summary>
	''' 授乳その他
	''' </summary>
	Public Shared ReadOnly Property Suckle_detail As String
		Get
			Return m_Suckle_detail
		End Get
	End Property
	Private Shared m_Suckle_detail As String = "Suckle_detail"

	''' <summary>
	''' 新機能更新フラグ（既存データについては、新機能対応で更新するか）
	''' </summary>
	Public Shared ReadOnly Property Update_flag As String
		Get
			Return m_Update_flag
		End Get
	End Property
	''' <summary>
	''' Update_flag differs from Update_date and Update_user_id below and is not among the six names
	''' shared with the sibling classes.
	''' </summary>
	Private Shared m_Update_flag As String = "Update_flag"

	''' <summary>
	''' 外国人フラグ
	''' </summary>
	Public Shared ReadOnly Property Foreigner_flag As String
		Get
			Return m_Foreigner_flag
		End Get
	End Property
	Private Shared m_Foreigner_flag As String = "Foreigner_flag"

	''' <summary>
	''' モニターフラグ
	''' </summary>
	Public Shared ReadOnly Property Monitor_flag As String
		Get
			Return m_Monitor_flag
		End Get
	End Property
	Private Shared m_Monitor_flag As String = "Monitor_flag"

	''' <summary>
	''' 紹介区分ID
	''' </summary>
	Public Shared ReadOnly Property Introduce_kbn_id As String
		Get
			Return m_Introduce_kbn_id
		End Get
	End Property
	''' <summary>
	''' Introduce_kbn_id differs from Introduce_id above; the kbn part belongs to the text.
	''' </summary>
	Private Shared m_Introduce_kbn_id As String = "Introduce_kbn_id"

	''' <summary>
	''' 診療経験ID
	''' </summary>
	Public Shared ReadOnly Property Treatment_experience As String
		Get
			Return m_Treatment_experience
		End Get
	End Property
	''' <summary>
	''' The value is Treatment_experience, with no _id suffix.
	''' </summary>
	Private Shared m_Treatment_experience As String = "Treatment_experience"

	''' <summary>
	''' 季節
	''' </summary>
	Public Shared ReadOnly Property Season As String
		Get
			Return m_Season
		End Get
	End Property
	Private Shared m_Season As String = "Season"

	''' <summary>
	''' 主治医
	''' </summary>
	Public Shared ReadOnly Property Cl_dr As String
		Get
			Return m_Cl_dr
		End Get
	End Property
	Private Shared m_Cl_dr As String = "Cl_dr"

	''' <summary>
	''' 広告ID
	''' </summary>
	Public Shared ReadOnly Property Advertise_id As String
		Get
			Return m_Advertise_id
		End Get
	End Property
	Private Shared m_Advertise_id As String = "Advertise_id"

	''' <summary>
	''' 付帯路線IDs
	''' </summary>
	Public Shared ReadOnly Property Extra_path As String
		Get
			Return m_Extra_path
		End Get
	End Property
	Private Shared m_Extra_path As String = "Extra_path"

	''' <summary>
	''' 拠点ID
	''' </summary>
	Public Shared ReadOnly Property Base_id As String
		Get
			Return m_Base_id
		End Get
	End Property
	''' <summary>
	''' From Base_id on, the six names match those ending each sibling class, with the same text.
	''' </summary>
	Private Shared m_Base_id As String = "Base_id"

	''' <summary>
	''' 作成日時
	''' </summary>
	Public Shared ReadOnly Property Create_date As String
		Get
			Return m_Create_date
		End Get
	End Property
	Private Shared m_Create_date As String = "Create_date"

	''' <summary>
	''' 作成者ID
	''' </summary>
	Public Shared ReadOnly Property Create_user_id As String
		Get
			Return m_Create_user_id
		End Get
	End Property
	Private Shared m_Create_user_id As String = "Create_user_id"

	''' <summary>
	''' 更新日時
	''' </summary>
	Public Shared ReadOnly Property Update_date As String
		Get
			Return m_Update_date
		End Get
	End Property
	Private Shared m_Update_date As String = "Update_date"

	''' <summary>
	''' 更新者ID
	''' </summary>
	Public Shared ReadOnly Property Update_user_id As String
		Get
			Return m_Update_user_id
		End Get
	End Property
	Private Shared m_Update_user_id As String = "Update_user_id"

	''' <summary>
	''' データ状態
	''' </summary>
	Public Shared ReadOnly Property Data_state As String
		Get
			Return m_Data_state
		End Get
	End Property
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
