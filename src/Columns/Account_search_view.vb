' Supplies the fixed column-name strings for a searchable account view, through a class that
' cannot be instantiated or inherited, so callers name result columns by a compiled property
' instead of a typed literal. Each private shared field is set by its initializer when the class
' is first touched. Each public read-only property returns that field unchanged on every call.
' Every string is spelled exactly like the property that returns it, so a misspelt property name
' fails at compile time instead of at run time as a missing column. Nothing in the class writes
' the fields after initialization, so the values stay as declared.
Namespace Columns
''' <summary>
''' NotInheritable, together with the private constructor below, means no instance or subclass can
''' exist. Only the shared members are usable, so there is no per-object state to keep in step with
''' the shared fields.
''' </summary>
Public NotInheritable Class Account_search_view
	''' <summary>会計ID</summary>
	Private Shared m_Account_id As String = "Account_id"
	''' <summary>顧客ID</summary>
	Private Shared m_Patient_id As String = "Patient_id"
	''' <summary>診察券番号（カルテ）</summary>
	Private Shared m_Medical_no As String = "Medical_no"
	''' <summary>顧客名</summary>
	Private Shared m_Patient_name As String = "Patient_name"
	''' <summary>精算日</summary>
	Private Shared m_Pay_date As String = "Pay_date"
	''' <summary>精算時刻</summary>
	Private Shared m_Pay_time As String = "Pay_time"
	''' <summary>広告媒体ID</summary>
	Private Shared m_Advertise_id As String = "Advertise_id"
	''' <summary>広告媒体</summary>
	Private Shared m_Advertise_name As String = "Advertise_name"
	''' <summary>会計単位ID</summary>
	Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"
	''' <summary>会計単位</summary>
	Private Shared m_Accounting_unit_name As String = "Accounting_unit_name"
	''' <summary>割引ID</summary>
	Private Shared m_Discount_id As String = "Discount_id"
	''' <summary>割引内容</summary>
	Private Shared m_Discount_name As String = "Discount_name"
	''' <summary>本体計（消費税込抜き）</summary>
	Private Shared m_Amount_total_at As String = "Amount_total_at"
	''' <summary>消費税額計</summary>
	Private Shared m_Amount_total_tax As String = "Amount_total_tax"
	''' <summary>本体計</summary>
	Private Shared m_Amount_total As String = "Amount_total"
	''' <summary>本体計（真のみ消費税込抜き）</summary>
	Private Shared m_Amount_total_at_true As String = "Amount_total_at_true"
	''' <summary>消費税額計（真のみ）</summary>
	Private Shared m_Amount_total_tax_true As String = "Amount_total_tax_true"
	''' <summary>本体計（真のみ）</summary>
	Private Shared m_Amount_total_true As String = "Amount_total_true"
	''' <summary>消化計</summary>
	Private Shared m_Course_balance_total As String = "Course_balance_total"
	''' <summary>預り金</summary>
	Private Shared m_Amount_deposit As String = "Amount_deposit"
	''' <summary>未収計（現）</summary>
	Private Shared m_Amount_receipt_uncollect As String = "Amount_receipt_uncollect"
	''' <summary>消費税</summary>
	Private Shared m_Amount_add_tax As String = "Amount_add_tax"
	''' <summary>領収計（現）</summary>
	Private Shared m_Amount_receipt_all As String = "Amount_receipt_all"
	''' <summary>現金</summary>
	Private Shared m_Amount_cash As String = "Amount_cash"
	''' <summary>ポイント充当額</summary>
	Private Shared m_Amount_point_appropriation As String = "Amount_point_appropriation"
	''' <summary>振込額</summary>
	Private Shared m_Amount_bank As String = "Amount_bank"
	''' <summary>預り金充当額（現）</summary>
	Private Shared m_Amount_deposit_appropriation_cash As String = "Amount_deposit_appropriation_cash"
	''' <summary>預り金充当額（振）</summary>
	Private Shared m_Amount_deposit_appropriation_bank As String = "Amount_deposit_appropriation_bank"
	''' <summary>預り金充当額（カード）</summary>
	Private Shared m_Amount_deposit_appropriation_card As String = "Amount_deposit_appropriation_card"
	''' <summary>カード額</summary>
	Private Shared m_Amount_card_total As String = "Amount_card_total"
	''' <summary>未払い支払期限</summary>
	Private Shared m_Uncollect_payment_date As String = "Uncollect_payment_date"
	''' <summary>未収金額</summary>
	Private Shared m_Amount_uncollect As String = "Amount_uncollect"
	''' <summary>全支払計</summary>
	Private Shared m_Amount_pay_all As String = "Amount_pay_all"
	''' <summary>ポイント加算</summary>
	Private Shared m_Point_add_flag As String = "Point_add_flag"
	''' <summary>紹介者ポイント加算</summary>
	Private Shared m_Introduce_point_flag As String = "Introduce_point_flag"
	''' <summary>誕生月ポイント加算</summary>
	Private Shared m_Birthmonth_point_flag As String = "Birthmonth_point_flag"
	''' <summary>保険区分</summary>
	Private Shared m_Insurance_kbn As String = "Insurance_kbn"
	''' <summary>仮登録区分</summary>
	Private Shared m_Tempreg_flag As String = "Tempreg_flag"
       ''' <summary>領収印区分</summary>
       Private Shared m_Print_receipt_flag As String = "Print_receipt_flag"
	''' <summary>備考</summary>
	Private Shared m_Remarks As String = "Remarks"
	''' <summary>顧客名（フリガナ）</summary>
	Private Shared m_Patient_name_kana As String = "Patient_name_kana"
	''' <summary>婚姻区分</summary>
	Private Shared m_Marriage_flag As String = "Marriage_flag"
	''' <summary>旧姓・職場等での呼び方</summary>
	Private Shared m_Birth_name As String = "Birth_name"
	''' <summary>領収時宛名</summary>
	Private Shared m_Receipt_name As String = "Receipt_name"
	''' <summary>性別区分</summary>
	Private Shared m_Sex_kbn As String = "Sex_kbn"
	''' <summary>生年月日</summary>
	Private Shared m_Birth_date As String = "Birth_date"
	''' <summary>年齢</summary>
	Private Shared m_Age As String = "Age"
	''' <summary>連絡先　自宅電話番号</summary>
	Private Shared m_Home_phone As String = "Home_phone"
	''' <summary>自宅電話連絡可否区分</summary>
	Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
	''' <summary>連絡先　携帯番号</summary>
	Private Shared m_Mobile_phone As String = "Mobile_phone"
	''' <summary>携帯電話連絡可否区分</summary>
	Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
	''' <summary>連絡先　FAX番号</summary>
	Private Shared m_Fax As String = "Fax"
	''' <summary>ファクス連絡可否区分</summary>
	Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"
	''' <summary>連絡方法　区分</summary>
	Private Shared m_Call_by_kbn As String = "Call_by_kbn"
	''' <summary>連絡方法　その他詳細</summary>
	Private Shared m_Call_by_memo As String = "Call_by_memo"
	''' <summary>連絡先　個人メールアドレス</summary>
	Private Shared m_Mail_personal As String = "Mail_personal"
	''' <summary>個人メール連絡可否区分</summary>
	Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
	''' <summary>連絡先　携帯メールアドレス</summary>
	Private Shared m_Mail_mobile As String = "Mail_mobile"
	''' <summary>携帯メール連絡可否区分</summary>
	Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
	''' <summary>自宅郵便番号</summary>
	Private Shared m_Zip_code_home As String = "Zip_code_home"
	''' <summary>自宅住所１</summary>
	Private Shared m_Address_home1 As String = "Address_home1"
	''' <summary>自宅住所２</summary>
	Private Shared m_Address_home2 As String = "Address_home2"
	''' <summary>ＤＭ送付 自宅</summary>
	Private Shared m_Dm_home_flag As String = "Dm_home_flag"
	''' <summary>その他勤務先、学校、施設、団体名等</summary>
	Private Shared m_Other_name As String = "Other_name"
	''' <summary>その他　郵便番号</summary>
	Private Shared m_Zip_code_other As String = "Zip_code_other"
	''' <summary>その他　住所１</summary>
	Private Shared m_Address_other1 As String = "Address_other1"
	''' <summary>その他　住所2</summary>
	Private Shared m_Address_other2 As String = "Address_other2"
	''' <summary>ＤＭ送付 その他　区分</summary>
	Private Shared m_Dm_other_flag As String = "Dm_other_flag"
	''' <summary>初回来院日</summary>
	Private Shared m_First_visit_date As String = "First_visit_date"
	''' <summary>本人注意</summary>
	Private Shared m_Precautions As String = "Precautions"
	''' <summary>職業</summary>
	Private Shared m_Occupation_name As String = "Occupation_name"
	''' <summary>死亡区分</summary>
	Private Shared m_Death_flag As String = "Death_flag"
	''' <summary>死亡年月日</summary>
	Private Shared m_Death_date As String = "Death_date"
	''' <summary>ポイント会員区分</summary>
	Private Shared m_Point_member_flag As String = "Point_member_flag"
	''' <summary>紹介者</summary>
	Private Shared m_Introduce_name As String = "Introduce_name"
	''' <summary>Ｖ.I.P. 区分1</summary>
	Private Shared m_Special_name1 As String = "Special_name1"
	''' <summary>Ｖ.I.P. 区分2</summary>
	Private Shared m_Special_name2 As String = "Special_name2"
	''' <summary>Ｖ.I.P. 区分3</summary>
	Private Shared m_Special_name3 As String = "Special_name3"
	''' <summary>身長</summary>
	Private Shared m_Height As String = "Height"
	''' <summary>体重</summary>
	Private Shared m_Weight As String = "Weight"
	''' <summary>血液型　ＲＨ区分</summary>
	Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"
	''' <summary>血液型　ＡＢ区分</summary>
	Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"
	''' <summary>喫煙区分</summary>
	Private Shared m_Smoking_flag As String = "Smoking_flag"
	''' <summary>喫煙本数</summary>
	Private Shared m_Smoking_detail As String = "Smoking_detail"
	''' <summary>飲酒習慣　区分</summary>
	Private Shared m_Drinking_flag As String = "Drinking_flag"
	''' <summary>飲酒習慣　飲酒量</summary>
	Private Shared m_Drinking_detail As String = "Drinking_detail"
	''' <summary>感染症　内容1</summary>
	Private Shared m_Infection_name1 As String = "Infection_name1"
	''' <summary>感染症　内容2</summary>
	Private Shared m_Infection_name2 As String = "Infection_name2"
	''' <summary>感染症　内容3</summary>
	Private Shared m_Infection_name3 As String = "Infection_name3"
	''' <summary>アレルギー　内容1</summary>
	Private Shared m_Allergy_name1 As String = "Allergy_name1"
	''' <summary>アレルギー　内容2</summary>
	Private Shared m_Allergy_name2 As String = "Allergy_name2"
	''' <summary>アレルギー　内容3</summary>
	Private Shared m_Allergy_name3 As String = "Allergy_name3"
	''' <summary>感染症・アレルギー備考</summary>
	Private Shared m_Infection_remarks As String = "Infection_remarks"
	''' <summary>既往歴</summary>
	Private Shared m_Medical_history As String = "Medical_history"
	''' <summary>その他かかりつけ　時期1</summary>
	Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"
	''' <summary>その他かかりつけ　内容1</summary>
	Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"
	''' <summary>その他かかりつけ　時期2</summary>
	Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"
	''' <summary>その他かかりつけ　内容2</summary>
	Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"
	''' <summary>担当者職種1</summary>
	Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
	''' <summary>担当者名1</summary>
	Private Shared m_Staff_name1 As String = "Staff_name1"
	''' <summary>担当者職種2</summary>
	Private Shared m_Staff_job_name2 As String = "Staff_job_name2"
	''' <summary>担当者名2</summary>
	Private Shared m_Staff_name2 As String = "Staff_name2"
	''' <summary>受付日</summary>
	Private Shared m_Reception_date As String = "Reception_date"
	''' <summary>P-CONNECT-I_ID</summary>
	Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"
	''' <summary>P-CONNECT-I_登録日</summary>
	Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
	''' <summary>外国人区分</summary>
	Private Shared m_Foreigner_flag As String = "Foreigner_flag"
	''' <summary>モニター区分</summary>
	Private Shared m_Monitor_flag As String = "Monitor_flag"
	''' <summary>拠点ID</summary>
	Private Shared m_Base_id As String = "Base_id"
	''' <summary>登録日時</summary>
	Private Shared m_Create_date As String = "Create_date"
	''' <summary>登録ユーザーID</summary>
	Private Shared m_Create_user_id As String = "Create_user_id"
	''' <summary>更新日時</summary>
	Private Shared m_Update_date As String = "Update_date"
	''' <summary>更新ユーザーID</summary>
	Private Shared m_Update_user_id As String = "Update_user_id"
	''' <summary>データ状態</summary>
	Private Shared m_Data_state As String = "Data_state"

	''' <summary>
	''' Private, so New Account_search_view() does not compile from outside. If no constructor were
	''' declared, Visual Basic would supply a public parameterless one and allow empty, meaningless
	''' instances.
	''' </summary>
	Private Sub New()
	End Sub

#Region "カラム名プロパティ"
	''' <summary>会計ID</summary>
	Public Shared ReadOnly Property Account_id() As String
		Get
			' The runtime runs the shared field initializers once, before the first shared member
			' is used, so this getter never sees the field unset. Each call returns the field's
			' current value with no caching.
			Return m_Account_id
		End Get
	End Property
	''' <summary>顧客ID</summary>
	Public Shared ReadOnly Property Patient_id() As String
		Get
			' Spelled the same as Account_view.Patient_id, so a caller switching between the two
			' views keeps the same column key without any mapping.
			Return m_Patient_id
		End Get
	End Property
	''' <summary>診察券番号（カルテ）</summary>
	Public Shared ReadOnly Property Medical_no() As String
		Get
			' Account_view and Account_total_view declare no property for this string, so code
			' that reads this column works only with the keys of this class.
			Return m_Medical_no
		End Get
	End Property
	''' <summary>顧客名</summary>
	Public Shared ReadOnly Property Patient_name() As String
		Get
			' Only this class declares the name keys (this one and Patient_name_kana).
			' Account_view exposes Patient_id but no name property.
			Return m_Patient_name
		End Get
	End Property
	''' <summary>精算日</summary>
	Public Shared ReadOnly Property Pay_date() As String
		Get
			' Pay_date is one of exactly four strings declared in all three classes of this
			' namespace, along with Accounting_unit_id, Amount_total_at_true and
			' Amount_total_true. Code grouping by this key works the same with any of them.
			Return m_Pay_date
		End Get
	End Property
	''' <summary>精算時刻</summary>
	Public Shared ReadOnly Property Pay_time() As String
		Get
			' Kept as a column separate from Pay_date. Nothing here combines the two, so a caller
			' that needs a single point in time must read both keys and join the values itself.
			Return m_Pay_time
		End Get
	End Property
	''' <summary>広告媒体ID</summary>
	Public Shared ReadOnly Property Advertise_id() As String
		Get
			' Advertise_id and Advertise_name both also exist in Account_view. For accounting unit
			' and discount, only the ID keys are shared, and the matching name keys exist only in
			' this class.
			Return m_Advertise_id
		End Get
	End Property
	''' <summary>広告媒体</summary>
	Public Shared ReadOnly Property Advertise_name() As String
		Get
			Return m_Advertise_name
		End Get
	End Property
	''' <summary>会計単位ID</summary>
	Public Shared ReadOnly Property Accounting_unit_id() As String
		Get
			Return m_Accounting_unit_id
		End Get
	End Property
	''' <summary>会計単位</summary>
	Public Shared ReadOnly Property Accounting_unit_name() As String
		Get
			' Only this class exposes this key. Account_view and Account_total_view carry just
			' Accounting_unit_id, so code grouping by unit across those classes has to key on the
			' ID.
			Return m_Accounting_unit_name
		End Get
	End Property
	''' <summary>割引ID</summary>
	Public Shared ReadOnly Property Discount_id() As String
		Get
			Return m_Discount_id
		End Get
	End Property
	''' <summary>割引内容</summary>
	Public Shared ReadOnly Property Discount_name() As String
		Get
			' Exists only here. Account_view has Discount_id but no matching name property.
			Return m_Discount_name
		End Get
	End Property
	''' <summary>本体計（消費税込抜き）</summary>
	Public Shared ReadOnly Property Amount_total_at() As String
		Get
			' Amount_total_at, Amount_total_tax and Amount_total are independent column names, and
			' this class does no arithmetic between them. Any check that the three values agree
			' has to be done by the caller on the row values.
			Return m_Amount_total_at
		End Get
	End Property
	''' <summary>消費税額計</summary>
	Public Shared ReadOnly Property Amount_total_tax() As String
		Get
			Return m_Amount_total_tax
		End Get
	End Property
	''' <summary>本体計</summary>
	Public Shared ReadOnly Property Amount_total() As String
		Get
			Return m_Amount_total
		End Get
	End Property
	''' <summary>本体計（真のみ消費税込抜き）</summary>
	Public Shared ReadOnly Property Amount_total_at_true() As String
		Get
			' The _true keys are distinct strings from their plain counterparts. Reading
			' Amount_total_at when Amount_total_at_true was meant returns the other column's value
			' without any error.
			Return m_Amount_total_at_true
		End Get
	End Property
	''' <summary>消費税額計（真のみ）</summary>
	Public Shared ReadOnly Property Amount_total_tax_true() As String
		Get
			' Account_total_view has no tax-total key of either kind, so tax figures are available
			' only through this class and Account_view.
			Return m_Amount_total_tax_true
		End Get
	End Property
	''' <summary>本体計（真のみ）</summary>
	Public Shared ReadOnly Property Amount_total_true() As String
		Get
			' Declared with the identical string in Account_total_view and Account_view, so totals
			' code written against one class's key reads the same column through the others.
			Return m_Amount_total_true
		End Get
	End Property
	''' <summary>消化計</summary>
	Public Shared ReadOnly Property Course_balance_total() As String
		Get
			' This same string is declared in Account_view. Account_view's Course_balance is a
			' different key, not a per-line form of this one.
			Return m_Course_balance_total
		End Get
	End Property
	''' <summary>預り金</summary>
	Public Shared ReadOnly Property Amount_deposit() As String
		Get
			' The plain deposit key is separate from the three Amount_deposit_appropriation_* keys
			' further down. The shared prefix makes a mistyped literal easy to miss, and using the
			' property avoids that.
			Return m_Amount_deposit
		End Get
	End Property
	''' <summary>未収計（現）</summary>
	Public Shared ReadOnly Property Amount_receipt_uncollect() As String
		Get
			' Distinct from Amount_uncollect and Amount_receipt_all despite the overlapping words.
			' Each is its own key, and nothing here relates their values.
			Return m_Amount_receipt_uncollect
		End Get
	End Property
	''' <summary>消費税</summary>
	Public Shared ReadOnly Property Amount_add_tax() As String
		Get
			' The string is identical to Account_view.Amount_add_tax even though the two summaries
			' describe it differently. The key alone does not tell which meaning a value carries;
			' that depends on which view the caller reads.
			Return m_Amount_add_tax
		End Get
	End Property
	''' <summary>領収計（現）</summary>
	Public Shared ReadOnly Property Amount_receipt_all() As String
		Get
			Return m_Amount_receipt_all
		End Get
	End Property
	''' <summary>現金</summary>
	Public Shared ReadOnly Property Amount_cash() As String
		Get
			' Account_view also has Amount_cash_register beside this key. Only the plain form
			' exists here, so code that wants the register figure cannot use this class.
			Return m_Amount_cash
		End Get
	End Property
	''' <summary>ポイント充当額</summary>
	Public Shared ReadOnly Property Amount_point_appropriation() As String
		Get
			Return m_Amount_point_appropriation
		End Get
	End Property
	''' <summary>振込額</summary>
	Public Shared ReadOnly Property Amount_bank() As String
		Get
			Return m_Amount_bank
		End Get
	End Property
	''' <summary>預り金充当額（現）</summary>
	Public Shared ReadOnly Property Amount_deposit_appropriation_cash() As String
		Get
			' One of three per-method keys (cash, bank, card), each separate and none derived
			' here. Account_view declares the same three, so adding a method means a new field and
			' property in both classes.
			Return m_Amount_deposit_appropriation_cash
		End Get
	End Property
	''' <summary>預り金充当額（振）</summary>
	Public Shared ReadOnly Property Amount_deposit_appropriation_bank() As String
		Get
			Return m_Amount_deposit_appropriation_bank
		End Get
	End Property
	''' <summary>預り金充当額（カード）</summary>
	Public Shared ReadOnly Property Amount_deposit_appropriation_card() As String
		Get
			Return m_Amount_deposit_appropriation_card
		End Get
	End Property
	''' <summary>カード額</summary>
	Public Shared ReadOnly Property Amount_card_total() As String
		Get
			' The card total is a single key, with no per-card breakdown among these names.
			Return m_Amount_card_total
		End Get
	End Property
	''' <summary>未払い支払期限</summary>
	Public Shared ReadOnly Property Uncollect_payment_date() As String
		Get
			' The only date key among the amount columns. It sits apart from Pay_date and has no
			' link to it in this class.
			Return m_Uncollect_payment_date
		End Get
	End Property
	''' <summary>未収金額</summary>
	Public Shared ReadOnly Property Amount_uncollect() As String
		Get
			' Spelled differently from Amount_receipt_uncollect above by the missing receipt_
			' segment. The two are easy to confuse in a literal, but the properties keep them
			' apart.
			Return m_Amount_uncollect
		End Get
	End Property
	''' <summary>全支払計</summary>
	Public Shared ReadOnly Property Amount_pay_all() As String
		Get
			Return m_Amount_pay_all
		End Get
	End Property
	''' <summary>ポイント加算</summary>
	Public Shared ReadOnly Property Point_add_flag() As String
		Get
			' Point_add_flag, Introduce_point_flag and Birthmonth_point_flag are three separate
			' keys. Account_view declares all three in a different order, which does not matter
			' because lookups are by name.
			Return m_Point_add_flag
		End Get
	End Property
	''' <summary>紹介者ポイント加算</summary>
	Public Shared ReadOnly Property Introduce_point_flag() As String
		Get
			Return m_Introduce_point_flag
		End Get
	End Property
	''' <summary>誕生月ポイント加算</summary>
	Public Shared ReadOnly Property Birthmonth_point_flag() As String
		Get
			Return m_Birthmonth_point_flag
		End Get
	End Property
	''' <summary>保険区分</summary>
	Public Shared ReadOnly Property Insurance_kbn() As String
		Get
			' Also declared in Account_view with the same string, so insurance checks can share a
			' key between the two views.
			Return m_Insurance_kbn
		End Get
	End Property
	''' <summary>仮登録区分</summary>
	Public Shared ReadOnly Property Tempreg_flag() As String
		Get
			' Account_view carries this key too. Account_total_view does not, so a filter on it
			' cannot be applied through that class's properties.
			Return m_Tempreg_flag
		End Get
	End Property
       ''' <summary>領収印区分</summary>
       Public Shared ReadOnly Property Print_receipt_flag() As String
              Get
                     ' Has no counterpart in Account_view or Account_total_view, so code keyed on
                     ' it can only use this class's property.
                     Return m_Print_receipt_flag
              End Get
       End Property
       ''' <summary>備考</summary>
	Public Shared ReadOnly Property Remarks() As String
		Get
			' Account_view declares the same string. Infection_remarks here and Receipt_remarks
			' there are separate keys, not parts of this one.
			Return m_Remarks
		End Get
	End Property
	''' <summary>顧客名（フリガナ）</summary>
	Public Shared ReadOnly Property Patient_name_kana() As String
		Get
			' A separate key from Patient_name. Code that sorts or searches by reading form has to
			' use this property, not the display-name key.
			Return m_Patient_name_kana
		End Get
	End Property
	''' <summary>婚姻区分</summary>
	Public Shared ReadOnly Property Marriage_flag() As String
		Get
			Return m_Marriage_flag
		End Get
	End Property
	''' <summary>旧姓・職場等での呼び方</summary>
	Public Shared ReadOnly Property Birth_name() As String
		Get
			' Birth_name, Receipt_name and Patient_name are three distinct keys. Reading one never
			' yields another's value, so printing code must pick the one it means.
			Return m_Birth_name
		End Get
	End Property
	''' <summary>領収時宛名</summary>
	Public Shared ReadOnly Property Receipt_name() As String
		Get
			Return m_Receipt_name
		End Get
	End Property
	''' <summary>性別区分</summary>
	Public Shared ReadOnly Property Sex_kbn() As String
		Get
			Return m_Sex_kbn
		End Get
	End Property
	''' <summary>生年月日</summary>
	Public Shared ReadOnly Property Birth_date() As String
		Get
			' Nothing here derives Age from this date. Both are independent columns whose values
			' come from the row as read.
			Return m_Birth_date
		End Get
	End Property
	''' <summary>年齢</summary>
	Public Shared ReadOnly Property Age() As String
		Get
			' Also present in Account_view with the same string. The class computes nothing from
			' Birth_date, so Age is whatever the row supplies.
			Return m_Age
		End Get
	End Property
	''' <summary>連絡先　自宅電話番号</summary>
	Public Shared ReadOnly Property Home_phone() As String
		Get
			' The number and its permission key (next property) are separate columns. This class
			' keeps no link between them, so code honouring the permission must read both keys
			' itself.
			Return m_Home_phone
		End Get
	End Property
	''' <summary>自宅電話連絡可否区分</summary>
	Public Shared ReadOnly Property Contactable_home_phone_flag() As String
		Get
			Return m_Contactable_home_phone_flag
		End Get
	End Property
	''' <summary>連絡先　携帯番号</summary>
	Public Shared ReadOnly Property Mobile_phone() As String
		Get
			Return m_Mobile_phone
		End Get
	End Property
	''' <summary>携帯電話連絡可否区分</summary>
	Public Shared ReadOnly Property Contactable_mobile_phone_flag() As String
		Get
			' Like the home-phone and fax keys, this is keyed separately from Mobile_phone. All
			' three follow the Contactable_ prefix pattern.
			Return m_Contactable_mobile_phone_flag
		End Get
	End Property
	''' <summary>連絡先　FAX番号</summary>
	Public Shared ReadOnly Property Fax() As String
		Get
			Return m_Fax
		End Get
	End Property
	''' <summary>ファクス連絡可否区分</summary>
	Public Shared ReadOnly Property Contactable_fax_flag() As String
		Get
			Return m_Contactable_fax_flag
		End Get
	End Property
	''' <summary>連絡方法　区分</summary>
	Public Shared ReadOnly Property Call_by_kbn() As String
		Get
			' Call_by_kbn and Call_by_memo are separate keys. A caller wanting the memo only when
			' a particular kind is set has to read both values.
			Return m_Call_by_kbn
		End Get
	End Property
	''' <summary>連絡方法　その他詳細</summary>
	Public Shared ReadOnly Property Call_by_memo() As String
		Get
			Return m_Call_by_memo
		End Get
	End Property
	''' <summary>連絡先　個人メールアドレス</summary>
	Public Shared ReadOnly Property Mail_personal() As String
		Get
			Return m_Mail_personal
		End Get
	End Property
	''' <summary>個人メール連絡可否区分</summary>
	Public Shared ReadOnly Property Mail_personal_allowed_flag() As String
		Get
			' The e-mail keys end in _allowed_flag, while the phone and fax ones begin with
			' Contactable_. These differing patterns mean the keys cannot be built from one prefix
			' and must be referenced one by one.
			Return m_Mail_personal_allowed_flag
		End Get
	End Property
	''' <summary>連絡先　携帯メールアドレス</summary>
	Public Shared ReadOnly Property Mail_mobile() As String
		Get
			Return m_Mail_mobile
		End Get
	End Property
	''' <summary>携帯メール連絡可否区分</summary>
	Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
		Get
			Return m_Mail_mobile_allowed_flag
		End Get
	End Property
	''' <summary>自宅郵便番号</summary>
	Public Shared ReadOnly Property Zip_code_home() As String
		Get
			' The only address key also declared in Account_view. The other address, contact and
			' profile keys exist only in this class.
			Return m_Zip_code_home
		End Get
	End Property
	''' <summary>自宅住所１</summary>
	Public Shared ReadOnly Property Address_home1() As String
		Get
			Return m_Address_home1
		End Get
	End Property
	''' <summary>自宅住所２</summary>
	Public Shared ReadOnly Property Address_home2() As String
		Get
			Return m_Address_home2
		End Get
	End Property
	''' <summary>ＤＭ送付 自宅</summary>
	Public Shared ReadOnly Property Dm_home_flag() As String
		Get
			' Dm_home_flag and Dm_other_flag are independent keys, each next to its own address
			' block. Nothing here ties either one to whether its address keys hold values.
			Return m_Dm_home_flag
		End Get
	End Property
	''' <summary>その他勤務先、学校、施設、団体名等</summary>
	Public Shared ReadOnly Property Other_name() As String
		Get
			Return m_Other_name
		End Get
	End Property
	''' <summary>その他　郵便番号</summary>
	Public Shared ReadOnly Property Zip_code_other() As String
		Get
			Return m_Zip_code_other
		End Get
	End Property
	''' <summary>その他　住所１</summary>
	Public Shared ReadOnly Property Address_other1() As String
		Get
			Return m_Address_other1
		End Get
	End Property
	''' <summary>その他　住所2</summary>
	Public Shared ReadOnly Property Address_other2() As String
		Get
			Return m_Address_other2
		End Get
	End Property
	''' <summary>ＤＭ送付 その他　区分</summary>
	Public Shared ReadOnly Property Dm_other_flag() As String
		Get
			Return m_Dm_other_flag
		End Get
	End Property
	''' <summary>初回来院日</summary>
	Public Shared ReadOnly Property First_visit_date() As String
		Get
			' A separate column from Reception_date and Create_date. None of the date keys here
			' derives from another.
			Return m_First_visit_date
		End Get
	End Property
	''' <summary>本人注意</summary>
	Public Shared ReadOnly Property Precautions() As String
		Get
			Return m_Precautions
		End Get
	End Property
	''' <summary>職業</summary>
	Public Shared ReadOnly Property Occupation_name() As String
		Get
			Return m_Occupation_name
		End Get
	End Property
	''' <summary>死亡区分</summary>
	Public Shared ReadOnly Property Death_flag() As String
		Get
			' Death_flag and Death_date are separate keys, and nothing here requires the date to
			' be read only when the flag is set.
			Return m_Death_flag
		End Get
	End Property
	''' <summary>死亡年月日</summary>
	Public Shared ReadOnly Property Death_date() As String
		Get
			Return m_Death_date
		End Get
	End Property
	''' <summary>ポイント会員区分</summary>
	Public Shared ReadOnly Property Point_member_flag() As String
		Get
			' Point_member_flag is distinct from the three point-add keys above. A caller checking
			' membership and point awards reads different columns.
			Return m_Point_member_flag
		End Get
	End Property
	''' <summary>紹介者</summary>
	Public Shared ReadOnly Property Introduce_name() As String
		Get
			Return m_Introduce_name
		End Get
	End Property
	''' <summary>Ｖ.I.P. 区分1</summary>
	Public Shared ReadOnly Property Special_name1() As String
		Get
			' Special_name1 to 3 are three unrelated keys with no array or indexer here. Code
			' handling all of them must list each property, and a fourth would need both a new
			' field and a new property.
			Return m_Special_name1
		End Get
	End Property
	''' <summary>Ｖ.I.P. 区分2</summary>
	Public Shared ReadOnly Property Special_name2() As String
		Get
			Return m_Special_name2
		End Get
	End Property
	''' <summary>Ｖ.I.P. 区分3</summary>
	Public Shared ReadOnly Property Special_name3() As String
		Get
			Return m_Special_name3
		End Get
	End Property
	''' <summary>身長</summary>
	Public Shared ReadOnly Property Height() As String
		Get
			' Height and Weight are plain column names with no unit or type attached. Conversion
			' of their values is up to the caller.
			Return m_Height
		End Get
	End Property

	''' <summary>体重</summary>
	Public Shared ReadOnly Property Weight() As String
		Get
			Return m_Weight
		End Get
	End Property

	''' <summary>血液型　ＲＨ区分</summary>
	Public Shared ReadOnly Property Blood_rhway_kbn() As String
		Get
			' The two blood-type parts are separate keys, Blood_rhway_kbn and Blood_abway_kbn. A
			' combined display has to read and join both.
			Return m_Blood_rhway_kbn
		End Get
	End Property
	''' <summary>血液型　ＡＢ区分</summary>
	Public Shared ReadOnly Property Blood_abway_kbn() As String
		Get
			Return m_Blood_abway_kbn
		End Get
	End Property
	''' <summary>喫煙区分</summary>
	Public Shared ReadOnly Property Smoking_flag() As String
		Get
			' Smoking_flag and Smoking_detail are independent keys, and so are Drinking_flag and
			' Drinking_detail. Nothing here relates the detail to its kind.
			Return m_Smoking_flag
		End Get
	End Property
	''' <summary>喫煙本数</summary>
	Public Shared ReadOnly Property Smoking_detail() As String
		Get
			Return m_Smoking_detail
		End Get
	End Property
	''' <summary>飲酒習慣　区分</summary>
	Public Shared ReadOnly Property Drinking_flag() As String
		Get
			Return m_Drinking_flag
		End Get
	End Property
	''' <summary>飲酒習慣　飲酒量</summary>
	Public Shared ReadOnly Property Drinking_detail() As String
		Get
			Return m_Drinking_detail
		End Get
	End Property
	''' <summary>感染症　内容1</summary>
	Public Shared ReadOnly Property Infection_name1() As String
		Get
			' Infection_name1 to 3 follow the same digit-suffix pattern as Allergy_name1 to 3.
			' Each is still a separate field and property, so iterating them means naming all six.
			Return m_Infection_name1
		End Get
	End Property
	''' <summary>感染症　内容2</summary>
	Public Shared ReadOnly Property Infection_name2() As String
		Get
			Return m_Infection_name2
		End Get
	End Property
	''' <summary>感染症　内容3</summary>
	Public Shared ReadOnly Property Infection_name3() As String
		Get
			Return m_Infection_name3
		End Get
	End Property
	''' <summary>アレルギー　内容1</summary>
	Public Shared ReadOnly Property Allergy_name1() As String
		Get
			' Allergy keys end in a bare digit. The shared notes for infections and allergies use
			' the single key Infection_remarks, not an allergy-prefixed one.
			Return m_Allergy_name1
		End Get
	End Property
	''' <summary>アレルギー　内容2</summary>
	Public Shared ReadOnly Property Allergy_name2() As String
		Get
			Return m_Allergy_name2
		End Get
	End Property
	''' <summary>アレルギー　内容3</summary>
	Public Shared ReadOnly Property Allergy_name3() As String
		Get
			Return m_Allergy_name3
		End Get
	End Property
	''' <summary>感染症・アレルギー備考</summary>
	Public Shared ReadOnly Property Infection_remarks() As String
		Get
			Return m_Infection_remarks
		End Get
	End Property
	''' <summary>既往歴</summary>
	Public Shared ReadOnly Property Medical_history() As String
		Get
			' A single key with no numbered variants, unlike the infection and allergy keys around
			' it.
			Return m_Medical_history
		End Get
	End Property
	''' <summary>その他かかりつけ　時期1</summary>
	Public Shared ReadOnly Property Other_clinic_time_1() As String
		Get
			' Unlike Infection_name1, the digit here follows an underscore. Building these names
			' by string concatenation would have to honour each spelling separately, and reading
			' the properties avoids that.
			Return m_Other_clinic_time_1
		End Get
	End Property
	''' <summary>その他かかりつけ　内容1</summary>
	Public Shared ReadOnly Property Other_clinic_content_1() As String
		Get
			Return m_Other_clinic_content_1
		End Get
	End Property
	''' <summary>その他かかりつけ　時期2</summary>
	Public Shared ReadOnly Property Other_clinic_time_2() As String
		Get
			Return m_Other_clinic_time_2
		End Get
	End Property
	''' <summary>その他かかりつけ　内容2</summary>
	Public Shared ReadOnly Property Other_clinic_content_2() As String
		Get
			Return m_Other_clinic_content_2
		End Get
	End Property
	''' <summary>担当者職種1</summary>
	Public Shared ReadOnly Property Staff_job_name1() As String
		Get
			' Staff_job_name1/2 and Staff_name1/2 carry digits. Account_view instead has a single
			' Staff_name and keys Staff_id and Staff2_id, so a caller switching views must change
			' which properties it reads.
			Return m_Staff_job_name1
		End Get
	End Property
	''' <summary>担当者名1</summary>
	Public Shared ReadOnly Property Staff_name1() As String
		Get
			Return m_Staff_name1
		End Get
	End Property
	''' <summary>担当者職種2</summary>
	Public Shared ReadOnly Property Staff_job_name2() As String
		Get
			Return m_Staff_job_name2
		End Get
	End Property
	''' <summary>担当者名2</summary>
	Public Shared ReadOnly Property Staff_name2() As String
		Get
			Return m_Staff_name2
		End Get
	End Property
	''' <summary>受付日</summary>
	Public Shared ReadOnly Property Reception_date() As String
		Get
			' Reception_date is a separate key from Pay_date. A search on one does not filter by
			' the other.
			Return m_Reception_date
		End Get
	End Property
	''' <summary>P-CONNECT-I_ID</summary>
	Public Shared ReadOnly Property Patient_pconnect_id() As String
		Get
			' A separate key from Patient_id. Matching a row on one says nothing about the other
			' column's value.
			Return m_Patient_pconnect_id
		End Get
	End Property
	''' <summary>P-CONNECT-I_登録日</summary>
	Public Shared ReadOnly Property Patient_pconnect_create_date() As String
		Get
			' Its own date key. Like the other date keys here, it has no link to Create_date.
			Return m_Patient_pconnect_create_date
		End Get
	End Property
	''' <summary>外国人区分</summary>
	Public Shared ReadOnly Property Foreigner_flag() As String
		Get
			Return m_Foreigner_flag
		End Get
	End Property
	''' <summary>モニター区分</summary>
	Public Shared ReadOnly Property Monitor_flag() As String
		Get
			' Foreigner_flag and Monitor_flag are independent keys that only this class declares.
			Return m_Monitor_flag
		End Get
	End Property
	''' <summary>拠点ID</summary>
	Public Shared ReadOnly Property Base_id() As String
		Get
			' Declared here and in Account_view but not in Account_total_view, so a per-base
			' filter cannot be written with that class's keys.
			Return m_Base_id
		End Get
	End Property
	''' <summary>登録日時</summary>
	Public Shared ReadOnly Property Create_date() As String
		Get
			' The four audit keys (Create_date, Create_user_id, Update_date, Update_user_id)
			' appear with identical strings in Account_view. Shared display code can take them
			' from either class.
			Return m_Create_date
		End Get
	End Property
	''' <summary>登録ユーザーID</summary>
	Public Shared ReadOnly Property Create_user_id() As String
		Get
			' Spelled the same as the Account_view key. Both classes return the literal
			' Create_user_id.
			Return m_Create_user_id
		End Get
	End Property
	''' <summary>更新日時</summary>
	Public Shared ReadOnly Property Update_date() As String
		Get
			' Kept apart from Create_date so both timestamps can be read from the same row.
			' Nothing here orders or compares them.
			Return m_Update_date
		End Get
	End Property
	''' <summary>更新ユーザーID</summary>
	Public Shared ReadOnly Property Update_user_id() As String
		Get
			' Same string in Account_view, completing the audit set shared by the two classes.
			Return m_Update_user_id
		End Get
	End Property
	''' <summary>データ状態</summary>
	Public Shared ReadOnly Property Data_state() As String
		Get
			' Declared here and in Account_view but not in Account_total_view, so a filter on this
			' key cannot be expressed through that class.
			Return m_Data_state
		End Get
	End Property
#End Region

End Class
End Namespace
