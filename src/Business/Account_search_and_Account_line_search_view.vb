Namespace Business
    
    ''' <summary>
    ''' One object per row of the combined sale and sale-line view: sale header values, patient
    ''' details and one sale line. The attribute label and VisibleEnum.Show are literal values read
    ''' through BusinessObjectPropertyAttribute, so renaming the class does not change the label.
    ''' </summary>
    <BusinessObjectProperty(0, "売上&売上明細", BusinessObjectPropertyAttribute.VisibleEnum.Show)>  _
    Public Class Account_search_and_Account_line_search_view
        Inherits FENDAZA.Models.Account_search_and_Account_line_search_view
        
        ''' <summary>
        ''' Only this constructor runs InitializeClass, so setup placed there will not apply to
        ''' objects built with either value constructor.
        ''' </summary>
        Public Sub New()
            ' MyBase.New must be the first statement of a Visual Basic constructor. So the base
            ' type's own setup has already run by the time InitializeClass is called on the next
            ' line.
            MyBase.New
            ' Runs after base construction, so anything placed in InitializeClass sees the base
            ' defaults and can override them. It is currently empty, so objects from this
            ' constructor hold only what the base constructor set until callers assign properties.
            InitializeClass
        End Sub
        
        ''' <summary>
        ''' Overload that takes insurance_kbn but none of the treatment or goods p1 to p5 names.
        ''' Treatment_p1_name to Treatment_p5_name and Goods_p1_name to Goods_p5_name therefore keep
        ''' whatever the base constructor gave them. Arguments are positional, and long runs share a
        ''' type (Decimal amounts, Boolean flags, String names and phones). A swapped pair inside
        ''' such a run compiles and stores values in the wrong properties.
        ''' </summary>
        Public Sub New(ByVal account_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal pay_date As Date, ByVal pay_time As String, ByVal advertise_id As Integer, ByVal advertise_name As String, ByVal accounting_unit_id As Integer, ByVal accounting_unit_name As String, ByVal discount_id As Integer, ByVal discount_name As String, ByVal amount_total_at As Decimal, ByVal amount_total_tax As Decimal, ByVal amount_total As Decimal, ByVal amount_total_at_true As Decimal, ByVal amount_total_tax_true As Decimal, ByVal amount_total_true As Decimal, ByVal course_balance_total As Decimal, ByVal amount_deposit As Decimal, ByVal amount_receipt_uncollect As Decimal, ByVal amount_add_tax As Decimal, ByVal amount_receipt_all As Decimal, ByVal amount_cash As Decimal, ByVal amount_point_appropriation As Decimal, ByVal amount_bank As Decimal, ByVal amount_deposit_appropriation_cash As Decimal, ByVal amount_deposit_appropriation_bank As Decimal, ByVal amount_deposit_appropriation_card As Decimal, ByVal amount_card_total As Decimal, ByVal uncollect_payment_date As Date, ByVal amount_uncollect As Decimal, ByVal amount_pay_all As Decimal, ByVal point_add_flag As Boolean, ByVal introduce_point_flag As Boolean, ByVal birthmonth_point_flag As Boolean, ByVal insurance_kbn As FENDAZA.Common.Enums.InsuranceKbn, ByVal tempreg_flag As Boolean, ByVal print_receipt_flag As Boolean, ByVal remarks As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As FENDAZA.Common.Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal foreigner_flag As Boolean, ByVal monitor_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState, ByVal account_line_id As Integer, ByVal account_item_kbn As FENDAZA.Common.Enums.AccountItemKbn, ByVal treatment_id As Integer, ByVal treatment_name As String, ByVal course_id As Integer, ByVal goods_id As Integer, ByVal goods_name As String, ByVal actions_id As Integer, ByVal actions_name As String, ByVal quantity As Decimal, ByVal staff_id As Integer, ByVal staff2_id As Integer, ByVal staff_name As String, ByVal staff2_name As String, ByVal amount_before As Decimal, ByVal discount_rate As Decimal, ByVal discount_amount As Decimal, ByVal amount As Decimal, ByVal no_tax_flag As Boolean, ByVal amount_true As Decimal, ByVal course_balance As Decimal, ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn, ByVal point_flag As Boolean, ByVal reservation_line_id As Integer, ByVal analysis_item_id1 As Integer, ByVal analysis_item_name1 As String, ByVal analysis_item_id2 As Integer, ByVal analysis_item_name2 As String)
            ' The base constructor runs first, and every assignment below overwrites its defaults.
            ' Any property that this overload does not assign keeps whatever the base constructor
            ' left there.
            MyBase.New
            ' Visual Basic names ignore case, so each parameter such as account_id hides the
            ' property of the same name inside this body. The Me. qualifier is what makes the left
            ' side the property. Without it, the line would assign the parameter to itself and
            ' leave the property at its base value, and it would still compile.
            Me.Account_id = account_id
            Me.Patient_id = patient_id
            Me.Medical_no = medical_no
            Me.Patient_name = patient_name
            ' Pay_date is a Date and Pay_time is a separate String. They are assigned
            ' independently and never combined or parsed here, so a time string in any format is
            ' accepted as passed.
            Me.Pay_date = pay_date
            Me.Pay_time = pay_time
            ' Each id and name pair, here and for accounting unit and discount, comes straight
            ' from the arguments. Nothing looks the name up from the id, so a pair can disagree,
            ' for example advertise_id 5 with the name of a different advertiser.
            Me.Advertise_id = advertise_id
            Me.Advertise_name = advertise_name
            Me.Accounting_unit_id = accounting_unit_id
            Me.Accounting_unit_name = accounting_unit_name
            ' Discount_id and Discount_name sit with the sale header values. The line-level
            ' Discount_rate and Discount_amount further down are separate arguments, and neither
            ' pair is derived from the other here.
            Me.Discount_id = discount_id
            Me.Discount_name = discount_name
            ' Header totals, tax figures and payment breakdowns are stored exactly as passed.
            ' Nothing here sums them from sale lines or checks them against each other, so callers
            ' supply consistent figures.
            Me.Amount_total_at = amount_total_at
            Me.Amount_total_tax = amount_total_tax
            Me.Amount_total = amount_total
            Me.Amount_total_at_true = amount_total_at_true
            Me.Amount_total_tax_true = amount_total_tax_true
            Me.Amount_total_true = amount_total_true
            ' Course_balance_total is a header figure and Course_balance is a line figure,
            ' assigned later. Both are taken from arguments, so a total of 30000 with a line
            ' balance of 50000 is accepted unchanged.
            Me.Course_balance_total = course_balance_total
            Me.Amount_deposit = amount_deposit
            Me.Amount_receipt_uncollect = amount_receipt_uncollect
            Me.Amount_add_tax = amount_add_tax
            Me.Amount_receipt_all = amount_receipt_all
            ' Cash, point, bank and card figures are assigned one by one. Passing amount_cash 3000
            ' and amount_bank 2000 with amount_receipt_all 4000 leaves all three exactly as given.
            Me.Amount_cash = amount_cash
            Me.Amount_point_appropriation = amount_point_appropriation
            Me.Amount_bank = amount_bank
            Me.Amount_deposit_appropriation_cash = amount_deposit_appropriation_cash
            Me.Amount_deposit_appropriation_bank = amount_deposit_appropriation_bank
            Me.Amount_deposit_appropriation_card = amount_deposit_appropriation_card
            Me.Amount_card_total = amount_card_total
            ' Uncollect_payment_date is a value-type Date, so it holds a value even when
            ' amount_uncollect is 0. Any code reading it has to decide from the amounts whether
            ' the date means anything.
            Me.Uncollect_payment_date = uncollect_payment_date
            Me.Amount_uncollect = amount_uncollect
            Me.Amount_pay_all = amount_pay_all
            ' Point_add_flag, Introduce_point_flag and Birthmonth_point_flag are three independent
            ' Booleans, and the line-level Point_flag is a fourth. Any combination, including all
            ' True, is assigned without a check.
            Me.Point_add_flag = point_add_flag
            Me.Introduce_point_flag = introduce_point_flag
            Me.Birthmonth_point_flag = birthmonth_point_flag
            Me.Tempreg_flag = tempreg_flag
            Me.Print_receipt_flag = print_receipt_flag
            Me.Remarks = remarks
            ' Patient_name_kana, Birth_name and Receipt_name are separate strings from
            ' Patient_name. None is filled in from another when it is Nothing or empty.
            Me.Patient_name_kana = patient_name_kana
            Me.Marriage_flag = marriage_flag
            Me.Birth_name = birth_name
            Me.Receipt_name = receipt_name
            ' Enum arguments such as Sex_kbn, Call_by_kbn and the blood types are assigned without
            ' a check. A value cast from an integer that is not a defined member of the enum is
            ' kept as is.
            Me.Sex_kbn = sex_kbn
            ' Birth_date and Age are stored independently. Age is not computed from Birth_date
            ' here, and nothing checks that they agree.
            Me.Birth_date = birth_date
            ' Integer and Decimal arguments passed as Nothing become zero, so a zero id or amount
            ' cannot be told apart from one that was not supplied.
            Me.Age = age
            ' Each phone, fax and mail value is paired with its own flag, and the two are assigned
            ' separately. A flag of True with an empty number, or a number with the flag False, is
            ' accepted.
            Me.Home_phone = home_phone
            Me.Contactable_home_phone_flag = contactable_home_phone_flag
            Me.Mobile_phone = mobile_phone
            Me.Contactable_mobile_phone_flag = contactable_mobile_phone_flag
            Me.Fax = fax
            Me.Contactable_fax_flag = contactable_fax_flag
            ' Call_by_memo is free text kept next to Call_by_kbn. Nothing here requires the memo
            ' to be set, or left empty, for any particular Call_by_kbn value.
            Me.Call_by_kbn = call_by_kbn
            Me.Call_by_memo = call_by_memo
            Me.Mail_personal = mail_personal
            Me.Mail_personal_allowed_flag = mail_personal_allowed_flag
            Me.Mail_mobile = mail_mobile
            Me.Mail_mobile_allowed_flag = mail_mobile_allowed_flag
            ' The home address block and the other address block below it each carry their own zip
            ' code, two address lines and direct-mail flag. Dm_home_flag and Dm_other_flag can
            ' both be True, and nothing checks that the matching address is filled.
            Me.Zip_code_home = zip_code_home
            Me.Address_home1 = address_home1
            Me.Address_home2 = address_home2
            Me.Dm_home_flag = dm_home_flag
            Me.Other_name = other_name
            Me.Zip_code_other = zip_code_other
            Me.Address_other1 = address_other1
            Me.Address_other2 = address_other2
            Me.Dm_other_flag = dm_other_flag
            ' First_visit_date, Reception_date and Patient_pconnect_create_date are value-type
            ' Dates. Passing Nothing stores Date's default value rather than a null.
            Me.First_visit_date = first_visit_date
            Me.Precautions = precautions
            Me.Occupation_name = occupation_name
            ' Death_flag and Death_date are stored independently. Date cannot hold a null, so
            ' Death_date always has a value even when Death_flag is False.
            Me.Death_flag = death_flag
            Me.Death_date = death_date
            Me.Point_member_flag = point_member_flag
            Me.Introduce_name = introduce_name
            Me.Special_name1 = special_name1
            Me.Special_name2 = special_name2
            Me.Special_name3 = special_name3
            ' Height and Weight are Decimals taken as passed. No unit conversion or range check is
            ' done here, so 0, a negative value or a value with swapped meaning is kept.
            Me.Height = height
            Me.Weight = weight
            Me.Blood_rhway_kbn = blood_rhway_kbn
            Me.Blood_abway_kbn = blood_abway_kbn
            ' Smoking_flag and Drinking_flag are independent of their detail strings. A False flag
            ' with detail text, or a True flag with none, is assigned as given.
            Me.Smoking_flag = smoking_flag
            Me.Smoking_detail = smoking_detail
            Me.Drinking_flag = drinking_flag
            Me.Drinking_detail = drinking_detail
            ' Infections and allergies each have exactly three fixed slots. Nothing here moves
            ' entries to fill gaps, so slot 1 can be empty while slot 3 is set.
            Me.Infection_name1 = infection_name1
            Me.Infection_name2 = infection_name2
            Me.Infection_name3 = infection_name3
            Me.Allergy_name1 = allergy_name1
            Me.Allergy_name2 = allergy_name2
            Me.Allergy_name3 = allergy_name3
            Me.Infection_remarks = infection_remarks
            Me.Medical_history = medical_history
            ' The other-clinic time values are Strings, not Dates, so any text is accepted. Each
            ' time is paired positionally with its content string.
            Me.Other_clinic_time_1 = other_clinic_time_1
            Me.Other_clinic_content_1 = other_clinic_content_1
            Me.Other_clinic_time_2 = other_clinic_time_2
            Me.Other_clinic_content_2 = other_clinic_content_2
            ' Staff_job_name1 and Staff_name1 through Staff_job_name2 and Staff_name2 belong to
            ' the patient values. The sale line has its own Staff_id, Staff2_id, Staff_name and
            ' Staff2_name further down, and the two sets are not linked here.
            Me.Staff_job_name1 = staff_job_name1
            Me.Staff_name1 = staff_name1
            Me.Staff_job_name2 = staff_job_name2
            Me.Staff_name2 = staff_name2
            Me.Reception_date = reception_date
            ' Patient_pconnect_id and its create date arrive as separate arguments. A zero id with
            ' a real-looking date, or the reverse, is assigned without comment.
            Me.Patient_pconnect_id = patient_pconnect_id
            Me.Patient_pconnect_create_date = patient_pconnect_create_date
            Me.Foreigner_flag = foreigner_flag
            Me.Monitor_flag = monitor_flag
            Me.Base_id = base_id
            ' Creation and update dates and user ids come only from the arguments. This
            ' constructor fills in no current time or current user.
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Data_state is taken from the caller; this constructor does not choose a state
            ' itself.
            Me.Data_state = data_state
            ' Each object holds one sale line's values next to a full copy of the sale header. If
            ' several objects share one Account_id, the header totals repeat on each of them. A
            ' sale with Amount_total 10000 spread over three objects adds up to 30000 if the
            ' totals are summed across rows.
            Me.Account_line_id = account_line_id
            ' Treatment, goods and action ids and names are all assigned, whatever
            ' Account_item_kbn says. Nothing here clears the ones that do not match the item kind.
            Me.Account_item_kbn = account_item_kbn
            Me.Treatment_id = treatment_id
            Me.Treatment_name = treatment_name
            Me.Course_id = course_id
            Me.Goods_id = goods_id
            Me.Goods_name = goods_name
            Me.Actions_id = actions_id
            Me.Actions_name = actions_name
            ' Quantity is a Decimal, so fractional quantities such as 0.5 are accepted. Zero or
            ' negative values are not rejected here.
            Me.Quantity = quantity
            Me.Staff_id = staff_id
            Me.Staff2_id = staff2_id
            Me.Staff_name = staff_name
            Me.Staff2_name = staff2_name
            ' Amount_before, Discount_rate, Discount_amount, Amount and Amount_true are all taken
            ' from arguments. None is derived from the others here, so changing one figure does
            ' not update the rest.
            Me.Amount_before = amount_before
            ' Discount_rate is assigned without any scale being assumed or checked. For example,
            ' amount_before 10000, discount_amount 1000 and amount 9500 are all kept unchanged
            ' even though they do not reconcile.
            Me.Discount_rate = discount_rate
            Me.Discount_amount = discount_amount
            Me.Amount = amount
            ' No_tax_flag is assigned alongside Amount and Amount_true but does not alter either
            ' of them here. Any tax-dependent difference has to be present in the figures the
            ' caller passes.
            Me.No_tax_flag = no_tax_flag
            Me.Amount_true = amount_true
            Me.Course_balance = course_balance
            Me.Course_account_kbn = course_account_kbn
            Me.Point_flag = point_flag
            ' Reservation_line_id and the analysis item ids are plain Integers. Nothing here
            ' checks that they refer to existing records or that each name matches its id.
            Me.Reservation_line_id = reservation_line_id
            ' The two analysis slots are filled positionally as id and name pairs, so
            ' analysis_item_id1 always goes with analysis_item_name1. Either slot may be set
            ' without the other.
            Me.Analysis_item_id1 = analysis_item_id1
            Me.Analysis_item_name1 = analysis_item_name1
            Me.Analysis_item_id2 = analysis_item_id2
            Me.Analysis_item_name2 = analysis_item_name2
        End Sub
        
        ''' <summary>
        ''' Overload that also takes the five treatment and five goods p1 to p5 names and has no
        ''' insurance_kbn. The two value overloads differ in parameter count and types, so a call
        ''' with a misplaced or missing argument may bind to the other overload or fail to compile.
        ''' Neither overload calls InitializeClass.
        ''' </summary>
        Public Sub New(ByVal account_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal pay_date As Date, ByVal pay_time As String, ByVal advertise_id As Integer, ByVal advertise_name As String, ByVal accounting_unit_id As Integer, ByVal accounting_unit_name As String, ByVal discount_id As Integer, ByVal discount_name As String, ByVal amount_total_at As Decimal, ByVal amount_total_tax As Decimal, ByVal amount_total As Decimal, ByVal amount_total_at_true As Decimal, ByVal amount_total_tax_true As Decimal, ByVal amount_total_true As Decimal, ByVal course_balance_total As Decimal, ByVal amount_deposit As Decimal, ByVal amount_receipt_uncollect As Decimal, ByVal amount_add_tax As Decimal, ByVal amount_receipt_all As Decimal, ByVal amount_cash As Decimal, ByVal amount_point_appropriation As Decimal, ByVal amount_bank As Decimal, ByVal amount_deposit_appropriation_cash As Decimal, ByVal amount_deposit_appropriation_bank As Decimal, ByVal amount_deposit_appropriation_card As Decimal, ByVal amount_card_total As Decimal, ByVal uncollect_payment_date As Date, ByVal amount_uncollect As Decimal, ByVal amount_pay_all As Decimal, ByVal point_add_flag As Boolean, ByVal introduce_point_flag As Boolean, ByVal birthmonth_point_flag As Boolean, ByVal tempreg_flag As Boolean, ByVal print_receipt_flag As Boolean, ByVal remarks As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As FENDAZA.Common.Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal foreigner_flag As Boolean, ByVal monitor_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState, ByVal account_line_id As Integer, ByVal account_item_kbn As FENDAZA.Common.Enums.AccountItemKbn, ByVal treatment_id As Integer, ByVal treatment_name As String, ByVal treatment_p1_name As String, ByVal treatment_p2_name As String, ByVal treatment_p3_name As String, ByVal treatment_p4_name As String, ByVal treatment_p5_name As String, ByVal course_id As Integer, ByVal goods_id As Integer, ByVal goods_name As String, ByVal goods_p1_name As String, ByVal goods_p2_name As String, ByVal goods_p3_name As String, ByVal goods_p4_name As String, ByVal goods_p5_name As String, ByVal actions_id As Integer, ByVal actions_name As String, ByVal quantity As Decimal, ByVal staff_id As Integer, ByVal staff2_id As Integer, ByVal staff_name As String, ByVal staff2_name As String, ByVal amount_before As Decimal, ByVal discount_rate As Decimal, ByVal discount_amount As Decimal, ByVal amount As Decimal, ByVal no_tax_flag As Boolean, ByVal amount_true As Decimal, ByVal course_balance As Decimal, ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn, ByVal point_flag As Boolean, ByVal reservation_line_id As Integer, ByVal analysis_item_id1 As Integer, ByVal analysis_item_name1 As String, ByVal analysis_item_id2 As Integer, ByVal analysis_item_name2 As String)
            ' As in the other value overload, the base constructor runs first, and InitializeClass
            ' is not called from this body.
            MyBase.New
            ' This body repeats the other overload's assignments in the same order but is a
            ' separate copy. A new property has to be added to both parameter lists and both
            ' bodies, or one overload will leave it at its base value.
            Me.Account_id = account_id
            Me.Patient_id = patient_id
            Me.Medical_no = medical_no
            Me.Patient_name = patient_name
            Me.Pay_date = pay_date
            Me.Pay_time = pay_time
            Me.Advertise_id = advertise_id
            Me.Advertise_name = advertise_name
            Me.Accounting_unit_id = accounting_unit_id
            Me.Accounting_unit_name = accounting_unit_name
            Me.Discount_id = discount_id
            Me.Discount_name = discount_name
            Me.Amount_total_at = amount_total_at
            Me.Amount_total_tax = amount_total_tax
            Me.Amount_total = amount_total
            Me.Amount_total_at_true = amount_total_at_true
            Me.Amount_total_tax_true = amount_total_tax_true
            Me.Amount_total_true = amount_total_true
            Me.Course_balance_total = course_balance_total
            Me.Amount_deposit = amount_deposit
            Me.Amount_receipt_uncollect = amount_receipt_uncollect
            Me.Amount_add_tax = amount_add_tax
            Me.Amount_receipt_all = amount_receipt_all
            Me.Amount_cash = amount_cash
            Me.Amount_point_appropriation = amount_point_appropriation
            Me.Amount_bank = amount_bank
            Me.Amount_deposit_appropriation_cash = amount_deposit_appropriation_cash
            Me.Amount_deposit_appropriation_bank = amount_deposit_appropriation_bank
            Me.Amount_deposit_appropriation_card = amount_deposit_appropriation_card
            Me.Amount_card_total = amount_card_total
            Me.Uncollect_payment_date = uncollect_payment_date
            Me.Amount_uncollect = amount_uncollect
            Me.Amount_pay_all = amount_pay_all
            Me.Point_add_flag = point_add_flag
            Me.Introduce_point_flag = introduce_point_flag
            Me.Birthmonth_point_flag = birthmonth_point_flag
            ' This parameter list has no insurance_kbn, so tempreg_flag comes directly after
            ' birthmonth_point_flag. An argument list written for the other overload shifts by one
            ' position from here on.
            Me.Tempreg_flag = tempreg_flag
            Me.Print_receipt_flag = print_receipt_flag
            Me.Remarks = remarks
            Me.Patient_name_kana = patient_name_kana
            Me.Marriage_flag = marriage_flag
            Me.Birth_name = birth_name
            Me.Receipt_name = receipt_name
            Me.Sex_kbn = sex_kbn
            Me.Birth_date = birth_date
            Me.Age = age
            Me.Home_phone = home_phone
            Me.Contactable_home_phone_flag = contactable_home_phone_flag
            Me.Mobile_phone = mobile_phone
            Me.Contactable_mobile_phone_flag = contactable_mobile_phone_flag
            Me.Fax = fax
            Me.Contactable_fax_flag = contactable_fax_flag
            Me.Call_by_kbn = call_by_kbn
            Me.Call_by_memo = call_by_memo
            Me.Mail_personal = mail_personal
            Me.Mail_personal_allowed_flag = mail_personal_allowed_flag
            Me.Mail_mobile = mail_mobile
            Me.Mail_mobile_allowed_flag = mail_mobile_allowed_flag
            Me.Zip_code_home = zip_code_home
            Me.Address_home1 = address_home1
            Me.Address_home2 = address_home2
            Me.Dm_home_flag = dm_home_flag
            Me.Other_name = other_name
            Me.Zip_code_other = zip_code_other
            Me.Address_other1 = address_other1
            Me.Address_other2 = address_other2
            Me.Dm_other_flag = dm_other_flag
            Me.First_visit_date = first_visit_date
            Me.Precautions = precautions
            Me.Occupation_name = occupation_name
            Me.Death_flag = death_flag
            Me.Death_date = death_date
            Me.Point_member_flag = point_member_flag
            Me.Introduce_name = introduce_name
            Me.Special_name1 = special_name1
            Me.Special_name2 = special_name2
            Me.Special_name3 = special_name3
            Me.Height = height
            Me.Weight = weight
            Me.Blood_rhway_kbn = blood_rhway_kbn
            Me.Blood_abway_kbn = blood_abway_kbn
            Me.Smoking_flag = smoking_flag
            Me.Smoking_detail = smoking_detail
            Me.Drinking_flag = drinking_flag
            Me.Drinking_detail = drinking_detail
            Me.Infection_name1 = infection_name1
            Me.Infection_name2 = infection_name2
            Me.Infection_name3 = infection_name3
            Me.Allergy_name1 = allergy_name1
            Me.Allergy_name2 = allergy_name2
            Me.Allergy_name3 = allergy_name3
            Me.Infection_remarks = infection_remarks
            Me.Medical_history = medical_history
            Me.Other_clinic_time_1 = other_clinic_time_1
            Me.Other_clinic_content_1 = other_clinic_content_1
            Me.Other_clinic_time_2 = other_clinic_time_2
            Me.Other_clinic_content_2 = other_clinic_content_2
            Me.Staff_job_name1 = staff_job_name1
            Me.Staff_name1 = staff_name1
            Me.Staff_job_name2 = staff_job_name2
            Me.Staff_name2 = staff_name2
            Me.Reception_date = reception_date
            Me.Patient_pconnect_id = patient_pconnect_id
            Me.Patient_pconnect_create_date = patient_pconnect_create_date
            Me.Foreigner_flag = foreigner_flag
            Me.Monitor_flag = monitor_flag
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
            Me.Account_line_id = account_line_id
            Me.Account_item_kbn = account_item_kbn
            Me.Treatment_id = treatment_id
            ' Treatment_name is followed by the five treatment p1 to p5 names, six consecutive
            ' Strings. A name passed one slot early or late still compiles and lands in the
            ' neighbouring property.
            Me.Treatment_name = treatment_name
            ' Set only by the overload that takes the p1 to p5 names. Objects from the other
            ' overload leave these five treatment names and the five goods names at their base
            ' values.
            Me.Treatment_p1_name = treatment_p1_name
            Me.Treatment_p2_name = treatment_p2_name
            Me.Treatment_p3_name = treatment_p3_name
            Me.Treatment_p4_name = treatment_p4_name
            Me.Treatment_p5_name = treatment_p5_name
            ' Course_id lies between the treatment names and the goods names. An Integer at this
            ' position is what separates the two String runs in the argument list.
            Me.Course_id = course_id
            Me.Goods_id = goods_id
            Me.Goods_name = goods_name
            ' Goods_name and the five goods p1 to p5 names form another run of six Strings. The
            ' same positional caution applies as for the treatment names.
            Me.Goods_p1_name = goods_p1_name
            Me.Goods_p2_name = goods_p2_name
            Me.Goods_p3_name = goods_p3_name
            Me.Goods_p4_name = goods_p4_name
            Me.Goods_p5_name = goods_p5_name
            Me.Actions_id = actions_id
            Me.Actions_name = actions_name
            Me.Quantity = quantity
            Me.Staff_id = staff_id
            Me.Staff2_id = staff2_id
            Me.Staff_name = staff_name
            Me.Staff2_name = staff2_name
            ' The line amounts are assigned exactly as in the other overload and are not derived
            ' from each other, so the caller has to pass figures that already reconcile.
            Me.Amount_before = amount_before
            Me.Discount_rate = discount_rate
            Me.Discount_amount = discount_amount
            Me.Amount = amount
            Me.No_tax_flag = no_tax_flag
            Me.Amount_true = amount_true
            Me.Course_balance = course_balance
            Me.Course_account_kbn = course_account_kbn
            Me.Point_flag = point_flag
            ' Reservation_line_id and the analysis item ids and names are assigned last, in the
            ' same order as the other overload. Two objects built from the same values through
            ' either overload differ only in insurance_kbn and the p1 to p5 names.
            Me.Reservation_line_id = reservation_line_id
            Me.Analysis_item_id1 = analysis_item_id1
            Me.Analysis_item_name1 = analysis_item_name1
            Me.Analysis_item_id2 = analysis_item_id2
            Me.Analysis_item_name2 = analysis_item_name2
        End Sub
        
        ''' <summary>
        ''' Empty hook, reached only from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub
    End Class
End Namespace
