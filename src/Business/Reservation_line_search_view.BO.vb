Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Business

''' <summary>
''' Business object for one treatment line of a reservation, built on the model class it inherits;
''' every property set in this file belongs to that base class. The attribute passes 0, the label
''' 予約明細 and the Show value.
''' </summary>
<BusinessObjectPropertyAttribute(0, "予約明細", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
Public Class Reservation_line_search_view
    Inherits FENDAZA.Models.Reservation_line_search_view

#Region "コンストラクタ"

    ''' <summary>
    ''' Only this parameterless constructor runs InitializeClass. The three filling constructors
    ''' below never call it, so setup added to InitializeClass will not run for objects built from
    ''' values or from a row.
    ''' </summary>
    Public Sub New()
        ' InitializeClass has an empty body, so this constructor assigns no property of its own.
        ' Every inherited property, Data_state included, keeps the initial value the base class
        ' gives it until a caller sets it.
        InitializeClass()
    End Sub

    ''' <summary>
    ''' インスタンス生成(各フィールドをコンストラクタに渡す)
    ''' </summary>
    Public Sub New(ByVal reservation_line_id As Integer,
                   ByVal reservation_id As Integer,
                   ByVal patient_id As Integer,
                   ByVal medical_no As String,
                   ByVal patient_name As String,
                   ByVal reservation_date As Date,
                   ByVal medical_item_kbn As Enums.MedicalItem,
                   ByVal treatment_id As Integer,
                   ByVal treatment_name As String,
                   ByVal course_id As Integer,
                   ByVal actions_id As Integer,
                   ByVal actions_name As String,
                   ByVal room_id As Integer,
                   ByVal room_name As String,
                   ByVal treatment_staff_id As Integer,
                   ByVal treatment_staff_name As String,
                   ByVal start_time As String,
                   ByVal end_time As String,
                   ByVal cancel_flag As Boolean,
                   ByVal cancel_date As Date,
                   ByVal current_status_id As Integer,
                   ByVal current_status_name As String,
                   ByVal accept_time As Date,
                   ByVal accept_seq As Integer,
                   ByVal course_account_kbn As Enums.CourseAccountKbn,
                   ByVal patient_name_kana As String,
                   ByVal marriage_flag As Boolean,
                   ByVal birth_name As String,
                   ByVal receipt_name As String,
                   ByVal sex_kbn As Enums.Sex,
                   ByVal birth_date As Date,
                   ByVal age As Integer,
                   ByVal home_phone As String,
                   ByVal contactable_home_phone_flag As Boolean,
                   ByVal mobile_phone As String,
                   ByVal contactable_mobile_phone_flag As Boolean,
                   ByVal fax As String,
                   ByVal contactable_fax_flag As Boolean,
                   ByVal call_by_kbn As Enums.CallBy,
                   ByVal call_by_memo As String,
                   ByVal mail_personal As String,
                   ByVal mail_personal_allowed_flag As Boolean,
                   ByVal mail_mobile As String,
                   ByVal mail_mobile_allowed_flag As Boolean,
                   ByVal zip_code_home As String,
                   ByVal address_home1 As String,
                   ByVal address_home2 As String,
                   ByVal dm_home_flag As Boolean,
                   ByVal other_name As String,
                   ByVal zip_code_other As String,
                   ByVal address_other1 As String,
                   ByVal address_other2 As String,
                   ByVal dm_other_flag As Boolean,
                   ByVal first_visit_date As Date,
                   ByVal precautions As String,
                   ByVal occupation_name As String,
                   ByVal death_flag As Boolean,
                   ByVal death_date As Date,
                   ByVal point_member_flag As Boolean,
                   ByVal introduce_name As String,
                   ByVal special_name1 As String,
                   ByVal special_name2 As String,
                   ByVal special_name3 As String,
                   ByVal height As Decimal,
                   ByVal weight As Decimal,
                   ByVal blood_rhway_kbn As Enums.BloodRhway,
                   ByVal blood_abway_kbn As Enums.BloodAbway,
                   ByVal smoking_flag As Boolean,
                   ByVal smoking_detail As String,
                   ByVal drinking_flag As Boolean,
                   ByVal drinking_detail As String,
                   ByVal infection_name1 As String,
                   ByVal infection_name2 As String,
                   ByVal infection_name3 As String,
                   ByVal allergy_name1 As String,
                   ByVal allergy_name2 As String,
                   ByVal allergy_name3 As String,
                   ByVal infection_remarks As String,
                   ByVal medical_history As String,
                   ByVal other_clinic_time_1 As String,
                   ByVal other_clinic_content_1 As String,
                   ByVal other_clinic_time_2 As String,
                   ByVal other_clinic_content_2 As String,
                   ByVal staff_job_name1 As String,
                   ByVal staff_name1 As String,
                   ByVal staff_job_name2 As String,
                   ByVal staff_name2 As String,
                   ByVal reception_date As Date,
                   ByVal patient_pconnect_id As Integer,
                   ByVal patient_pconnect_create_date As Date,
                   ByVal base_id As Integer,
                   ByVal create_date As Date,
                   ByVal create_user_id As Integer,
                   ByVal update_date As Date,
                   ByVal update_user_id As Integer,
                   ByVal data_state As Enums.DataState)
        ' Copies 96 arguments one to one, in parameter order, onto the inherited properties, with
        ' no conversion, defaulting or checking. Many neighbouring parameters share a type:
        ' start_time and end_time are both String, and the id fields are all Integer. A caller
        ' that swaps two of them still compiles and silently stores each in the wrong property.
        ' This overload has no treatment_p1 to treatment_p5 parameters, so Treatment_p1_name to
        ' Treatment_p5_name are not set here.
        Me.Reservation_line_id = reservation_line_id
        ' Every assignment in this constructor starts with Me. because Visual Basic ignores case,
        ' so the parameter reservation_id and the inherited property Reservation_id are the same
        ' name inside this method. Without Me., the parameter wins, and reservation_id =
        ' reservation_id would only overwrite the argument with itself, leaving the property as it
        ' was. Reservation_id and Reservation_line_id are stored side by side, with no check that
        ' the line belongs to that reservation.
        Me.Reservation_id = reservation_id
        ' Patient_id, Medical_no and Patient_name are copied independently, and nothing confirms
        ' they describe one patient. A caller that mixes values from two records gets an object
        ' that disagrees with itself.
        Me.Patient_id = patient_id
        Me.Medical_no = medical_no
        Me.Patient_name = patient_name
        Me.Reservation_date = reservation_date
        ' Medical_item_kbn is typed as an enum, but Visual Basic lets any value of the underlying
        ' type be converted into it. An undefined value that reaches this parameter is stored
        ' without complaint.
        Me.Medical_item_kbn = medical_item_kbn
        ' Each id and its display name (treatment, actions, room, treatment staff) arrive as
        ' separate arguments. No lookup ties a name to its id, so a name that does not belong to
        ' the id is kept as given.
        Me.Treatment_id = treatment_id
        Me.Treatment_name = treatment_name
        ' Course_id is the only id in this group with no name parameter beside it.
        Me.Course_id = course_id
        Me.Actions_id = actions_id
        Me.Actions_name = actions_name
        Me.Room_id = room_id
        Me.Room_name = room_name
        Me.Treatment_staff_id = treatment_staff_id
        Me.Treatment_staff_name = treatment_staff_name
        ' Both times are kept as the strings passed in. No format is enforced, and nothing checks
        ' that End_time comes after Start_time.
        Me.Start_time = start_time
        ' End_time is the parameter right after start_time and has the same String type, so a call
        ' site that swaps the two still compiles.
        Me.End_time = end_time
        ' Cancel_flag and Cancel_date are stored independently. Date is a value type, so a line
        ' that is not cancelled still carries some date value. Test the flag to decide whether the
        ' line is cancelled, not the date.
        Me.Cancel_flag = cancel_flag
        Me.Cancel_date = cancel_date
        ' Current_status_id and Current_status_name are also an id and a name stored as given, so
        ' the name may not match the id.
        Me.Current_status_id = current_status_id
        Me.Current_status_name = current_status_name
        ' Accept_time is a Date and Accept_seq an Integer. Both are copied unchanged, and the
        ' constructor does not work out either value itself.
        Me.Accept_time = accept_time
        Me.Accept_seq = accept_seq
        ' Like Medical_item_kbn, this enum argument is stored without a check that its value is a
        ' defined member. The same holds for Sex_kbn, Call_by_kbn and both blood fields further
        ' down.
        Me.Course_account_kbn = course_account_kbn
        ' Patient_name_kana is a separate argument from Patient_name. Neither is derived from the
        ' other, so they can differ.
        Me.Patient_name_kana = patient_name_kana
        Me.Marriage_flag = marriage_flag
        Me.Birth_name = birth_name
        Me.Receipt_name = receipt_name
        Me.Sex_kbn = sex_kbn
        Me.Birth_date = birth_date
        ' Age is stored as passed and is not recomputed from Birth_date, so the two can disagree
        ' if the caller takes them from different moments.
        Me.Age = age
        Me.Home_phone = home_phone
        ' Each contact channel comes as a value plus a Boolean flag, and the two are stored
        ' independently. A True flag with an empty number, or a number with a False flag, passes
        ' straight through, so code that contacts the patient has to read both.
        Me.Contactable_home_phone_flag = contactable_home_phone_flag
        Me.Mobile_phone = mobile_phone
        Me.Contactable_mobile_phone_flag = contactable_mobile_phone_flag
        Me.Fax = fax
        Me.Contactable_fax_flag = contactable_fax_flag
        Me.Call_by_kbn = call_by_kbn
        Me.Call_by_memo = call_by_memo
        Me.Mail_personal = mail_personal
        ' The mail permission flags work the same way as the phone flags. The address and its
        ' allowed flag are separate properties, and neither constrains the other.
        Me.Mail_personal_allowed_flag = mail_personal_allowed_flag
        Me.Mail_mobile = mail_mobile
        Me.Mail_mobile_allowed_flag = mail_mobile_allowed_flag
        Me.Zip_code_home = zip_code_home
        Me.Address_home1 = address_home1
        Me.Address_home2 = address_home2
        ' Dm_home_flag and Dm_other_flag are stored apart from the address lines they sit beside.
        ' Nothing requires a zip code or address when either flag is True.
        Me.Dm_home_flag = dm_home_flag
        Me.Other_name = other_name
        Me.Zip_code_other = zip_code_other
        Me.Address_other1 = address_other1
        Me.Address_other2 = address_other2
        Me.Dm_other_flag = dm_other_flag
        ' First_visit_date is a Date, a value type, so it always holds some value even when the
        ' caller has none to give. Nothing here marks it as absent.
        Me.First_visit_date = first_visit_date
        Me.Precautions = precautions
        Me.Occupation_name = occupation_name
        ' As with cancellation, the flag is what counts. Death_date always holds some Date value,
        ' even when Death_flag is False.
        Me.Death_flag = death_flag
        Me.Death_date = death_date
        Me.Point_member_flag = point_member_flag
        Me.Introduce_name = introduce_name
        ' The numbered names form fixed slots, not a list: Special_name1 to 3 here, then the
        ' infection, allergy, other clinic and staff groups below. Each slot is copied to its own
        ' property with no reordering or gap filling, so an empty first slot next to a filled
        ' second one is kept that way.
        Me.Special_name1 = special_name1
        Me.Special_name2 = special_name2
        Me.Special_name3 = special_name3
        ' Height and Weight are stored as given with no range check, so zero or negative values
        ' pass through unchanged.
        Me.Height = height
        Me.Weight = weight
        Me.Blood_rhway_kbn = blood_rhway_kbn
        Me.Blood_abway_kbn = blood_abway_kbn
        ' Smoking_flag and Smoking_detail, and the drinking pair below, are independent. A detail
        ' string is kept even when its flag is False.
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
        ' Other_clinic_time_1 and Other_clinic_time_2 are Strings, not Dates, so whatever text the
        ' caller passes is stored with no parsing.
        Me.Other_clinic_time_1 = other_clinic_time_1
        Me.Other_clinic_content_1 = other_clinic_content_1
        Me.Other_clinic_time_2 = other_clinic_time_2
        Me.Other_clinic_content_2 = other_clinic_content_2
        ' The staff job names and staff names come as two pairs, all four of type String. A call
        ' site that swaps pair 1 and pair 2 still compiles and stores each name under the other
        ' number.
        Me.Staff_job_name1 = staff_job_name1
        Me.Staff_name1 = staff_name1
        Me.Staff_job_name2 = staff_job_name2
        Me.Staff_name2 = staff_name2
        Me.Reception_date = reception_date
        ' Patient_pconnect_id and Patient_pconnect_create_date are copied as given. The
        ' constructor does not check that an id is present when a date is, or the reverse.
        Me.Patient_pconnect_id = patient_pconnect_id
        Me.Patient_pconnect_create_date = patient_pconnect_create_date
        Me.Base_id = base_id
        ' Create_date, Create_user_id, Update_date and Update_user_id all come from the caller.
        ' They are not stamped with the current time or user here, so the object reports exactly
        ' the audit values it was handed.
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' The caller's Data_state is kept as is. The constructor does not reset it to a new or
        ' unchanged state.
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' 予約明細を表す行からインスタンスを生成する
    ''' </summary>
    Public Sub New(ByVal row As Reservation_line_search_viewRow)
        ' Reads 96 fields through the typed row's properties. A Nothing row throws
        ' NullReferenceException on the first read, before any property is set. How a null
        ' database column comes through depends on those row properties, not on this constructor.
        ' Like the first value constructor, this one leaves Treatment_p1_name to Treatment_p5_name
        ' unset, so an object loaded from a row never carries the five extra treatment names.
        Reservation_line_id = row.Reservation_line_id
        ' These assignments need no Me. because the only parameter is row, so nothing hides the
        ' inherited property names. Reads run top to bottom, one row property per line. If any row
        ' property throws partway through, the exception leaves the constructor and the caller
        ' never receives the partly filled object. Each row property name matches the property it
        ' fills, so a field added to or renamed in the class has to be added or renamed here as
        ' well.
        Reservation_id = row.Reservation_id
        Patient_id = row.Patient_id
        Medical_no = row.Medical_no
        Patient_name = row.Patient_name
        Reservation_date = row.Reservation_date
        Medical_item_kbn = row.Medical_item_kbn
        Treatment_id = row.Treatment_id
        Treatment_name = row.Treatment_name
        Course_id = row.Course_id
        Actions_id = row.Actions_id
        Actions_name = row.Actions_name
        Room_id = row.Room_id
        Room_name = row.Room_name
        Treatment_staff_id = row.Treatment_staff_id
        Treatment_staff_name = row.Treatment_staff_name
        ' Start_time and End_time are read from the row and stored with no conversion to or from a
        ' time type.
        Start_time = row.Start_time
        End_time = row.End_time
        ' Cancel_flag and Cancel_date are read separately from the row, and the constructor does
        ' not reconcile them.
        Cancel_flag = row.Cancel_flag
        Cancel_date = row.Cancel_date
        Current_status_id = row.Current_status_id
        Current_status_name = row.Current_status_name
        Accept_time = row.Accept_time
        Accept_seq = row.Accept_seq
        Course_account_kbn = row.Course_account_kbn
        Patient_name_kana = row.Patient_name_kana
        Marriage_flag = row.Marriage_flag
        Birth_name = row.Birth_name
        Receipt_name = row.Receipt_name
        Sex_kbn = row.Sex_kbn
        Birth_date = row.Birth_date
        ' Age comes straight from the row and is not worked out from Birth_date.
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
        ' Death_flag and Death_date are read separately. As in the value constructors, only the
        ' flag tells whether a date is meaningful.
        Death_flag = row.Death_flag
        Death_date = row.Death_date
        Point_member_flag = row.Point_member_flag
        Introduce_name = row.Introduce_name
        Special_name1 = row.Special_name1
        Special_name2 = row.Special_name2
        Special_name3 = row.Special_name3
        ' Height and Weight are taken from the row with no range check.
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
        Base_id = row.Base_id
        ' The audit fields are copied from the row as they stand. Loading does not touch
        ' Update_date or Update_user_id.
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
        ' The row's own Data_state is carried over unchanged. Loading does not mark the object as
        ' fresh or unmodified.
        Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Being Private, this method can be called only from inside the class, and the only shown
    ''' caller is the parameterless constructor. Visual Basic runs the base class constructor first
    ''' in New, so anything added here runs after the base class has set its own initial values.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

    ''' <summary>
    ''' インスタンス生成(施術名称1～5を含む各フィールドをコンストラクタに渡す)
    ''' </summary>
    Public Sub New(ByVal reservation_line_id As Integer,
                   ByVal reservation_id As Integer,
                   ByVal patient_id As Integer,
                   ByVal medical_no As String,
                   ByVal patient_name As String,
                   ByVal reservation_date As Date,
                   ByVal medical_item_kbn As Enums.MedicalItem,
                   ByVal treatment_id As Integer,
                   ByVal treatment_name As String,
                   ByVal treatment_p1_name As String,
                   ByVal treatment_p2_name As String,
                   ByVal treatment_p3_name As String,
                   ByVal treatment_p4_name As String,
                   ByVal treatment_p5_name As String,
                   ByVal course_id As Integer,
                   ByVal actions_id As Integer,
                   ByVal actions_name As String,
                   ByVal room_id As Integer,
                   ByVal room_name As String,
                   ByVal treatment_staff_id As Integer,
                   ByVal treatment_staff_name As String,
                   ByVal start_time As String,
                   ByVal end_time As String,
                   ByVal cancel_flag As Boolean,
                   ByVal cancel_date As Date,
                   ByVal current_status_id As Integer,
                   ByVal current_status_name As String,
                   ByVal accept_time As Date,
                   ByVal accept_seq As Integer,
                   ByVal course_account_kbn As Enums.CourseAccountKbn,
                   ByVal patient_name_kana As String,
                   ByVal marriage_flag As Boolean,
                   ByVal birth_name As String,
                   ByVal receipt_name As String,
                   ByVal sex_kbn As Enums.Sex,
                   ByVal birth_date As Date,
                   ByVal age As Integer,
                   ByVal home_phone As String,
                   ByVal contactable_home_phone_flag As Boolean,
                   ByVal mobile_phone As String,
                   ByVal contactable_mobile_phone_flag As Boolean,
                   ByVal fax As String,
                   ByVal contactable_fax_flag As Boolean,
                   ByVal call_by_kbn As Enums.CallBy,
                   ByVal call_by_memo As String,
                   ByVal mail_personal As String,
                   ByVal mail_personal_allowed_flag As Boolean,
                   ByVal mail_mobile As String,
                   ByVal mail_mobile_allowed_flag As Boolean,
                   ByVal zip_code_home As String,
                   ByVal address_home1 As String,
                   ByVal address_home2 As String,
                   ByVal dm_home_flag As Boolean,
                   ByVal other_name As String,
                   ByVal zip_code_other As String,
                   ByVal address_other1 As String,
                   ByVal address_other2 As String,
                   ByVal dm_other_flag As Boolean,
                   ByVal first_visit_date As Date,
                   ByVal precautions As String,
                   ByVal occupation_name As String,
                   ByVal death_flag As Boolean,
                   ByVal death_date As Date,
                   ByVal point_member_flag As Boolean,
                   ByVal introduce_name As String,
                   ByVal special_name1 As String,
                   ByVal special_name2 As String,
                   ByVal special_name3 As String,
                   ByVal height As Decimal,
                   ByVal weight As Decimal,
                   ByVal blood_rhway_kbn As Enums.BloodRhway,
                   ByVal blood_abway_kbn As Enums.BloodAbway,
                   ByVal smoking_flag As Boolean,
                   ByVal smoking_detail As String,
                   ByVal drinking_flag As Boolean,
                   ByVal drinking_detail As String,
                   ByVal infection_name1 As String,
                   ByVal infection_name2 As String,
                   ByVal infection_name3 As String,
                   ByVal allergy_name1 As String,
                   ByVal allergy_name2 As String,
                   ByVal allergy_name3 As String,
                   ByVal infection_remarks As String,
                   ByVal medical_history As String,
                   ByVal other_clinic_time_1 As String,
                   ByVal other_clinic_content_1 As String,
                   ByVal other_clinic_time_2 As String,
                   ByVal other_clinic_content_2 As String,
                   ByVal staff_job_name1 As String,
                   ByVal staff_name1 As String,
                   ByVal staff_job_name2 As String,
                   ByVal staff_name2 As String,
                   ByVal reception_date As Date,
                   ByVal patient_pconnect_id As Integer,
                   ByVal patient_pconnect_create_date As Date,
                   ByVal base_id As Integer,
                   ByVal create_date As Date,
                   ByVal create_user_id As Integer,
                   ByVal update_date As Date,
                   ByVal update_user_id As Integer,
                   ByVal data_state As Enums.DataState)
        ' Same field list as the 96-argument overload, plus five String treatment names inserted
        ' right after treatment_name, for 101 arguments in all. The two overloads differ only in
        ' argument count, so a call with 101 values lands here. Because the five names sit in the
        ' middle, adding or dropping one at a call site shifts every later argument into the wrong
        ' property. Where the neighbouring types also match, the call still compiles.
        Me.Reservation_line_id = reservation_line_id
        ' As in the 96-argument overload, every line uses Me., because Visual Basic treats the
        ' lower-case parameters and the inherited properties as the same names. The first nine
        ' assignments match that overload in both order and target.
        Me.Reservation_id = reservation_id
        Me.Patient_id = patient_id
        Me.Medical_no = medical_no
        Me.Patient_name = patient_name
        Me.Reservation_date = reservation_date
        Me.Medical_item_kbn = medical_item_kbn
        Me.Treatment_id = treatment_id
        Me.Treatment_name = treatment_name
        ' This is the only constructor that fills Treatment_p1_name to Treatment_p5_name. The
        ' other value constructor and the row constructor leave them unset.
        Me.Treatment_p1_name = treatment_p1_name
        Me.Treatment_p2_name = treatment_p2_name
        Me.Treatment_p3_name = treatment_p3_name
        Me.Treatment_p4_name = treatment_p4_name
        Me.Treatment_p5_name = treatment_p5_name
        ' From course_id to data_state, the assignments match the 96-argument overload one for
        ' one. A call site that moves between the two overloads only has to add or remove the five
        ' names right after treatment_name.
        Me.Course_id = course_id
        Me.Actions_id = actions_id
        Me.Actions_name = actions_name
        Me.Room_id = room_id
        Me.Room_name = room_name
        Me.Treatment_staff_id = treatment_staff_id
        Me.Treatment_staff_name = treatment_staff_name
        ' As in the other overload, both times stay Strings, with no format or ordering check.
        Me.Start_time = start_time
        Me.End_time = end_time
        ' Cancel_flag and Cancel_date are again stored independently, so the flag alone says
        ' whether the line is cancelled.
        Me.Cancel_flag = cancel_flag
        Me.Cancel_date = cancel_date
        Me.Current_status_id = current_status_id
        Me.Current_status_name = current_status_name
        Me.Accept_time = accept_time
        Me.Accept_seq = accept_seq
        Me.Course_account_kbn = course_account_kbn
        Me.Patient_name_kana = patient_name_kana
        Me.Marriage_flag = marriage_flag
        Me.Birth_name = birth_name
        Me.Receipt_name = receipt_name
        Me.Sex_kbn = sex_kbn
        Me.Birth_date = birth_date
        ' Age is stored as passed, with no link to Birth_date.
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
        ' Height and Weight are Decimals copied with no range check.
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
        Me.Base_id = base_id
        ' The audit fields come from the caller and are not stamped with the current time or user.
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' As in the other value constructor, the caller's Data_state is stored without being
        ' reset.
        Me.Data_state = data_state
    End Sub

#End Region

End Class
End Namespace
