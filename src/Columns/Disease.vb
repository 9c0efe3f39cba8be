' Supplies the largest set of name strings in this namespace, each as a shared read-only property
' returning a private field initialized to the same text as the property. Many names come in
' related families: a base name, a matching name ending in _keta, and a matching name ending in
' _henkou, plus numbered Yobi names. The class has no instance state and a private constructor, so
' callers only read these values through the class name.
Namespace Columns
Public NotInheritable Class Disease

	''' <summary>
	''' Blocking construction keeps the class a pure holder of shared strings.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' Like every field here, this one is never reassigned in the class, so its property returns
	''' the initial text on every call.
	''' </summary>
	Private Shared m_Henkou_kbn As String = "Henkou_kbn"
	Public Shared ReadOnly Property Henkou_kbn() As String
		Get
			Return m_Henkou_kbn
		End Get
	End Property
	Private Shared m_Master_kind As String = "Master_kind"
	Public Shared ReadOnly Property Master_kind() As String
		Get
			Return m_Master_kind
		End Get
	End Property
	''' <summary>
	''' Disease_code has the same text as the Disease_code properties in Disease_bookmark,
	''' Disease_modifier_set, Disease_set and Division_disease_set_line, so one string links all of
	''' them.
	''' </summary>
	Private Shared m_Disease_code As String = "Disease_code"
	Public Shared ReadOnly Property Disease_code() As String
		Get
			Return m_Disease_code
		End Get
	End Property
	Private Shared m_Ikosaki_code As String = "Ikosaki_code"
	Public Shared ReadOnly Property Ikosaki_code() As String
		Get
			Return m_Ikosaki_code
		End Get
	End Property
	''' <summary>
	''' Each _keta name sits just before the name it pairs with, for example Disease_name_keta
	''' before Disease_name; both are separate strings and must be read through their own
	''' properties.
	''' </summary>
	Private Shared m_Disease_name_keta As String = "Disease_name_keta"
	Public Shared ReadOnly Property Disease_name_keta() As String
		Get
			Return m_Disease_name_keta
		End Get
	End Property
	Private Shared m_Disease_name As String = "Disease_name"
	Public Shared ReadOnly Property Disease_name() As String
		Get
			Return m_Disease_name
		End Get
	End Property
	Private Shared m_Disease_sname_keta As String = "Disease_sname_keta"
	Public Shared ReadOnly Property Disease_sname_keta() As String
		Get
			Return m_Disease_sname_keta
		End Get
	End Property
	Private Shared m_Disease_sname As String = "Disease_sname"
	Public Shared ReadOnly Property Disease_sname() As String
		Get
			Return m_Disease_sname
		End Get
	End Property
	Private Shared m_Disease_kananame_keta As String = "Disease_kananame_keta"
	Public Shared ReadOnly Property Disease_kananame_keta() As String
		Get
			Return m_Disease_kananame_keta
		End Get
	End Property
	Private Shared m_Disease_kananame As String = "Disease_kananame"
	Public Shared ReadOnly Property Disease_kananame() As String
		Get
			Return m_Disease_kananame
		End Get
	End Property
	Private Shared m_Kanri_bango As String = "Kanri_bango"
	Public Shared ReadOnly Property Kanri_bango() As String
		Get
			Return m_Kanri_bango
		End Get
	End Property
	Private Shared m_Kibun As String = "Kibun"
	Public Shared ReadOnly Property Kibun() As String
		Get
			Return m_Kibun
		End Get
	End Property
	Private Shared m_Koukan_code As String = "Koukan_code"
	Public Shared ReadOnly Property Koukan_code() As String
		Get
			Return m_Koukan_code
		End Get
	End Property
	''' <summary>
	''' Icd101 and Icd102 are distinct strings; the trailing digits are part of the text, not an
	''' index into anything.
	''' </summary>
	Private Shared m_Icd101 As String = "Icd101"
	Public Shared ReadOnly Property Icd101() As String
		Get
			Return m_Icd101
		End Get
	End Property
	Private Shared m_Icd102 As String = "Icd102"
	Public Shared ReadOnly Property Icd102() As String
		Get
			Return m_Icd102
		End Get
	End Property
	''' <summary>
	''' Yobi1 to Yobi3 are declared here, Yobi4 and Yobi5 further down, and Yobi6 later still; the
	''' numbers are only part of each name, and nothing in the class enumerates them.
	''' </summary>
	Private Shared m_Yobi1 As String = "Yobi1"
	Public Shared ReadOnly Property Yobi1() As String
		Get
			Return m_Yobi1
		End Get
	End Property
	Private Shared m_Yobi2 As String = "Yobi2"
	Public Shared ReadOnly Property Yobi2() As String
		Get
			Return m_Yobi2
		End Get
	End Property
	Private Shared m_Yobi3 As String = "Yobi3"
	Public Shared ReadOnly Property Yobi3() As String
		Get
			Return m_Yobi3
		End Get
	End Property
	''' <summary>
	''' Shiyokinshi_kbn, Hokenseikyugai_kbn and Tokuteitaisyo_kbn end in _kbn, but their _henkou
	''' counterparts further down are spelled differently, so none of those names can be formed by
	''' adding a suffix to these.
	''' </summary>
	Private Shared m_Shiyokinshi_kbn As String = "Shiyokinshi_kbn"
	Public Shared ReadOnly Property Shiyokinshi_kbn() As String
		Get
			Return m_Shiyokinshi_kbn
		End Get
	End Property
	Private Shared m_Hokenseikyugai_kbn As String = "Hokenseikyugai_kbn"
	Public Shared ReadOnly Property Hokenseikyugai_kbn() As String
		Get
			Return m_Hokenseikyugai_kbn
		End Get
	End Property
	''' <summary>
	''' Tokuteitaisyo_kbn has the same text as the property of that name in Disease_set.
	''' </summary>
	Private Shared m_Tokuteitaisyo_kbn As String = "Tokuteitaisyo_kbn"
	Public Shared ReadOnly Property Tokuteitaisyo_kbn() As String
		Get
			Return m_Tokuteitaisyo_kbn
		End Get
	End Property
	Private Shared m_Syusai_date As String = "Syusai_date"
	Public Shared ReadOnly Property Syusai_date() As String
		Get
			Return m_Syusai_date
		End Get
	End Property
	Private Shared m_Henkou_date As String = "Henkou_date"
	Public Shared ReadOnly Property Henkou_date() As String
		Get
			Return m_Henkou_date
		End Get
	End Property
	Private Shared m_Haishi_date As String = "Haishi_date"
	Public Shared ReadOnly Property Haishi_date() As String
		Get
			Return m_Haishi_date
		End Get
	End Property
	''' <summary>
	''' The _henkou block starts here; each of its names is an independent string, and Kubun_henkou
	''' has no plain Kubun partner in this class.
	''' </summary>
	Private Shared m_Disease_name_henkou As String = "Disease_name_henkou"
	Public Shared ReadOnly Property Disease_name_henkou() As String
		Get
			Return m_Disease_name_henkou
		End Get
	End Property
	Private Shared m_Disease_sname_henkou As String = "Disease_sname_henkou"
	Public Shared ReadOnly Property Disease_sname_henkou() As String
		Get
			Return m_Disease_sname_henkou
		End Get
	End Property
	Private Shared m_Disease_kananame_henkou As String = "Disease_kananame_henkou"
	Public Shared ReadOnly Property Disease_kananame_henkou() As String
		Get
			Return m_Disease_kananame_henkou
		End Get
	End Property
	Private Shared m_Kubun_henkou As String = "Kubun_henkou"
	Public Shared ReadOnly Property Kubun_henkou() As String
		Get
			Return m_Kubun_henkou
		End Get
	End Property
	Private Shared m_Koukan_code_henkou As String = "Koukan_code_henkou"
	Public Shared ReadOnly Property Koukan_code_henkou() As String
		Get
			Return m_Koukan_code_henkou
		End Get
	End Property
	Private Shared m_Icd101_henkou As String = "Icd101_henkou"
	Public Shared ReadOnly Property Icd101_henkou() As String
		Get
			Return m_Icd101_henkou
		End Get
	End Property
	Private Shared m_Icd102_henkou As String = "Icd102_henkou"
	Public Shared ReadOnly Property Icd102_henkou() As String
		Get
			Return m_Icd102_henkou
		End Get
	End Property
	Private Shared m_Shika_sname_henkou As String = "Shika_sname_henkou"
	Public Shared ReadOnly Property Shika_sname_henkou() As String
		Get
			Return m_Shika_sname_henkou
		End Get
	End Property
	Private Shared m_Nanbyou_henkou As String = "Nanbyou_henkou"
	Public Shared ReadOnly Property Nanbyou_henkou() As String
		Get
			Return m_Nanbyou_henkou
		End Get
	End Property
	Private Shared m_Shika_tokutei_henkou As String = "Shika_tokutei_henkou"
	Public Shared ReadOnly Property Shika_tokutei_henkou() As String
		Get
			Return m_Shika_tokutei_henkou
		End Get
	End Property
	''' <summary>
	''' The text here is Shiyokinshi_kb_henkou, with kb rather than kbn; the next two names,
	''' Hokenseikyugai_kb_henkou and Tokutei_kb_henkou, use the same shortened form, and
	''' Tokutei_kb_henkou also lacks the taisyo part.
	''' </summary>
	Private Shared m_Shiyokinshi_kb_henkou As String = "Shiyokinshi_kb_henkou"
	Public Shared ReadOnly Property Shiyokinshi_kb_henkou() As String
		Get
			Return m_Shiyokinshi_kb_henkou
		End Get
	End Property
	Private Shared m_Hokenseikyugai_kb_henkou As String = "Hokenseikyugai_kb_henkou"
	Public Shared ReadOnly Property Hokenseikyugai_kb_henkou() As String
		Get
			Return m_Hokenseikyugai_kb_henkou
		End Get
	End Property
	Private Shared m_Tokutei_kb_henkou As String = "Tokutei_kb_henkou"
	Public Shared ReadOnly Property Tokutei_kb_henkou() As String
		Get
			Return m_Tokutei_kb_henkou
		End Get
	End Property
	''' <summary>
	''' Ikosaki_kanribango joins its words with no underscore, whereas the separate Ikosaki_code and
	''' Kanri_bango names above use one.
	''' </summary>
	Private Shared m_Ikosaki_kanribango As String = "Ikosaki_kanribango"
	Public Shared ReadOnly Property Ikosaki_kanribango() As String
		Get
			Return m_Ikosaki_kanribango
		End Get
	End Property
	Private Shared m_Shika_sname As String = "Shika_sname"
	Public Shared ReadOnly Property Shika_sname() As String
		Get
			Return m_Shika_sname
		End Get
	End Property
	Private Shared m_Yobi4 As String = "Yobi4"
	Public Shared ReadOnly Property Yobi4() As String
		Get
			Return m_Yobi4
		End Get
	End Property
	Private Shared m_Yobi5 As String = "Yobi5"
	Public Shared ReadOnly Property Yobi5() As String
		Get
			Return m_Yobi5
		End Get
	End Property
	''' <summary>
	''' Shika_sname_keta is declared after Shika_sname, unlike the earlier _keta names, which
	''' precede their base name.
	''' </summary>
	Private Shared m_Shika_sname_keta As String = "Shika_sname_keta"
	Public Shared ReadOnly Property Shika_sname_keta() As String
		Get
			Return m_Shika_sname_keta
		End Get
	End Property
	Private Shared m_Nanbyou_kbn As String = "Nanbyou_kbn"
	Public Shared ReadOnly Property Nanbyou_kbn() As String
		Get
			Return m_Nanbyou_kbn
		End Get
	End Property
	Private Shared m_Shika_tokutei_kbn As String = "Shika_tokutei_kbn"
	Public Shared ReadOnly Property Shika_tokutei_kbn() As String
		Get
			Return m_Shika_tokutei_kbn
		End Get
	End Property
	Private Shared m_Yobi6 As String = "Yobi6"
	Public Shared ReadOnly Property Yobi6() As String
		Get
			Return m_Yobi6
		End Get
	End Property
	''' <summary>
	''' User_flg uses the short flg ending, while Hidden_flag below spells flag out; callers must
	''' use each spelling as it stands.
	''' </summary>
	Private Shared m_User_flg As String = "User_flg"
	Public Shared ReadOnly Property User_flg() As String
		Get
			Return m_User_flg
		End Get
	End Property
	''' <summary>
	''' Start_date and End_date carry the same text as the properties of those names in Disease_set.
	''' </summary>
	Private Shared m_Start_date As String = "Start_date"
	Public Shared ReadOnly Property Start_date() As String
		Get
			Return m_Start_date
		End Get
	End Property
	Private Shared m_End_date As String = "End_date"
	Public Shared ReadOnly Property End_date() As String
		Get
			Return m_End_date
		End Get
	End Property
	Private Shared m_Hidden_flag As String = "Hidden_flag"
	Public Shared ReadOnly Property Hidden_flag() As String
		Get
			Return m_Hidden_flag
		End Get
	End Property
	''' <summary>
	''' Unlike most classes in this namespace, Disease has no Base_id name; its list ends with the
	''' five shared names from Create_date to Data_state.
	''' </summary>
	Private Shared m_Create_date As String = "Create_date"
	Public Shared ReadOnly Property Create_date() As String
		Get
			Return m_Create_date
		End Get
	End Property
	Private Shared m_Create_user_id As String = "Create_user_id"
	Public Shared ReadOnly Property Create_user_id() As String
		Get
			Return m_Create_user_id
		End Get
	End Property
	Private Shared m_Update_date As String = "Update_date"
	Public Shared ReadOnly Property Update_date() As String
		Get
			Return m_Update_date
		End Get
	End Property
	Private Shared m_Update_user_id As String = "Update_user_id"
	Public Shared ReadOnly Property Update_user_id() As String
		Get
			Return m_Update_user_id
		End Get
	End Property
	Private Shared m_Data_state As String = "Data_state"
	Public Shared ReadOnly Property Data_state() As String
		Get
			Return m_Data_state
		End Get
	End Property

End Class
End Namespace
