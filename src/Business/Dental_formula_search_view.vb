Option Strict On
Option Explicit On

Imports FENDAZA.Schema
Imports FENDAZA.Base
Imports FENDAZA.Common.Enums

Namespace Business
    ''' <summary>
    ''' [歯式検索ビュー]
    ''' </summary>
    <BusinessObjectProperty(0, "歯式", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Class Dental_formula_search_view
        Inherits FENDAZA.Models.Dental_formula_search_view


#Region "Constructors"

        ''' <summary>
        ''' Leaves every property at its type default. Only this constructor runs InitializeClass,
        ''' so setup placed there does not reach the other two constructors.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so anything the inherited model sets up when it is
            ' built is already in place before InitializeClass runs on this object.
            MyBase.New()
            ' InitializeClass has an empty body, so this call changes no state yet. Code added
            ' there will affect objects built with New(), but not those built by the field-value
            ' or row constructors.
            Me.InitializeClass()
        End Sub

        ''' <summary>
        ''' Parameter order differs from Dental_formula. Teeth run 18 down to 11, 21 up to 28, 48
        ''' down to 41, then 31 up to 38, and each Integer value is followed by its _code String.
        ''' Arguments written in Dental_formula's order still compile, because every tooth value is
        ''' Integer and every code is String, but they land on the wrong teeth. Named arguments
        ''' avoid this. Nothing is validated here.
        ''' </summary>
        Public Sub New(ByVal dental_formula_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal examination_date As Date, ByVal tooth_18 As Integer, ByVal tooth_18_code As String, ByVal tooth_17 As Integer, ByVal tooth_17_code As String, ByVal tooth_16 As Integer, ByVal tooth_16_code As String, ByVal tooth_15 As Integer, ByVal tooth_15_code As String, ByVal tooth_14 As Integer, ByVal tooth_14_code As String, ByVal tooth_13 As Integer, ByVal tooth_13_code As String, ByVal tooth_12 As Integer, ByVal tooth_12_code As String, ByVal tooth_11 As Integer, ByVal tooth_11_code As String, ByVal tooth_21 As Integer, ByVal tooth_21_code As String, ByVal tooth_22 As Integer, ByVal tooth_22_code As String, ByVal tooth_23 As Integer, ByVal tooth_23_code As String, ByVal tooth_24 As Integer, ByVal tooth_24_code As String, ByVal tooth_25 As Integer, ByVal tooth_25_code As String, ByVal tooth_26 As Integer, ByVal tooth_26_code As String, ByVal tooth_27 As Integer, ByVal tooth_27_code As String, ByVal tooth_28 As Integer, ByVal tooth_28_code As String, ByVal tooth_48 As Integer, ByVal tooth_48_code As String, ByVal tooth_47 As Integer, ByVal tooth_47_code As String, ByVal tooth_46 As Integer, ByVal tooth_46_code As String, ByVal tooth_45 As Integer, ByVal tooth_45_code As String, ByVal tooth_44 As Integer, ByVal tooth_44_code As String, ByVal tooth_43 As Integer, ByVal tooth_43_code As String, ByVal tooth_42 As Integer, ByVal tooth_42_code As String, ByVal tooth_41 As Integer, ByVal tooth_41_code As String, ByVal tooth_31 As Integer, ByVal tooth_31_code As String, ByVal tooth_32 As Integer, ByVal tooth_32_code As String, ByVal tooth_33 As Integer, ByVal tooth_33_code As String, ByVal tooth_34 As Integer, ByVal tooth_34_code As String, ByVal tooth_35 As Integer, ByVal tooth_35_code As String, ByVal tooth_36 As Integer, ByVal tooth_36_code As String, ByVal tooth_37 As Integer, ByVal tooth_37_code As String, ByVal tooth_38 As Integer, ByVal tooth_38_code As String, ByVal tooth_comment As String, ByVal gum_17_16 As Integer, ByVal gum_17_16_code As String, ByVal gum_11 As Integer, ByVal gum_11_code As String, ByVal gum_26_27 As Integer, ByVal gum_26_27_code As String, ByVal gum_47_46 As Integer, ByVal gum_47_46_code As String, ByVal gum_31 As Integer, ByVal gum_31_code As String, ByVal gum_36_37 As Integer, ByVal gum_36_37_code As String, ByVal gum_comment As String, ByVal doctor_id As Integer, ByVal doctor_name As String, ByVal hygienist_id As Integer, ByVal hygienist_name As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As BloodRhway, ByVal blood_abway_kbn As BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
            ' This constructor calls only the base constructor and then assigns values. Any
            ' default the base constructor gives a member assigned below is overwritten by the
            ' argument, even when that argument is Nothing or zero.
            MyBase.New()
            ' Visual Basic names are not case-sensitive, so inside this constructor the bare name
            ' dental_formula_id means the parameter. The Me. prefix is what reaches the inherited
            ' member. Without it, each line would assign a parameter to itself and leave the
            ' member at its default.
            Me.Dental_formula_id = dental_formula_id
            ' Patient_id and Dental_formula_id are plain Integers taken as given. A zero, a
            ' negative number or an id with no matching record is stored without any check.
            Me.Patient_id = patient_id
            ' String arguments are stored exactly as passed. Nothing stays Nothing, an empty
            ' string stays empty, and there is no trimming or length check, so code that reads
            ' Medical_no or Patient_name must handle both Nothing and empty.
            Me.Medical_no = medical_no
            Me.Patient_name = patient_name
            ' Date is a value type, so Examination_date has no empty state. Whatever the caller
            ' passes, including the default value for an unset date, is stored and later reads it
            ' as a real date.
            Me.Examination_date = examination_date
            ' First group, 18 down to 11. Each value is set together with its paired _code string.
            Me.Tooth_18 = tooth_18
            ' Each _code string is stored independently of its Integer partner. Nothing checks
            ' that the pair agrees, so a tooth with a nonzero value and a Nothing code is
            ' accepted.
            Me.Tooth_18_code = tooth_18_code
            Me.Tooth_17 = tooth_17
            Me.Tooth_17_code = tooth_17_code
            Me.Tooth_16 = tooth_16
            Me.Tooth_16_code = tooth_16_code
            Me.Tooth_15 = tooth_15
            Me.Tooth_15_code = tooth_15_code
            Me.Tooth_14 = tooth_14
            Me.Tooth_14_code = tooth_14_code
            Me.Tooth_13 = tooth_13
            Me.Tooth_13_code = tooth_13_code
            Me.Tooth_12 = tooth_12
            Me.Tooth_12_code = tooth_12_code
            Me.Tooth_11 = tooth_11
            Me.Tooth_11_code = tooth_11_code
            ' Second group, 21 up to 28.
            Me.Tooth_21 = tooth_21
            Me.Tooth_21_code = tooth_21_code
            Me.Tooth_22 = tooth_22
            Me.Tooth_22_code = tooth_22_code
            Me.Tooth_23 = tooth_23
            Me.Tooth_23_code = tooth_23_code
            Me.Tooth_24 = tooth_24
            Me.Tooth_24_code = tooth_24_code
            Me.Tooth_25 = tooth_25
            Me.Tooth_25_code = tooth_25_code
            Me.Tooth_26 = tooth_26
            Me.Tooth_26_code = tooth_26_code
            Me.Tooth_27 = tooth_27
            Me.Tooth_27_code = tooth_27_code
            Me.Tooth_28 = tooth_28
            Me.Tooth_28_code = tooth_28_code
            ' Third group, 48 down to 41. This group comes before 31 to 38 here, while in
            ' Dental_formula it comes after.
            Me.Tooth_48 = tooth_48
            Me.Tooth_48_code = tooth_48_code
            Me.Tooth_47 = tooth_47
            Me.Tooth_47_code = tooth_47_code
            Me.Tooth_46 = tooth_46
            Me.Tooth_46_code = tooth_46_code
            Me.Tooth_45 = tooth_45
            Me.Tooth_45_code = tooth_45_code
            Me.Tooth_44 = tooth_44
            Me.Tooth_44_code = tooth_44_code
            Me.Tooth_43 = tooth_43
            Me.Tooth_43_code = tooth_43_code
            Me.Tooth_42 = tooth_42
            Me.Tooth_42_code = tooth_42_code
            Me.Tooth_41 = tooth_41
            Me.Tooth_41_code = tooth_41_code
            ' Last group, 31 up to 38.
            Me.Tooth_31 = tooth_31
            ' The last group counts up from 31, like the second group. Of the four groups, the
            ' first and third count down and the second and fourth count up, so a copied call that
            ' reverses one group moves values across eight teeth.
            Me.Tooth_31_code = tooth_31_code
            Me.Tooth_32 = tooth_32
            Me.Tooth_32_code = tooth_32_code
            Me.Tooth_33 = tooth_33
            Me.Tooth_33_code = tooth_33_code
            Me.Tooth_34 = tooth_34
            Me.Tooth_34_code = tooth_34_code
            Me.Tooth_35 = tooth_35
            Me.Tooth_35_code = tooth_35_code
            Me.Tooth_36 = tooth_36
            Me.Tooth_36_code = tooth_36_code
            Me.Tooth_37 = tooth_37
            Me.Tooth_37_code = tooth_37_code
            Me.Tooth_38 = tooth_38
            Me.Tooth_38_code = tooth_38_code
            ' Counting positions, examination_date is argument 5, and the 32 teeth take two
            ' arguments each, 64 in all, filling arguments 6 to 69. For example, tooth_48 is
            ' argument 38 and tooth_31 is argument 54, which makes tooth_comment argument 70, a
            ' quick check when a call looks shifted.
            Me.Tooth_comment = tooth_comment
            ' The six gum values keep the same order as in Dental_formula, and each carries a
            ' _code string.
            Me.Gum_17_16 = gum_17_16
            ' The gum values use the same value-then-code pairing as the teeth. As with the teeth,
            ' each _code is stored without being compared to its Integer.
            Me.Gum_17_16_code = gum_17_16_code
            Me.Gum_11 = gum_11
            Me.Gum_11_code = gum_11_code
            Me.Gum_26_27 = gum_26_27
            Me.Gum_26_27_code = gum_26_27_code
            Me.Gum_47_46 = gum_47_46
            Me.Gum_47_46_code = gum_47_46_code
            Me.Gum_31 = gum_31
            Me.Gum_31_code = gum_31_code
            Me.Gum_36_37 = gum_36_37
            Me.Gum_36_37_code = gum_36_37_code
            ' The six gum pairs fill arguments 71 to 82. That puts gum_comment at argument 83 and
            ' doctor_id at argument 84.
            Me.Gum_comment = gum_comment
            ' Ids and names are both passed in. This class does not look names up, so an id and a
            ' name that disagree are kept as they are.
            Me.Doctor_id = doctor_id
            Me.Doctor_name = doctor_name
            ' Hygienist_id is set from its own argument, and zero is stored like any other id.
            ' This constructor gives no separate way to record that no hygienist is set.
            Me.Hygienist_id = hygienist_id
            Me.Hygienist_name = hygienist_name
            ' The values from here on are patient details carried by the view. Dental_formula has
            ' no matching properties for them.
            Me.Patient_name_kana = patient_name_kana
            ' Marriage_flag and Birth_name are separate arguments. The flag neither clears nor
            ' fills Birth_name, so any pairing of the two is stored.
            Me.Marriage_flag = marriage_flag
            Me.Birth_name = birth_name
            Me.Receipt_name = receipt_name
            ' A Visual Basic enum member can hold any value of its underlying type, so a number
            ' with no named Sex member is stored as it is. Under Option Strict On, a raw Integer
            ' must be cast to Sex before it can be passed.
            Me.Sex_kbn = sex_kbn
            Me.Birth_date = birth_date
            ' Age is stored as passed and is not recomputed from Birth_date.
            Me.Age = age
            Me.Home_phone = home_phone
            ' Each phone or fax value has its own contactable flag, and each flag is stored
            ' whether or not its number is empty. A True flag beside an empty number is accepted.
            Me.Contactable_home_phone_flag = contactable_home_phone_flag
            Me.Mobile_phone = mobile_phone
            Me.Contactable_mobile_phone_flag = contactable_mobile_phone_flag
            Me.Fax = fax
            Me.Contactable_fax_flag = contactable_fax_flag
            Me.Call_by_kbn = call_by_kbn
            ' Call_by_memo is stored whatever Call_by_kbn holds. The constructor does not tie the
            ' memo to any particular enum value.
            Me.Call_by_memo = call_by_memo
            Me.Mail_personal = mail_personal
            ' The two mail addresses each keep their own allowed flag. A flag set to True is
            ' stored even when its address is Nothing or empty.
            Me.Mail_personal_allowed_flag = mail_personal_allowed_flag
            Me.Mail_mobile = mail_mobile
            Me.Mail_mobile_allowed_flag = mail_mobile_allowed_flag
            ' The home and other addresses are two parallel sets, each with a zip code, two
            ' address lines and a dm flag. They are filled separately, and an empty set is never
            ' filled from the other.
            Me.Zip_code_home = zip_code_home
            Me.Address_home1 = address_home1
            Me.Address_home2 = address_home2
            Me.Dm_home_flag = dm_home_flag
            Me.Other_name = other_name
            Me.Zip_code_other = zip_code_other
            Me.Address_other1 = address_other1
            Me.Address_other2 = address_other2
            Me.Dm_other_flag = dm_other_flag
            ' First_visit_date is not compared with Examination_date or Reception_date. A first
            ' visit later than the examination is stored as given.
            Me.First_visit_date = first_visit_date
            Me.Precautions = precautions
            Me.Occupation_name = occupation_name
            Me.Death_flag = death_flag
            ' Death_date is a non-nullable Date and is set apart from Death_flag. Nothing here
            ' ties the two together, and a Nothing argument becomes Date.MinValue.
            Me.Death_date = death_date
            Me.Point_member_flag = point_member_flag
            Me.Introduce_name = introduce_name
            Me.Special_name1 = special_name1
            Me.Special_name2 = special_name2
            Me.Special_name3 = special_name3
            ' Height and Weight are Decimal values and are stored unrounded.
            Me.Height = height
            Me.Weight = weight
            ' Both blood values are enum-typed. As with Sex_kbn, a number cast to the enum is kept
            ' even if it matches no named member.
            Me.Blood_rhway_kbn = blood_rhway_kbn
            Me.Blood_abway_kbn = blood_abway_kbn
            Me.Smoking_flag = smoking_flag
            Me.Smoking_detail = smoking_detail
            Me.Drinking_flag = drinking_flag
            Me.Drinking_detail = drinking_detail
            ' The infection, allergy and special-name slots are fixed at three each, and the staff
            ' slots at two. There is no list, so empty slots between filled ones are allowed, and
            ' a value beyond the last slot has no member to go into.
            Me.Infection_name1 = infection_name1
            Me.Infection_name2 = infection_name2
            Me.Infection_name3 = infection_name3
            Me.Allergy_name1 = allergy_name1
            Me.Allergy_name2 = allergy_name2
            Me.Allergy_name3 = allergy_name3
            Me.Infection_remarks = infection_remarks
            Me.Medical_history = medical_history
            ' The other-clinic times are Strings, not Dates. Any text is stored without being
            ' parsed, so later code cannot assume these strings hold a valid date.
            Me.Other_clinic_time_1 = other_clinic_time_1
            Me.Other_clinic_content_1 = other_clinic_content_1
            Me.Other_clinic_time_2 = other_clinic_time_2
            Me.Other_clinic_content_2 = other_clinic_content_2
            Me.Staff_job_name1 = staff_job_name1
            Me.Staff_name1 = staff_name1
            Me.Staff_job_name2 = staff_job_name2
            Me.Staff_name2 = staff_name2
            Me.Reception_date = reception_date
            ' Patient_pconnect_id and its create date are stored separately. A zero id with a set
            ' date, or the reverse, is accepted.
            Me.Patient_pconnect_id = patient_pconnect_id
            Me.Patient_pconnect_create_date = patient_pconnect_create_date
            Me.Base_id = base_id
            ' The create and update dates and user ids are copied from the arguments, not stamped
            ' here. An object rebuilt from an existing record keeps that record's audit values.
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Data_state is set last, from the argument. The constructor never picks a state
            ' itself, so a caller building a new record must pass the state it needs.
            Me.Data_state = data_state
        End Sub

        ''' <summary>
        ''' Copies the row in the same order as the field-value constructor. A Nothing row throws
        ''' NullReferenceException on the first read.
        ''' </summary>
        Public Sub New(ByVal row As Dental_formula_search_viewRow)
            ' This constructor does not call InitializeClass, the same as the field-value
            ' constructor. Anything added to InitializeClass later will not reach objects built
            ' from a row.
            MyBase.New()
            ' Each member is read from the row property with the same name. Unlike the positional
            ' constructor, a change in reading order cannot move a value into the wrong member.
            ' With Option Strict On, each row property must convert to its target without
            ' narrowing, or the assignment will not compile.
            Me.Dental_formula_id = row.Dental_formula_id
            Me.Patient_id = row.Patient_id
            Me.Medical_no = row.Medical_no
            Me.Patient_name = row.Patient_name
            Me.Examination_date = row.Examination_date
            ' Tooth columns are read in the view's order, 18 to 11 first, which differs from
            ' Dental_formula.
            Me.Tooth_18 = row.Tooth_18
            Me.Tooth_18_code = row.Tooth_18_code
            Me.Tooth_17 = row.Tooth_17
            Me.Tooth_17_code = row.Tooth_17_code
            Me.Tooth_16 = row.Tooth_16
            Me.Tooth_16_code = row.Tooth_16_code
            Me.Tooth_15 = row.Tooth_15
            Me.Tooth_15_code = row.Tooth_15_code
            Me.Tooth_14 = row.Tooth_14
            Me.Tooth_14_code = row.Tooth_14_code
            Me.Tooth_13 = row.Tooth_13
            Me.Tooth_13_code = row.Tooth_13_code
            Me.Tooth_12 = row.Tooth_12
            Me.Tooth_12_code = row.Tooth_12_code
            Me.Tooth_11 = row.Tooth_11
            Me.Tooth_11_code = row.Tooth_11_code
            Me.Tooth_21 = row.Tooth_21
            Me.Tooth_21_code = row.Tooth_21_code
            Me.Tooth_22 = row.Tooth_22
            Me.Tooth_22_code = row.Tooth_22_code
            Me.Tooth_23 = row.Tooth_23
            Me.Tooth_23_code = row.Tooth_23_code
            Me.Tooth_24 = row.Tooth_24
            Me.Tooth_24_code = row.Tooth_24_code
            Me.Tooth_25 = row.Tooth_25
            Me.Tooth_25_code = row.Tooth_25_code
            Me.Tooth_26 = row.Tooth_26
            Me.Tooth_26_code = row.Tooth_26_code
            Me.Tooth_27 = row.Tooth_27
            Me.Tooth_27_code = row.Tooth_27_code
            Me.Tooth_28 = row.Tooth_28
            Me.Tooth_28_code = row.Tooth_28_code
            Me.Tooth_48 = row.Tooth_48
            Me.Tooth_48_code = row.Tooth_48_code
            Me.Tooth_47 = row.Tooth_47
            Me.Tooth_47_code = row.Tooth_47_code
            Me.Tooth_46 = row.Tooth_46
            Me.Tooth_46_code = row.Tooth_46_code
            Me.Tooth_45 = row.Tooth_45
            Me.Tooth_45_code = row.Tooth_45_code
            Me.Tooth_44 = row.Tooth_44
            Me.Tooth_44_code = row.Tooth_44_code
            Me.Tooth_43 = row.Tooth_43
            Me.Tooth_43_code = row.Tooth_43_code
            Me.Tooth_42 = row.Tooth_42
            Me.Tooth_42_code = row.Tooth_42_code
            Me.Tooth_41 = row.Tooth_41
            Me.Tooth_41_code = row.Tooth_41_code
            Me.Tooth_31 = row.Tooth_31
            Me.Tooth_31_code = row.Tooth_31_code
            Me.Tooth_32 = row.Tooth_32
            Me.Tooth_32_code = row.Tooth_32_code
            Me.Tooth_33 = row.Tooth_33
            Me.Tooth_33_code = row.Tooth_33_code
            Me.Tooth_34 = row.Tooth_34
            Me.Tooth_34_code = row.Tooth_34_code
            Me.Tooth_35 = row.Tooth_35
            Me.Tooth_35_code = row.Tooth_35_code
            Me.Tooth_36 = row.Tooth_36
            Me.Tooth_36_code = row.Tooth_36_code
            Me.Tooth_37 = row.Tooth_37
            Me.Tooth_37_code = row.Tooth_37_code
            Me.Tooth_38 = row.Tooth_38
            Me.Tooth_38_code = row.Tooth_38_code
            ' Tooth_comment is copied after all 64 tooth assignments, the same place it has in the
            ' field-value constructor. Both constructors can then be checked line by line against
            ' each other.
            Me.Tooth_comment = row.Tooth_comment
            Me.Gum_17_16 = row.Gum_17_16
            Me.Gum_17_16_code = row.Gum_17_16_code
            Me.Gum_11 = row.Gum_11
            Me.Gum_11_code = row.Gum_11_code
            Me.Gum_26_27 = row.Gum_26_27
            Me.Gum_26_27_code = row.Gum_26_27_code
            Me.Gum_47_46 = row.Gum_47_46
            Me.Gum_47_46_code = row.Gum_47_46_code
            Me.Gum_31 = row.Gum_31
            Me.Gum_31_code = row.Gum_31_code
            Me.Gum_36_37 = row.Gum_36_37
            Me.Gum_36_37_code = row.Gum_36_37_code
            Me.Gum_comment = row.Gum_comment
            ' The doctor and hygienist names are taken from the row together with their ids. They
            ' reflect what the row held when it was read and are not looked up again, so a name
            ' changed elsewhere later is not picked up.
            Me.Doctor_id = row.Doctor_id
            Me.Doctor_name = row.Doctor_name
            Me.Hygienist_id = row.Hygienist_id
            Me.Hygienist_name = row.Hygienist_name
            Me.Patient_name_kana = row.Patient_name_kana
            Me.Marriage_flag = row.Marriage_flag
            Me.Birth_name = row.Birth_name
            Me.Receipt_name = row.Receipt_name
            Me.Sex_kbn = row.Sex_kbn
            Me.Birth_date = row.Birth_date
            ' Age is copied from the row like every other value. It keeps the value it had when
            ' the row was produced, even if Birth_date now implies a different age.
            Me.Age = row.Age
            Me.Home_phone = row.Home_phone
            Me.Contactable_home_phone_flag = row.Contactable_home_phone_flag
            Me.Mobile_phone = row.Mobile_phone
            Me.Contactable_mobile_phone_flag = row.Contactable_mobile_phone_flag
            Me.Fax = row.Fax
            Me.Contactable_fax_flag = row.Contactable_fax_flag
            Me.Call_by_kbn = row.Call_by_kbn
            Me.Call_by_memo = row.Call_by_memo
            Me.Mail_personal = row.Mail_personal
            Me.Mail_personal_allowed_flag = row.Mail_personal_allowed_flag
            Me.Mail_mobile = row.Mail_mobile
            Me.Mail_mobile_allowed_flag = row.Mail_mobile_allowed_flag
            Me.Zip_code_home = row.Zip_code_home
            Me.Address_home1 = row.Address_home1
            Me.Address_home2 = row.Address_home2
            Me.Dm_home_flag = row.Dm_home_flag
            Me.Other_name = row.Other_name
            Me.Zip_code_other = row.Zip_code_other
            Me.Address_other1 = row.Address_other1
            Me.Address_other2 = row.Address_other2
            Me.Dm_other_flag = row.Dm_other_flag
            Me.First_visit_date = row.First_visit_date
            Me.Precautions = row.Precautions
            Me.Occupation_name = row.Occupation_name
            Me.Death_flag = row.Death_flag
            ' Death_date is copied apart from Death_flag, as in the field-value constructor. A row
            ' whose flag and date disagree gives an object that disagrees in the same way.
            Me.Death_date = row.Death_date
            Me.Point_member_flag = row.Point_member_flag
            Me.Introduce_name = row.Introduce_name
            Me.Special_name1 = row.Special_name1
            Me.Special_name2 = row.Special_name2
            Me.Special_name3 = row.Special_name3
            ' Height and Weight are assigned directly from the row, with no conversion or rounding
            ' in this constructor.
            Me.Height = row.Height
            Me.Weight = row.Weight
            Me.Blood_rhway_kbn = row.Blood_rhway_kbn
            Me.Blood_abway_kbn = row.Blood_abway_kbn
            Me.Smoking_flag = row.Smoking_flag
            Me.Smoking_detail = row.Smoking_detail
            Me.Drinking_flag = row.Drinking_flag
            Me.Drinking_detail = row.Drinking_detail
            Me.Infection_name1 = row.Infection_name1
            Me.Infection_name2 = row.Infection_name2
            Me.Infection_name3 = row.Infection_name3
            Me.Allergy_name1 = row.Allergy_name1
            Me.Allergy_name2 = row.Allergy_name2
            Me.Allergy_name3 = row.Allergy_name3
            Me.Infection_remarks = row.Infection_remarks
            Me.Medical_history = row.Medical_history
            Me.Other_clinic_time_1 = row.Other_clinic_time_1
            Me.Other_clinic_content_1 = row.Other_clinic_content_1
            Me.Other_clinic_time_2 = row.Other_clinic_time_2
            Me.Other_clinic_content_2 = row.Other_clinic_content_2
            Me.Staff_job_name1 = row.Staff_job_name1
            Me.Staff_name1 = row.Staff_name1
            Me.Staff_job_name2 = row.Staff_job_name2
            Me.Staff_name2 = row.Staff_name2
            ' Reception_date is copied alone. It is not checked against Examination_date or
            ' First_visit_date.
            Me.Reception_date = row.Reception_date
            Me.Patient_pconnect_id = row.Patient_pconnect_id
            Me.Patient_pconnect_create_date = row.Patient_pconnect_create_date
            Me.Base_id = row.Base_id
            ' The audit columns come from the row, so the object keeps the row's creation and
            ' update details. Code that saves the object must set the update values itself if they
            ' should change.
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            ' Data_state is taken from the row. The new object starts in whatever state the row
            ' recorded, not in a state chosen here, so code that tracks changes sees the row's
            ' state until it sets a new one.
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Runs only from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub

#End Region


    End Class

End Namespace
