' Extends Models.Account_search_view with constructors that fill one flat record. The record
' carries account amounts alongside the patient's contact, profile and medical fields. It can be
' built empty, from a long positional list of values, or by copying a Schema
' Account_search_viewRow, and the two filled constructors assign the same properties in the same
' order. Unlike AccountDayly, amounts here are Decimal, yes/no values are Boolean, and several
' codes are enums from Common.Enums. No value is derived or validated; each is stored as given.
Option Explicit On

Imports System

Namespace Business
    ''' <summary>
    ''' Marks the class with BusinessObjectPropertyAttribute, passing 0, a label string and
    ''' VisibleEnum.Show, so whatever reads that attribute sees these values for this class.
    ''' AccountDayly, Account_total_view and Account_view carry no such attribute.
    ''' </summary>
    <BusinessObjectProperty(0, "売上", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Class Account_search_view
        Inherits Models.Account_search_view
        ''' <summary>
        ''' Builds an empty instance by running the base constructor and then the InitializeClass
        ''' hook. The other constructors skip the hook.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            InitializeClass()
        End Sub

#Region "Generate from Row"
        ''' <summary>
        ''' Positional list in the same order as the assignments below. Adjacent parameters often
        ''' share a type: the run of Decimal amounts from amount_total_at to amount_card_total, the
        ''' Boolean flags, and the String address lines. A swapped pair therefore compiles and lands
        ''' in the wrong property, and named arguments avoid that. VB inserts the implicit
        ''' MyBase.New() call, and InitializeClass is not run.
        ''' </summary>
        Public Sub New(ByVal account_id As Integer _
            , ByVal patient_id As Integer _
            , ByVal medical_no As String _
            , ByVal patient_name As String _
            , ByVal pay_date As Date _
            , ByVal pay_time As String _
            , ByVal advertise_id As Integer _
            , ByVal advertise_name As String _
            , ByVal accounting_unit_id As Integer _
            , ByVal accounting_unit_name As String _
            , ByVal discount_id As Integer _
            , ByVal discount_name As String _
            , ByVal amount_total_at As Decimal _
            , ByVal amount_total_tax As Decimal _
            , ByVal amount_total As Decimal _
            , ByVal amount_total_at_true As Decimal _
            , ByVal amount_total_tax_true As Decimal _
            , ByVal amount_total_true As Decimal _
            , ByVal course_balance_total As Decimal _
            , ByVal amount_deposit As Decimal _
            , ByVal amount_receipt_uncollect As Decimal _
            , ByVal amount_add_tax As Decimal _
            , ByVal amount_receipt_all As Decimal _
            , ByVal amount_cash As Decimal _
            , ByVal amount_point_appropriation As Decimal _
            , ByVal amount_bank As Decimal _
            , ByVal amount_deposit_appropriation_cash As Decimal _
            , ByVal amount_deposit_appropriation_bank As Decimal _
            , ByVal amount_deposit_appropriation_card As Decimal _
            , ByVal amount_card_total As Decimal _
            , ByVal uncollect_payment_date As Date _
            , ByVal amount_uncollect As Decimal _
            , ByVal amount_pay_all As Decimal _
            , ByVal point_add_flag As Boolean _
            , ByVal introduce_point_flag As Boolean _
            , ByVal birthmonth_point_flag As Boolean _
            , ByVal insurance_kbn As Common.Enums.InsuranceKbn _
            , ByVal tempreg_flag As Boolean _
            , ByVal print_receipt_flag As Boolean _
            , ByVal remarks As String _
            , ByVal patient_name_kana As String _
            , ByVal marriage_flag As Boolean _
            , ByVal birth_name As String _
            , ByVal receipt_name As String _
            , ByVal sex_kbn As Common.Enums.Sex _
            , ByVal birth_date As Date _
            , ByVal age As Integer _
            , ByVal home_phone As String _
            , ByVal contactable_home_phone_flag As Boolean _
            , ByVal mobile_phone As String _
            , ByVal contactable_mobile_phone_flag As Boolean _
            , ByVal fax As String _
            , ByVal contactable_fax_flag As Boolean _
            , ByVal call_by_kbn As Common.Enums.CallBy _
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
            , ByVal occupation_name As String _
            , ByVal death_flag As Boolean _
            , ByVal death_date As Date _
            , ByVal point_member_flag As Boolean _
            , ByVal introduce_name As String _
            , ByVal special_name1 As String _
            , ByVal special_name2 As String _
            , ByVal special_name3 As String _
            , ByVal height As Decimal _
            , ByVal weight As Decimal _
            , ByVal blood_rhway_kbn As Common.Enums.BloodRhway _
            , ByVal blood_abway_kbn As Common.Enums.BloodAbway _
            , ByVal smoking_flag As Boolean _
            , ByVal smoking_detail As String _
            , ByVal drinking_flag As Boolean _
            , ByVal drinking_detail As String _
            , ByVal infection_name1 As String _
            , ByVal infection_name2 As String _
            , ByVal infection_name3 As String _
            , ByVal allergy_name1 As String _
            , ByVal allergy_name2 As String _
            , ByVal allergy_name3 As String _
            , ByVal infection_remarks As String _
            , ByVal medical_history As String _
            , ByVal other_clinic_time_1 As String _
            , ByVal other_clinic_content_1 As String _
            , ByVal other_clinic_time_2 As String _
            , ByVal other_clinic_content_2 As String _
            , ByVal staff_job_name1 As String _
            , ByVal staff_name1 As String _
            , ByVal staff_job_name2 As String _
            , ByVal staff_name2 As String _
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
)
            ' Each assignment needs Me. because VB ignores case. Without it, Account_id =
            ' account_id would read and write only the parameter.
            Me.Account_id = account_id
            Me.Patient_id = patient_id
            Me.Medical_no = medical_no
            Me.Patient_name = patient_name
            ' Pay_date, Birth_date, Death_date and the other Date parameters cannot be null. A
            ' caller passing Nothing stores the default Date of 1 January in year 1, which this
            ' constructor treats like any other date.
            Me.Pay_date = pay_date
            ' Pay_time is a String kept apart from Pay_date. It is stored as text and is not
            ' combined with the Date value.
            Me.Pay_time = pay_time
            Me.Advertise_id = advertise_id
            Me.Advertise_name = advertise_name
            Me.Accounting_unit_id = accounting_unit_id
            Me.Accounting_unit_name = accounting_unit_name
            Me.Discount_id = discount_id
            Me.Discount_name = discount_name
            ' Two families of totals sit side by side: the plain Amount_total values and the
            ' matching _true values. This constructor copies both and applies no rule relating one
            ' to the other.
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
            ' The deposit appropriation arrives split into cash, bank and card parts, stored as
            ' three separate Decimals. None of them is added into Amount_card_total or Amount_cash
            ' here.
            Me.Amount_deposit_appropriation_cash = amount_deposit_appropriation_cash
            Me.Amount_deposit_appropriation_bank = amount_deposit_appropriation_bank
            Me.Amount_deposit_appropriation_card = amount_deposit_appropriation_card
            Me.Amount_card_total = amount_card_total
            Me.Uncollect_payment_date = uncollect_payment_date
            Me.Amount_uncollect = amount_uncollect
            Me.Amount_pay_all = amount_pay_all
            ' Flags such as Point_add_flag are Boolean, unlike the String flags in AccountDayly.
            ' False is stored both for an explicit no and for a caller that passed Nothing.
            Me.Point_add_flag = point_add_flag
            Me.Introduce_point_flag = introduce_point_flag
            Me.Birthmonth_point_flag = birthmonth_point_flag
            ' Insurance_kbn and the other Common.Enums values are stored without checking that
            ' they are defined members of their enum. An integer cast to the enum type passes
            ' through unchanged.
            Me.Insurance_kbn = insurance_kbn
            Me.Tempreg_flag = tempreg_flag
            Me.Print_receipt_flag = print_receipt_flag
            Me.Remarks = remarks
            Me.Patient_name_kana = patient_name_kana
            Me.Marriage_flag = marriage_flag
            Me.Birth_name = birth_name
            Me.Receipt_name = receipt_name
            Me.Sex_kbn = sex_kbn
            Me.Birth_date = birth_date
            ' Age is an Integer supplied by the caller. Nothing here recomputes it from Birth_date
            ' or checks one against the other.
            Me.Age = age
            ' Each contact channel is a value and flag pair: Home_phone with
            ' Contactable_home_phone_flag, and likewise mobile, fax and both mail addresses. The
            ' pairs are assigned next to each other, and keeping that layout makes the two
            ' constructors easy to match when editing.
            Me.Home_phone = home_phone
            Me.Contactable_home_phone_flag = contactable_home_phone_flag
            Me.Mobile_phone = mobile_phone
            Me.Contactable_mobile_phone_flag = contactable_mobile_phone_flag
            Me.Fax = fax
            Me.Contactable_fax_flag = contactable_fax_flag
            ' Call_by_kbn is an enum and Call_by_memo is free text. Both are kept, so a memo may
            ' accompany any enum value.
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
            ' The numbered slots are fixed columns, not lists: Special_name1 to 3, Infection_name1
            ' to 3, Allergy_name1 to 3, Other_clinic fields _1 and _2, and Staff fields 1 and 2.
            ' An unused slot simply holds whatever string the caller passed, including Nothing.
            Me.Special_name1 = special_name1
            Me.Special_name2 = special_name2
            Me.Special_name3 = special_name3
            ' Height and Weight are Decimal, so fractional values are kept without any rounding by
            ' this constructor.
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
            ' Patient_pconnect_id and its create date are copied as a pair. An id of 0 and a
            ' default Date are stored as given when the caller has no value.
            Me.Patient_pconnect_id = patient_pconnect_id
            Me.Patient_pconnect_create_date = patient_pconnect_create_date
            Me.Foreigner_flag = foreigner_flag
            Me.Monitor_flag = monitor_flag
            ' The trailing audit block (Base_id, the create and update stamps, Data_state) is
            ' copied as supplied. This constructor does not set Update_date to the current time or
            ' change Data_state.
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub
#End Region

#Region "Generate from RowBase"
        ''' <summary>
        ''' Copies every property from a Schema row, in the same order as the list constructor.
        ''' Unqualified names resolve to the inherited properties because no parameter here shares
        ''' their names. A Nothing row stops with a NullReferenceException at the first read of
        ''' row.Account_id, before any property is set.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Account_search_viewRow)
            Account_id = row.Account_id
            Patient_id = row.Patient_id
            Medical_no = row.Medical_no
            Patient_name = row.Patient_name
            Pay_date = row.Pay_date
            Pay_time = row.Pay_time
            Advertise_id = row.Advertise_id
            Advertise_name = row.Advertise_name
            Accounting_unit_id = row.Accounting_unit_id
            Accounting_unit_name = row.Accounting_unit_name
            Discount_id = row.Discount_id
            Discount_name = row.Discount_name
            Amount_total_at = row.Amount_total_at
            Amount_total_tax = row.Amount_total_tax
            Amount_total = row.Amount_total
            Amount_total_at_true = row.Amount_total_at_true
            Amount_total_tax_true = row.Amount_total_tax_true
            Amount_total_true = row.Amount_total_true
            Course_balance_total = row.Course_balance_total
            Amount_deposit = row.Amount_deposit
            Amount_receipt_uncollect = row.Amount_receipt_uncollect
            Amount_add_tax = row.Amount_add_tax
            Amount_receipt_all = row.Amount_receipt_all
            Amount_cash = row.Amount_cash
            Amount_point_appropriation = row.Amount_point_appropriation
            Amount_bank = row.Amount_bank
            Amount_deposit_appropriation_cash = row.Amount_deposit_appropriation_cash
            Amount_deposit_appropriation_bank = row.Amount_deposit_appropriation_bank
            Amount_deposit_appropriation_card = row.Amount_deposit_appropriation_card
            Amount_card_total = row.Amount_card_total
            Uncollect_payment_date = row.Uncollect_payment_date
            Amount_uncollect = row.Amount_uncollect
            Amount_pay_all = row.Amount_pay_all
            Point_add_flag = row.Point_add_flag
            Introduce_point_flag = row.Introduce_point_flag
            Birthmonth_point_flag = row.Birthmonth_point_flag
            ' Enum-typed columns are assigned straight from the row. Adding or changing a column
            ' means updating both constructors so the list path and the row path stay in step.
            Insurance_kbn = row.Insurance_kbn
            Tempreg_flag = row.Tempreg_flag
            Print_receipt_flag = row.Print_receipt_flag
            Remarks = row.Remarks
            Patient_name_kana = row.Patient_name_kana
            Marriage_flag = row.Marriage_flag
            Birth_name = row.Birth_name
            Receipt_name = row.Receipt_name
            Sex_kbn = row.Sex_kbn
            Birth_date = row.Birth_date
            Age = row.Age
            Home_phone = row.Home_phone
            Contactable_home_phone_flag = row.Contactable_home_phone_flag
            Mobile_phone = row.Mobile_phone
            Contactable_mobile_phone_flag = row.Contactable_mobile_phone_flag
            Fax = row.Fax
            Contactable_fax_flag = row.Contactable_fax_flag
            Call_by_kbn = row.Call_by_kbn
            Call_by_memo = row.Call_by_memo
            Mail_personal = row.Mail_personal
            Mail_personal_allowed_flag = row.Mail_personal_allowed_flag
            Mail_mobile = row.Mail_mobile
            Mail_mobile_allowed_flag = row.Mail_mobile_allowed_flag
            Zip_code_home = row.Zip_code_home
            Address_home1 = row.Address_home1
            Address_home2 = row.Address_home2
            Dm_home_flag = row.Dm_home_flag
            Other_name = row.Other_name
            Zip_code_other = row.Zip_code_other
            Address_other1 = row.Address_other1
            Address_other2 = row.Address_other2
            Dm_other_flag = row.Dm_other_flag
            First_visit_date = row.First_visit_date
            Precautions = row.Precautions
            Occupation_name = row.Occupation_name
            Death_flag = row.Death_flag
            ' Death_date is copied even when Death_flag is False; the pair is not reconciled here.
            Death_date = row.Death_date
            Point_member_flag = row.Point_member_flag
            Introduce_name = row.Introduce_name
            Special_name1 = row.Special_name1
            Special_name2 = row.Special_name2
            Special_name3 = row.Special_name3
            Height = row.Height
            Weight = row.Weight
            Blood_rhway_kbn = row.Blood_rhway_kbn
            Blood_abway_kbn = row.Blood_abway_kbn
            Smoking_flag = row.Smoking_flag
            Smoking_detail = row.Smoking_detail
            Drinking_flag = row.Drinking_flag
            Drinking_detail = row.Drinking_detail
            Infection_name1 = row.Infection_name1
            Infection_name2 = row.Infection_name2
            Infection_name3 = row.Infection_name3
            Allergy_name1 = row.Allergy_name1
            Allergy_name2 = row.Allergy_name2
            Allergy_name3 = row.Allergy_name3
            Infection_remarks = row.Infection_remarks
            Medical_history = row.Medical_history
            Other_clinic_time_1 = row.Other_clinic_time_1
            Other_clinic_content_1 = row.Other_clinic_content_1
            Other_clinic_time_2 = row.Other_clinic_time_2
            Other_clinic_content_2 = row.Other_clinic_content_2
            Staff_job_name1 = row.Staff_job_name1
            Staff_name1 = row.Staff_name1
            Staff_job_name2 = row.Staff_job_name2
            Staff_name2 = row.Staff_name2
            Reception_date = row.Reception_date
            Patient_pconnect_id = row.Patient_pconnect_id
            Patient_pconnect_create_date = row.Patient_pconnect_create_date
            Foreigner_flag = row.Foreigner_flag
            Monitor_flag = row.Monitor_flag
            Base_id = row.Base_id
            Create_date = row.Create_date
            Create_user_id = row.Create_user_id
            Update_date = row.Update_date
            Update_user_id = row.Update_user_id
            ' Data_state is the last property assigned in both constructors. Adding a new column
            ' at the end of each keeps the two lists parallel.
            Data_state = row.Data_state
        End Sub
#End Region
        ''' <summary>
        ''' Hook run only from the parameterless constructor; the list and row constructors do not
        ''' call it.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub
    End Class
End Namespace
