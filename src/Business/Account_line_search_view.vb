' Account_line_search_view holds one row of a sale line search: the line itself plus joined
' treatment, goods, staff, analysis item and patient profile values. It has an empty constructor,
' a row constructor, and two argument constructors. The two argument constructors differ only by
' ten hierarchy name strings, five placed after treatment_name and five after goods_name. Every
' filling constructor copies values one to one onto inherited properties in a With block. The row
' constructor sets no hierarchy names, so those stay at the base class values. The class carries a
' BusinessObjectProperty attribute with a caption and a Show visibility setting.
Imports FENDAZA.Common.Enums

Namespace Business
''' <summary>
''' 売上明細ビュークラス
''' </summary>
''' <remarks></remarks>
<BusinessObjectProperty(0, "売上明細", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
Public Class Account_line_search_view
    Inherits FENDAZA.Models.Account_line_search_view


#Region "コンストラクタ"

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        'クラス内部初期化処理を最後にコールしてください。
        InitializeClass()
    End Sub

    ''' <summary>
    ''' プロパティ指定コンストラクタ
    ''' </summary>
    ''' <remarks>
    ''' DBから帰ってくる項目がそれぞれ異なるため変換するクエリによってコンストラクタの引数も異なる</remarks>
    Public Sub New(ByVal account_line_id As Integer, _
                   ByVal account_id As Integer, _
                   ByVal patient_id As Integer, _
                   ByVal medical_no As String, _
                   ByVal patient_name As String, _
                   ByVal pay_date As DateTime, _
                   ByVal account_item_kbn As AccountItemKbn, _
                   ByVal treatment_id As Integer, _
                   ByVal treatment_name As String, _
                   ByVal course_id As Integer, _
                   ByVal goods_id As Integer, _
                   ByVal goods_name As String, _
                   ByVal actions_id As Integer, _
                   ByVal actions_name As String, _
                   ByVal quantity As Decimal, _
                   ByVal staff_id As Integer, _
                   ByVal staff2_id As Integer, _
                   ByVal staff_name As String, _
                   ByVal staff2_name As String, _
                   ByVal amount_before As Decimal, _
                   ByVal discount_rate As Decimal, _
                   ByVal discount_amount As Decimal, _
                   ByVal amount As Decimal, _
                   ByVal no_tax_flag As Boolean, _
                   ByVal amount_true As Decimal, _
                   ByVal course_balance As Decimal, _
                   ByVal course_account_kbn As CourseAccountKbn, _
                   ByVal point_flag As Boolean, _
                   ByVal reservation_line_id As Integer, _
                   ByVal analysis_item_id1 As Integer, _
                   ByVal analysis_item_name1 As String, _
                   ByVal analysis_item_id2 As Integer, _
                   ByVal analysis_item_name2 As String, _
                   ByVal patient_name_kana As String, _
                   ByVal marriage_flag As Boolean, _
                   ByVal birth_name As String, _
                   ByVal receipt_name As String, _
                   ByVal sex_kbn As Sex, _
                   ByVal birth_date As Date, _
                   ByVal age As Integer, _
                   ByVal home_phone As String, _
                   ByVal contactable_home_phone_flag As Boolean, _
                   ByVal mobile_phone As String, _
                   ByVal contactable_mobile_phone_flag As Boolean, _
                   ByVal fax As String, _
                   ByVal contactable_fax_flag As Boolean, _
                   ByVal call_by_kbn As CallBy, _
                   ByVal call_by_memo As String, _
                   ByVal mail_personal As String, _
                   ByVal mail_personal_allowed_flag As Boolean, _
                   ByVal mail_mobile As String, _
                   ByVal mail_mobile_allowed_flag As Boolean, _
                   ByVal zip_code_home As String, _
                   ByVal address_home1 As String, _
                   ByVal address_home2 As String, _
                   ByVal dm_home_flag As Boolean, _
                   ByVal other_name As String, _
                   ByVal zip_code_other As String, _
                   ByVal address_other1 As String, _
                   ByVal address_other2 As String, _
                   ByVal dm_other_flag As Boolean, _
                   ByVal first_visit_date As DateTime, _
                   ByVal precautions As String, _
                   ByVal occupation_name As String, _
                   ByVal death_flag As Boolean, _
                   ByVal death_date As Date, _
                   ByVal point_member_flag As Boolean, _
                   ByVal introduce_name As String, _
                   ByVal special_name1 As String, _
                   ByVal special_name2 As String, _
                   ByVal special_name3 As String, _
                   ByVal height As Decimal, _
                   ByVal weight As Decimal, _
                   ByVal blood_rhway_kbn As BloodRhway, _
                   ByVal blood_abway_kbn As BloodAbway, _
                   ByVal smoking_flag As Boolean, _
                   ByVal smoking_detail As String, _
                   ByVal drinking_flag As Boolean, _
                   ByVal drinking_detail As String, _
                   ByVal infection_name1 As String, _
                   ByVal infection_name2 As String, _
                   ByVal infection_name3 As String, _
                   ByVal allergy_name1 As String, _
                   ByVal allergy_name2 As String, _
                   ByVal allergy_name3 As String, _
                   ByVal infection_remarks As String, _
                   ByVal medical_history As String, _
                   ByVal other_clinic_time_1 As String, _
                   ByVal other_clinic_content_1 As String, _
                   ByVal other_clinic_time_2 As String, _
                   ByVal other_clinic_content_2 As String, _
                   ByVal staff_job_name1 As String, _
                   ByVal staff_name1 As String, _
                   ByVal staff_job_name2 As String, _
                   ByVal staff_name2 As String, _
                   ByVal reception_date As Date, _
                   ByVal patient_pconnect_id As Integer, _
                   ByVal patient_pconnect_create_date As DateTime, _
                   ByVal foreigner_flag As Boolean, _
                   ByVal monitor_flag As Boolean, _
                   ByVal base_id As Integer, _
                   ByVal create_date As DateTime, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As DateTime, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As DataState)


        'プロパティ値設定
        With Me
            ' Arguments bind by position across a long list in which many neighbours share a type.
            ' Examples are account_line_id, account_id and patient_id as Integer, and the many
            ' String names and addresses. A misordered call still compiles and silently puts
            ' values in the wrong properties, so keep calls in the exact order of this signature.
            .Account_line_id = account_line_id
            .Account_id = account_id
            .Patient_id = patient_id
            ' Medical_no is held as a String and stored untouched, so no trimming, padding or
            ' numeric parsing happens here.
            .Medical_no = medical_no
            .Patient_name = patient_name
            ' Pay_date and the other Date and DateTime arguments are value types and cannot be
            ' Nothing. An absent date can arrive only as whatever Date value the caller chose to
            ' pass.
            .Pay_date = pay_date
            .Account_item_kbn = account_item_kbn
            .Treatment_id = treatment_id
            ' Each id travels with its display name (treatment, goods, actions, staff, analysis
            ' items). Both halves of each pair are stored as given, and nothing here looks one up
            ' from the other, so they can disagree if the caller mixes them.
            .Treatment_name = treatment_name
            .Course_id = course_id
            .Goods_id = goods_id
            .Goods_name = goods_name
            .Actions_id = actions_id
            .Actions_name = actions_name
            .Quantity = quantity
            .Staff_id = staff_id
            .Staff2_id = staff2_id
            ' Staff_name and Staff2_name go with Staff_id and Staff2_id. They are separate from
            ' Staff_name1 and Staff_name2 further down, which pair with Staff_job_name1 and
            ' Staff_job_name2, so take care not to cross the two sets.
            .Staff_name = staff_name
            .Staff2_name = staff2_name
            ' Nothing here computes Amount from Amount_before, Discount_rate or Discount_amount.
            ' Each figure is stored as passed, so the caller has to supply all four consistently.
            .Amount_before = amount_before
            .Discount_rate = discount_rate
            .Discount_amount = discount_amount
            .Amount = amount
            .No_tax_flag = no_tax_flag
            .Amount_true = amount_true
            ' Course_balance and Course_account_kbn are copied through like the rest. This class
            ' applies no rule linking them to Course_id.
            .Course_balance = course_balance
            .Course_account_kbn = course_account_kbn
            .Point_flag = point_flag
            .Reservation_line_id = reservation_line_id
            ' Analysis items come in two numbered slots, each an Integer id with its name. Slot 1
            ' values go only to the properties ending in 1, and slot 2 values only to those ending
            ' in 2.
            .Analysis_item_id1 = analysis_item_id1
            .Analysis_item_name1 = analysis_item_name1
            .Analysis_item_id2 = analysis_item_id2
            .Analysis_item_name2 = analysis_item_name2
            ' From here on the values are patient profile fields, stored on each line object
            ' alongside the sale data.
            .Patient_name_kana = patient_name_kana
            .Marriage_flag = marriage_flag
            .Birth_name = birth_name
            .Receipt_name = receipt_name
            ' Sex_kbn, Call_by_kbn and the two blood kinds are enum typed, so callers must hand
            ' over values of those enums rather than raw codes.
            .Sex_kbn = sex_kbn
            .Birth_date = birth_date
            ' Age is taken as an argument and not worked out from Birth_date, so the two agree
            ' only if the caller passes matching values.
            .Age = age
            .Home_phone = home_phone
            ' Each contact point pairs its text with a flag: home phone, mobile phone, fax, then
            ' the two mail addresses. In each case the flag directly follows its own value in the
            ' list, which makes the order easy to check.
            .Contactable_home_phone_flag = contactable_home_phone_flag
            .Mobile_phone = mobile_phone
            .Contactable_mobile_phone_flag = contactable_mobile_phone_flag
            .Fax = fax
            .Contactable_fax_flag = contactable_fax_flag
            .Call_by_kbn = call_by_kbn
            .Call_by_memo = call_by_memo
            .Mail_personal = mail_personal
            .Mail_personal_allowed_flag = mail_personal_allowed_flag
            .Mail_mobile = mail_mobile
            .Mail_mobile_allowed_flag = mail_mobile_allowed_flag
            ' Home and other addresses are parallel groups, each made of a zip code, two address
            ' lines and a direct mail flag, with other_name leading the second group. They are
            ' stored as separate fields and never merged.
            .Zip_code_home = zip_code_home
            .Address_home1 = address_home1
            .Address_home2 = address_home2
            .Dm_home_flag = dm_home_flag
            .Other_name = other_name
            .Zip_code_other = zip_code_other
            .Address_other1 = address_other1
            .Address_other2 = address_other2
            .Dm_other_flag = dm_other_flag
            .First_visit_date = first_visit_date
            .Precautions = precautions
            .Occupation_name = occupation_name
            .Death_flag = death_flag
            ' Death_date is stored whether or not Death_flag is set, and the class keeps no rule
            ' between them. Since a Date cannot be Nothing, Death_date always holds some value.
            .Death_date = death_date
            .Point_member_flag = point_member_flag
            .Introduce_name = introduce_name
            .Special_name1 = special_name1
            .Special_name2 = special_name2
            .Special_name3 = special_name3
            ' Height and Weight are Decimal and copied as passed, with no unit conversion or range
            ' check.
            .Height = height
            .Weight = weight
            .Blood_rhway_kbn = blood_rhway_kbn
            .Blood_abway_kbn = blood_abway_kbn
            .Smoking_flag = smoking_flag
            .Smoking_detail = smoking_detail
            .Drinking_flag = drinking_flag
            .Drinking_detail = drinking_detail
            ' Infection and allergy names each fill three numbered slots, in order 1 to 3. The
            ' free-text infection_remarks and medical_history are kept apart from those slots.
            .Infection_name1 = infection_name1
            .Infection_name2 = infection_name2
            .Infection_name3 = infection_name3
            .Allergy_name1 = allergy_name1
            .Allergy_name2 = allergy_name2
            .Allergy_name3 = allergy_name3
            .Infection_remarks = infection_remarks
            .Medical_history = medical_history
            ' The other clinic details come as two time and content pairs. Their times are String
            ' rather than Date, so they are not validated as dates.
            .Other_clinic_time_1 = other_clinic_time_1
            .Other_clinic_content_1 = other_clinic_content_1
            .Other_clinic_time_2 = other_clinic_time_2
            .Other_clinic_content_2 = other_clinic_content_2
            .Staff_job_name1 = staff_job_name1
            .Staff_name1 = staff_name1
            .Staff_job_name2 = staff_job_name2
            .Staff_name2 = staff_name2
            .Reception_date = reception_date
            ' Patient_pconnect_id and its create date are stored as a pair with no check between
            ' them. The date, being a DateTime, always holds some value.
            .Patient_pconnect_id = patient_pconnect_id
            .Patient_pconnect_create_date = patient_pconnect_create_date
            .Foreigner_flag = foreigner_flag
            .Monitor_flag = monitor_flag
            ' The closing fields (base id, creation and update stamps and users, data state) are
            ' copied as passed. They are not stamped with the current time or user.
            .Base_id = base_id
            .Create_date = create_date
            .Create_user_id = create_user_id
            .Update_date = update_date
            .Update_user_id = update_user_id
            .Data_state = data_state
        End With

    End Sub

    ''' <summary>
    ''' スキーマデータロウオブジェクトを受取るコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal row As Schema.Account_line_search_viewRow)

        'プロパティ値設定
        With Me
            ' Row version of the first argument constructor, setting the same properties in the
            ' same order. It sets no hierarchy names, so Treatment_p1_name through Goods_p5_name
            ' keep the base class values. A Nothing row fails on this first read.
            .Account_line_id = row.Account_line_id
            .Account_id = row.Account_id
            .Patient_id = row.Patient_id
            .Medical_no = row.Medical_no
            .Patient_name = row.Patient_name
            .Pay_date = row.Pay_date
            .Account_item_kbn = row.Account_item_kbn
            .Treatment_id = row.Treatment_id
            .Treatment_name = row.Treatment_name
            .Course_id = row.Course_id
            .Goods_id = row.Goods_id
            .Goods_name = row.Goods_name
            .Actions_id = row.Actions_id
            .Actions_name = row.Actions_name
            .Quantity = row.Quantity
            .Staff_id = row.Staff_id
            .Staff2_id = row.Staff2_id
            .Staff_name = row.Staff_name
            .Staff2_name = row.Staff2_name
            .Amount_before = row.Amount_before
            .Discount_rate = row.Discount_rate
            .Discount_amount = row.Discount_amount
            .Amount = row.Amount
            .No_tax_flag = row.No_tax_flag
            .Amount_true = row.Amount_true
            .Course_balance = row.Course_balance
            .Course_account_kbn = row.Course_account_kbn
            .Point_flag = row.Point_flag
            .Reservation_line_id = row.Reservation_line_id
            .Analysis_item_id1 = row.Analysis_item_id1
            .Analysis_item_name1 = row.Analysis_item_name1
            .Analysis_item_id2 = row.Analysis_item_id2
            .Analysis_item_name2 = row.Analysis_item_name2
            .Patient_name_kana = row.Patient_name_kana
            .Marriage_flag = row.Marriage_flag
            .Birth_name = row.Birth_name
            .Receipt_name = row.Receipt_name
            .Sex_kbn = row.Sex_kbn
            ' Birth_date and Age are both read from the row rather than derived from one another,
            ' so the object shows whatever the row holds for each.
            .Birth_date = row.Birth_date
            .Age = row.Age
            .Home_phone = row.Home_phone
            .Contactable_home_phone_flag = row.Contactable_home_phone_flag
            .Mobile_phone = row.Mobile_phone
            .Contactable_mobile_phone_flag = row.Contactable_mobile_phone_flag
            .Fax = row.Fax
            .Contactable_fax_flag = row.Contactable_fax_flag
            .Call_by_kbn = row.Call_by_kbn
            .Call_by_memo = row.Call_by_memo
            .Mail_personal = row.Mail_personal
            .Mail_personal_allowed_flag = row.Mail_personal_allowed_flag
            .Mail_mobile = row.Mail_mobile
            .Mail_mobile_allowed_flag = row.Mail_mobile_allowed_flag
            .Zip_code_home = row.Zip_code_home
            .Address_home1 = row.Address_home1
            .Address_home2 = row.Address_home2
            .Dm_home_flag = row.Dm_home_flag
            .Other_name = row.Other_name
            .Zip_code_other = row.Zip_code_other
            .Address_other1 = row.Address_other1
            .Address_other2 = row.Address_other2
            .Dm_other_flag = row.Dm_other_flag
            .First_visit_date = row.First_visit_date
            .Precautions = row.Precautions
            .Occupation_name = row.Occupation_name
            .Death_flag = row.Death_flag
            ' Death_date is copied even when the row's Death_flag is off.
            .Death_date = row.Death_date
            .Point_member_flag = row.Point_member_flag
            .Introduce_name = row.Introduce_name
            .Special_name1 = row.Special_name1
            .Special_name2 = row.Special_name2
            .Special_name3 = row.Special_name3
            .Height = row.Height
            .Weight = row.Weight
            .Blood_rhway_kbn = row.Blood_rhway_kbn
            .Blood_abway_kbn = row.Blood_abway_kbn
            .Smoking_flag = row.Smoking_flag
            .Smoking_detail = row.Smoking_detail
            .Drinking_flag = row.Drinking_flag
            .Drinking_detail = row.Drinking_detail
            .Infection_name1 = row.Infection_name1
            .Infection_name2 = row.Infection_name2
            .Infection_name3 = row.Infection_name3
            .Allergy_name1 = row.Allergy_name1
            .Allergy_name2 = row.Allergy_name2
            .Allergy_name3 = row.Allergy_name3
            .Infection_remarks = row.Infection_remarks
            .Medical_history = row.Medical_history
            .Other_clinic_time_1 = row.Other_clinic_time_1
            .Other_clinic_content_1 = row.Other_clinic_content_1
            .Other_clinic_time_2 = row.Other_clinic_time_2
            .Other_clinic_content_2 = row.Other_clinic_content_2
            .Staff_job_name1 = row.Staff_job_name1
            .Staff_name1 = row.Staff_name1
            .Staff_job_name2 = row.Staff_job_name2
            .Staff_name2 = row.Staff_name2
            .Reception_date = row.Reception_date
            .Patient_pconnect_id = row.Patient_pconnect_id
            .Patient_pconnect_create_date = row.Patient_pconnect_create_date
            .Foreigner_flag = row.Foreigner_flag
            .Monitor_flag = row.Monitor_flag
            .Base_id = row.Base_id
            .Create_date = row.Create_date
            .Create_user_id = row.Create_user_id
            .Update_date = row.Update_date
            .Update_user_id = row.Update_user_id
            ' The object carries the row's Data_state rather than a fresh one.
            .Data_state = row.Data_state
        End With

    End Sub

#End Region

#Region "主要メソッド"

    ''' <summary>
    ''' 内部初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializeClass()
        'コンストラクタの最後で呼ぶことでオブジェクトの初期状態を定義します。

    End Sub
#End Region

    ''' <summary>
    ''' プロパティ指定コンストラクタ（施術・商品の階層名称付き）
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal account_line_id As Integer, _
                   ByVal account_id As Integer, _
                   ByVal patient_id As Integer, _
                   ByVal medical_no As String, _
                   ByVal patient_name As String, _
                   ByVal pay_date As DateTime, _
                   ByVal account_item_kbn As AccountItemKbn, _
                   ByVal treatment_id As Integer, _
                   ByVal treatment_name As String, _
                   ByVal treatment_p1_name As String, _
                   ByVal treatment_p2_name As String, _
                   ByVal treatment_p3_name As String, _
                   ByVal treatment_p4_name As String, _
                   ByVal treatment_p5_name As String, _
                   ByVal course_id As Integer, _
                   ByVal goods_id As Integer, _
                   ByVal goods_name As String, _
                   ByVal goods_p1_name As String, _
                   ByVal goods_p2_name As String, _
                   ByVal goods_p3_name As String, _
                   ByVal goods_p4_name As String, _
                   ByVal goods_p5_name As String, _
                   ByVal actions_id As Integer, _
                   ByVal actions_name As String, _
                   ByVal quantity As Decimal, _
                   ByVal staff_id As Integer, _
                   ByVal staff2_id As Integer, _
                   ByVal staff_name As String, _
                   ByVal staff2_name As String, _
                   ByVal amount_before As Decimal, _
                   ByVal discount_rate As Decimal, _
                   ByVal discount_amount As Decimal, _
                   ByVal amount As Decimal, _
                   ByVal no_tax_flag As Boolean, _
                   ByVal amount_true As Decimal, _
                   ByVal course_balance As Decimal, _
                   ByVal course_account_kbn As CourseAccountKbn, _
                   ByVal point_flag As Boolean, _
                   ByVal reservation_line_id As Integer, _
                   ByVal analysis_item_id1 As Integer, _
                   ByVal analysis_item_name1 As String, _
                   ByVal analysis_item_id2 As Integer, _
                   ByVal analysis_item_name2 As String, _
                   ByVal patient_name_kana As String, _
                   ByVal marriage_flag As Boolean, _
                   ByVal birth_name As String, _
                   ByVal receipt_name As String, _
                   ByVal sex_kbn As Sex, _
                   ByVal birth_date As Date, _
                   ByVal age As Integer, _
                   ByVal home_phone As String, _
                   ByVal contactable_home_phone_flag As Boolean, _
                   ByVal mobile_phone As String, _
                   ByVal contactable_mobile_phone_flag As Boolean, _
                   ByVal fax As String, _
                   ByVal contactable_fax_flag As Boolean, _
                   ByVal call_by_kbn As CallBy, _
                   ByVal call_by_memo As String, _
                   ByVal mail_personal As String, _
                   ByVal mail_personal_allowed_flag As Boolean, _
                   ByVal mail_mobile As String, _
                   ByVal mail_mobile_allowed_flag As Boolean, _
                   ByVal zip_code_home As String, _
                   ByVal address_home1 As String, _
                   ByVal address_home2 As String, _
                   ByVal dm_home_flag As Boolean, _
                   ByVal other_name As String, _
                   ByVal zip_code_other As String, _
                   ByVal address_other1 As String, _
                   ByVal address_other2 As String, _
                   ByVal dm_other_flag As Boolean, _
                   ByVal first_visit_date As DateTime, _
                   ByVal precautions As String, _
                   ByVal occupation_name As String, _
                   ByVal death_flag As Boolean, _
                   ByVal death_date As Date, _
                   ByVal point_member_flag As Boolean, _
                   ByVal introduce_name As String, _
                   ByVal special_name1 As String, _
                   ByVal special_name2 As String, _
                   ByVal special_name3 As String, _
                   ByVal height As Decimal, _
                   ByVal weight As Decimal, _
                   ByVal blood_rhway_kbn As BloodRhway, _
                   ByVal blood_abway_kbn As BloodAbway, _
                   ByVal smoking_flag As Boolean, _
                   ByVal smoking_detail As String, _
                   ByVal drinking_flag As Boolean, _
                   ByVal drinking_detail As String, _
                   ByVal infection_name1 As String, _
                   ByVal infection_name2 As String, _
                   ByVal infection_name3 As String, _
                   ByVal allergy_name1 As String, _
                   ByVal allergy_name2 As String, _
                   ByVal allergy_name3 As String, _
                   ByVal infection_remarks As String, _
                   ByVal medical_history As String, _
                   ByVal other_clinic_time_1 As String, _
                   ByVal other_clinic_content_1 As String, _
                   ByVal other_clinic_time_2 As String, _
                   ByVal other_clinic_content_2 As String, _
                   ByVal staff_job_name1 As String, _
                   ByVal staff_name1 As String, _
                   ByVal staff_job_name2 As String, _
                   ByVal staff_name2 As String, _
                   ByVal reception_date As Date, _
                   ByVal patient_pconnect_id As Integer, _
                   ByVal patient_pconnect_create_date As DateTime, _
                   ByVal foreigner_flag As Boolean, _
                   ByVal monitor_flag As Boolean, _
                   ByVal base_id As Integer, _
                   ByVal create_date As DateTime, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As DateTime, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As DataState)


        'プロパティ値設定
        With Me
            ' Takes the same values as the first argument constructor, plus ten hierarchy names:
            ' five after treatment_name and five after goods_name. Because the extra arguments
            ' change the count, a call that includes them binds here, and one without them binds
            ' to the first constructor. Like that constructor, this one does not run
            ' InitializeClass.
            .Account_line_id = account_line_id
            .Account_id = account_id
            .Patient_id = patient_id
            .Medical_no = medical_no
            .Patient_name = patient_name
            .Pay_date = pay_date
            .Account_item_kbn = account_item_kbn
            .Treatment_id = treatment_id
            .Treatment_name = treatment_name
            ' Hierarchy levels map in numeric order, p1 to p5, each to the property with the same
            ' level. The code gives the levels no meaning beyond that order, and empty levels are
            ' stored as passed.
            .Treatment_p1_name = treatment_p1_name
            .Treatment_p2_name = treatment_p2_name
            .Treatment_p3_name = treatment_p3_name
            .Treatment_p4_name = treatment_p4_name
            .Treatment_p5_name = treatment_p5_name
            .Course_id = course_id
            .Goods_id = goods_id
            .Goods_name = goods_name
            ' The goods levels follow the same p1 to p5 mapping as the treatment levels. In the
            ' argument list they sit between goods_name and actions_id.
            .Goods_p1_name = goods_p1_name
            .Goods_p2_name = goods_p2_name
            .Goods_p3_name = goods_p3_name
            .Goods_p4_name = goods_p4_name
            .Goods_p5_name = goods_p5_name
            ' From actions_id on, the argument order and assignments match the first argument
            ' constructor. A change to one should be repeated in the other and in the row
            ' constructor.
            .Actions_id = actions_id
            .Actions_name = actions_name
            .Quantity = quantity
            .Staff_id = staff_id
            .Staff2_id = staff2_id
            .Staff_name = staff_name
            .Staff2_name = staff2_name
            .Amount_before = amount_before
            .Discount_rate = discount_rate
            .Discount_amount = discount_amount
            .Amount = amount
            .No_tax_flag = no_tax_flag
            .Amount_true = amount_true
            .Course_balance = course_balance
            .Course_account_kbn = course_account_kbn
            .Point_flag = point_flag
            .Reservation_line_id = reservation_line_id
            .Analysis_item_id1 = analysis_item_id1
            .Analysis_item_name1 = analysis_item_name1
            .Analysis_item_id2 = analysis_item_id2
            .Analysis_item_name2 = analysis_item_name2
            .Patient_name_kana = patient_name_kana
            .Marriage_flag = marriage_flag
            .Birth_name = birth_name
            .Receipt_name = receipt_name
            .Sex_kbn = sex_kbn
            .Birth_date = birth_date
            .Age = age
            .Home_phone = home_phone
            .Contactable_home_phone_flag = contactable_home_phone_flag
            .Mobile_phone = mobile_phone
            .Contactable_mobile_phone_flag = contactable_mobile_phone_flag
            .Fax = fax
            .Contactable_fax_flag = contactable_fax_flag
            .Call_by_kbn = call_by_kbn
            .Call_by_memo = call_by_memo
            .Mail_personal = mail_personal
            .Mail_personal_allowed_flag = mail_personal_allowed_flag
            .Mail_mobile = mail_mobile
            .Mail_mobile_allowed_flag = mail_mobile_allowed_flag
            .Zip_code_home = zip_code_home
            .Address_home1 = address_home1
            .Address_home2 = address_home2
            .Dm_home_flag = dm_home_flag
            .Other_name = other_name
            .Zip_code_other = zip_code_other
            .Address_other1 = address_other1
            .Address_other2 = address_other2
            .Dm_other_flag = dm_other_flag
            .First_visit_date = first_visit_date
            .Precautions = precautions
            .Occupation_name = occupation_name
            .Death_flag = death_flag
            .Death_date = death_date
            .Point_member_flag = point_member_flag
            .Introduce_name = introduce_name
            .Special_name1 = special_name1
            .Special_name2 = special_name2
            .Special_name3 = special_name3
            .Height = height
            .Weight = weight
            .Blood_rhway_kbn = blood_rhway_kbn
            .Blood_abway_kbn = blood_abway_kbn
            .Smoking_flag = smoking_flag
            .Smoking_detail = smoking_detail
            .Drinking_flag = drinking_flag
            .Drinking_detail = drinking_detail
            .Infection_name1 = infection_name1
            .Infection_name2 = infection_name2
            .Infection_name3 = infection_name3
            .Allergy_name1 = allergy_name1
            .Allergy_name2 = allergy_name2
            .Allergy_name3 = allergy_name3
            .Infection_remarks = infection_remarks
            .Medical_history = medical_history
            .Other_clinic_time_1 = other_clinic_time_1
            .Other_clinic_content_1 = other_clinic_content_1
            .Other_clinic_time_2 = other_clinic_time_2
            .Other_clinic_content_2 = other_clinic_content_2
            .Staff_job_name1 = staff_job_name1
            .Staff_name1 = staff_name1
            .Staff_job_name2 = staff_job_name2
            .Staff_name2 = staff_name2
            .Reception_date = reception_date
            .Patient_pconnect_id = patient_pconnect_id
            .Patient_pconnect_create_date = patient_pconnect_create_date
            .Foreigner_flag = foreigner_flag
            .Monitor_flag = monitor_flag
            .Base_id = base_id
            .Create_date = create_date
            .Create_user_id = create_user_id
            .Update_date = update_date
            .Update_user_id = update_user_id
            ' Data_state is again copied from the argument, so a caller creating objects through
            ' this overload must pass the state itself.
            .Data_state = data_state
        End With

    End Sub

#Region "メソッド"

#End Region


End Class
End Namespace
