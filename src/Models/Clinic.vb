Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Settings record for one clinic, stored as private fields with pass-through properties. It is
''' marked Serializable, so every field type must stay serializable. A field of a non-serializable
''' type would make serializing the whole record fail.
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Clinic
    Inherits FENDAZA.Common.Model

#Region "　Declare　"
    ''' <summary>
    ''' Until set, fields hold the language defaults: Nothing for strings, 0 for integers and enums,
    ''' False for flags, Date.MinValue for dates. A reader of this record cannot tell an unset
    ''' number or flag from a stored 0 or False.
    ''' </summary>
    Private m_Clinic_id As Integer
    ''' <summary>
    ''' Under binary serialization, private field names are written into the stream. Renaming or
    ''' retyping any m_ field therefore stops streams written earlier from deserializing into this
    ''' class, while renaming a property has no such effect.
    ''' </summary>
    Private m_Auto_medical_no_flag As Boolean
    ''' <summary>
    ''' Any integer is kept, including 0 when unset and negative values. Nothing ties it to
    ''' Auto_medical_no_flag or Medical_no_digits: a starting number of 12345 with Medical_no_digits
    ''' set to 3 is stored without complaint, and turning the flag off leaves this number untouched.
    ''' </summary>
    Private m_Initial_medical_no As Integer
    ''' <summary>
    ''' Clinic_name, Clinic_receipt_name and Clinic_name_receipt_file are three separate strings.
    ''' None is copied into another, so an unset receipt name stays Nothing even when the clinic
    ''' name is filled in.
    ''' </summary>
    Private m_Clinic_name As String
    Private m_Representative_position As String
    Private m_Representative_name As String
    ''' <summary>
    ''' Zip code, phone and fax are held as text, so leading zeros and separators survive. For
    ''' example "0123" stays "0123", where an integer field would have turned it into 123.
    ''' </summary>
    Private m_Zipcode As String
    ''' <summary>
    ''' Address1 and Address2 are independent, and either may be Nothing while the other holds text.
    ''' The VB &amp; operator treats Nothing as an empty string when joining them, but calling a
    ''' method such as Trim on a Nothing value raises NullReferenceException.
    ''' </summary>
    Private m_Address1 As String
    Private m_Address2 As String
    Private m_Phone As String
    Private m_Fax As String
    ''' <summary>
    ''' Opening hours are kept as text, not as time values. Nothing here parses or compares them, so
    ''' a start later than the end, or an empty value, is stored as given.
    ''' </summary>
    Private m_Start_time As String
    ''' <summary>
    ''' End_time has no link to Start_time, and each is read and written on its own. A caller that
    ''' sets only one leaves the other at its previous value or at Nothing.
    ''' </summary>
    Private m_End_time As String
    ''' <summary>
    ''' The setters do no range checks. A zero or negative unit time or blink interval is accepted
    ''' as is, so any code that divides or loops by these values has to guard against it.
    ''' </summary>
    Private m_Unit_time As Integer
    Private m_Reserve_repetition_flag As Boolean
    ''' <summary>
    ''' Enum-typed fields accept any integer cast to the enum type, including values with no named
    ''' member. None of the setters in this class check for that.
    ''' </summary>
    Private m_Reserve_start_time_kbn As Common.Enums.ReserveStartTime
    ''' <summary>
    ''' Stored in the same Integer form as Unit_time but unrelated to it. A blink interval larger
    ''' than the unit time, such as 30 against 15, is accepted.
    ''' </summary>
    Private m_Blink_minutes As Integer
    ''' <summary>
    ''' One flag per weekday, each independent of the others. All seven can be True at the same
    ''' time, and nothing here prevents it.
    ''' </summary>
    Private m_Off_sunday_flag As Boolean
    Private m_Off_monday_flag As Boolean
    Private m_Off_tuesday_flag As Boolean
    Private m_Off_wednesday_flag As Boolean
    Private m_Off_thursday_flag As Boolean
    Private m_Off_friday_flag As Boolean
    Private m_Off_saturday_flag As Boolean
    ''' <summary>
    ''' The four course settings are separate enums stored independently. No combination of their
    ''' values is checked for consistency here, and each reads as the enum value 0 until set.
    ''' </summary>
    Private m_Course_expire_kbn As Common.Enums.CourseExpireKbn
    Private m_Course_account_timing As Common.Enums.CourseAccountTiming
    Private m_Course_odd_timing As Common.Enums.CourseOddTiming
    Private m_Course_earmarked As Common.Enums.CourseEarmarked
    ''' <summary>
    ''' Each option flag is a separate Boolean with no link to any other field. Setting one here
    ''' changes nothing else in this record.
    ''' </summary>
    Private m_Option_point_flag As Boolean
    Private m_Option_schedule_flag As Boolean
    Private m_Option_receipt_flag As Boolean
    Private m_Option_image_flag As Boolean
    ''' <summary>
    ''' The Pas_ flags are likewise independent Booleans. Setting one never sets or clears another,
    ''' including the three insurance flags.
    ''' </summary>
    Private m_Pas_patient_flag As Boolean
    Private m_Pas_contact_flag As Boolean
    Private m_Pas_todo_flag As Boolean
    Private m_Pas_memo_flag As Boolean
    Private m_Pas_reservation_flag As Boolean
    Private m_Pas_medicalrecord_flag As Boolean
    Private m_Pas_image_flag As Boolean
    Private m_Pas_account_flag As Boolean
    Private m_Pas_file_flag As Boolean
    Private m_Pas_course_flag As Boolean
    Private m_Pas_calendar_flag As Boolean
    Private m_Pas_insurance_flag As Boolean
    Private m_Pas_insurance_practice_flag As Boolean
    Private m_Pas_insurance_account_flag As Boolean
    ''' <summary>
    ''' Mail settings are plain strings with no format check. An empty or Nothing sender or server
    ''' passes through unchanged.
    ''' </summary>
    Private m_Sender_address As String
    Private m_Smtp_server As String
    ''' <summary>
    ''' Held as plain text. This class never opens, parses or checks it.
    ''' </summary>
    Private m_License_db As String
    ''' <summary>
    ''' Any integer is stored, including zero or a negative count.
    ''' </summary>
    Private m_License_count As Integer
    ''' <summary>
    ''' Date fields are non-nullable. An unset licence support or expiry date reads as
    ''' Date.MinValue, not Nothing, so "no date" must be tested against that value.
    ''' </summary>
    Private m_License_support_date As Date
    ''' <summary>
    ''' A plain integer with no link to Clinic_id or Base_id. Any value is kept, including 0 when
    ''' unset.
    ''' </summary>
    Private m_Seq As Integer
    ''' <summary>
    ''' No ordering is enforced between this date and License_support_date, so an expiry earlier
    ''' than the support date is stored as given.
    ''' </summary>
    Private m_Expire_date As Date
    ''' <summary>
    ''' Independent of Reserve_repetition_flag and of the online reservation option flag. No one of
    ''' these constrains another.
    ''' </summary>
    Private m_Reservation_compulsory_input_flag As Boolean
    ''' <summary>
    ''' Clinic_code is separate from Clinic_id. PrimaryID reads Clinic_id only, so changing this
    ''' code never changes the record's key.
    ''' </summary>
    Private m_Clinic_code As String
    Private m_Clinic_receipt_name As String
    Private m_Establish As String
    Private m_Medical_kbn As Common.Enums.MedicalKbn
    ''' <summary>
    ''' Stored as text, so a code such as "01" keeps its leading zero. No check is made against any
    ''' list of valid codes.
    ''' </summary>
    Private m_Prefecture_code As String
    ''' <summary>
    ''' The field and property are spelled Syoho while the enum type is spelled ShohoKbn, so a text
    ''' search for one spelling does not find the other.
    ''' </summary>
    Private m_Syoho_kbn As Common.Enums.ShohoKbn
    ''' <summary>
    ''' A digit count kept as an Integer with no bounds. Zero when unset, or a count smaller than
    ''' the digits of Initial_medical_no, is stored unchanged.
    ''' </summary>
    Private m_Medical_no_digits As Integer
    Private m_Option_eye_flag As Boolean
    Private m_Option_qrcode_flag As Boolean
    Private m_Option_multi_server_flag As Boolean
    Private m_Option_migrated_flag As Boolean
    Private m_Generic_kbn As Common.Enums.GenericKbn
    ''' <summary>
    ''' Option_interview_sheet_flag and Option_monshin_flag are separate Booleans, so both, one or
    ''' neither may be True.
    ''' </summary>
    Private m_Option_interview_sheet_flag As Boolean
    Private m_Option_dental_formula_flag As Boolean
    Private m_Option_kinki_check_flag As Boolean
    Private m_Option_examination_card_flag As Boolean
    Private m_Option_pconnect_flag As Boolean
    Private m_Option_drugs_info_flag As Boolean
    Private m_Accounting_default_kbn As Common.Enums.AccountingDefault
    Private m_Course_expire_day_kbn As Common.Enums.CourseExpireDayKbn
    Private m_Priority_patient_color1 As Common.Enums.PriorityPatientColor
    Private m_Priority_patient_color2 As Common.Enums.PriorityPatientColor
    Private m_Priority_patient_color3 As Common.Enums.PriorityPatientColor
    Private m_Comment_kbn As Common.Enums.Commentkbn
    ''' <summary>
    ''' Independent of Reserve_repetition_flag and Reservation_compulsory_input_flag. Setting it
    ''' does not enable or require either of them.
    ''' </summary>
    Private m_Option_online_reservation_flag As Boolean
    Private m_Option_cash_drawer_flag As Boolean
    Private m_Option_cash_change_flag As Boolean
    Private m_Option_monshin_flag As Boolean
    ''' <summary>
    ''' This enum type is taken from Common directly. All the other enum types in this class come
    ''' from Common.Enums.
    ''' </summary>
    Private m_Auto_time_kbn As Common.AutoTimeKbn
    Private m_Discount_decimals_kbn As Common.Enums.DecimalsKbn
    Private m_Medicalrecord71_view_flag As Boolean
    Private m_Clinic_name_receipt_file As String
    Private m_Option_video_chat_flag As Boolean
    ''' <summary>
    ''' Base_id, the create/update fields and Data_state have the same names and types in
    ''' Clinic_shift. Code that handles these fields on both records relies on that match.
    ''' </summary>
    Private m_Base_id As Integer
    ''' <summary>
    ''' Nothing in this class stamps the creation date. It stays Date.MinValue until a caller sets
    ''' it.
    ''' </summary>
    Private m_Create_date As Date
    ''' <summary>
    ''' Reads 0 until set, which cannot be told apart from a user whose id is 0.
    ''' </summary>
    Private m_Create_user_id As Integer
    ''' <summary>
    ''' Setting any other property touches neither this date nor Update_user_id, so any edit
    ''' tracking depends on callers setting them. An update date earlier than Create_date is
    ''' accepted.
    ''' </summary>
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' No setter in this class changes Data_state. Editing a property leaves it at whatever value
    ''' it held, which is the enum value 0 for a new record.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState
#End Region

#Region "　Constructor　"
    ''' <summary>
    ''' This constructor leaves every field at its default, as described at the field declarations.
    ''' Keep it public and parameterless for code that creates records by type before filling in
    ''' properties.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal clinic_id As Integer, _
                        ByVal auto_medical_no_flag As Boolean, _
                        ByVal initial_medical_no As Integer, ByVal clinic_name As String, ByVal representative_position As String, ByVal representative_name As String, ByVal zipcode As String, ByVal address1 As String, ByVal address2 As String, ByVal phone As String, ByVal fax As String, ByVal start_time As String, ByVal end_time As String, ByVal unit_time As Integer, ByVal reserve_repetition_flag As Boolean, ByVal reserve_start_time_kbn As Common.Enums.ReserveStartTime, ByVal blink_minutes As Integer, ByVal off_sunday_flag As Boolean, ByVal off_monday_flag As Boolean, ByVal off_tuesday_flag As Boolean, ByVal off_wednesday_flag As Boolean, ByVal off_thursday_flag As Boolean, ByVal off_friday_flag As Boolean, ByVal off_saturday_flag As Boolean, ByVal course_expire_kbn As Common.Enums.CourseExpireKbn, ByVal course_account_timing As Common.Enums.CourseAccountTiming, ByVal course_odd_timing As Common.Enums.CourseOddTiming, ByVal course_earmarked As Common.Enums.CourseEarmarked, ByVal option_point_flag As Boolean, ByVal option_schedule_flag As Boolean, ByVal option_receipt_flag As Boolean, ByVal option_image_flag As Boolean, ByVal pas_patient_flag As Boolean, ByVal pas_contact_flag As Boolean, ByVal pas_todo_flag As Boolean, ByVal pas_memo_flag As Boolean, ByVal pas_reservation_flag As Boolean, ByVal pas_medicalrecord_flag As Boolean, ByVal pas_image_flag As Boolean, ByVal pas_account_flag As Boolean, ByVal pas_file_flag As Boolean, ByVal pas_course_flag As Boolean, ByVal pas_calendar_flag As Boolean, ByVal pas_insurance_flag As Boolean, ByVal pas_insurance_practice_flag As Boolean, ByVal pas_insurance_account_flag As Boolean, ByVal sender_address As String, ByVal smtp_server As String, ByVal license_db As String, ByVal license_count As Integer, ByVal license_support_date As Date, ByVal seq As Integer, ByVal expire_date As Date, ByVal reservation_compulsory_input_flag As Boolean, ByVal clinic_code As String, ByVal clinic_receipt_name As String, ByVal establish As String, ByVal medical_kbn As Common.Enums.MedicalKbn, ByVal prefecture_code As String, ByVal syoho_kbn As Common.Enums.ShohoKbn, ByVal medical_no_digits As Integer _
            , ByVal option_eye_flag As Boolean _
            , ByVal option_qrcode_flag As Boolean _
            , ByVal option_multi_server_flag As Boolean _
            , ByVal option_migrated_flag As Boolean, ByVal generic_kbn As Common.Enums.GenericKbn _
            , ByVal option_interview_sheet_flag As Boolean _
            , ByVal option_dental_formula_flag As Boolean _
            , ByVal option_kinki_check_flag As Boolean _
            , ByVal option_examination_card_flag As Boolean _
            , ByVal option_pconnect_flag As Boolean _
            , ByVal option_drugs_info_flag As Boolean _
            , ByVal accounting_default_kbn As Common.Enums.AccountingDefault _
            , ByVal course_expire_day_kbn As Common.Enums.CourseExpireDayKbn _
            , ByVal priority_patient_color1 As Common.Enums.PriorityPatientColor _
            , ByVal priority_patient_color2 As Common.Enums.PriorityPatientColor _
            , ByVal priority_patient_color3 As Common.Enums.PriorityPatientColor _
            , ByVal comment_kbn As Common.Enums.Commentkbn _
            , ByVal option_online_reservation_flag As Boolean _
            , ByVal option_cash_drawer_flag As Boolean _
            , ByVal option_cash_change_flag As Boolean _
            , ByVal option_monshin_flag As Boolean _
            , ByVal auto_time_kbn As Common.AutoTimeKbn _
            , ByVal discount_decimals_kbn As Common.Enums.DecimalsKbn _
            , ByVal medicalrecord71_view_flag As Boolean _
            , ByVal clinic_name_receipt_file As String _
            , ByVal option_video_chat_flag As Boolean _
            , ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
    End Sub
#End Region

#Region "　Properties　"
    ''' <summary>
    ''' Marks Clinic_id for data-source tools as primary key and identity, not nullable. The
    ''' DataObjectField arguments are primaryKey, isIdentity, isNullable in that order. It is the
    ''' same value PrimaryID returns.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Clinic_id() As Integer
        Get
            Return m_Clinic_id
        End Get
        Set(ByVal value As Integer)
            ' Setting Clinic_id changes PrimaryID at the same moment, since both read m_Clinic_id.
            ' Nothing in this class assigns it, so a newly created record reports 0 for both until
            ' a caller stores the generated id here.
            m_Clinic_id = value
        End Set
    End Property
    Public Property Auto_medical_no_flag() As Boolean
        Get
            Return m_Auto_medical_no_flag
        End Get
        Set(ByVal value As Boolean)
            m_Auto_medical_no_flag = value
        End Set
    End Property
    ''' <summary>
    ''' The Integer type caps this value at 2,147,483,647. Converting a larger Long with CInt before
    ''' setting raises OverflowException rather than wrapping to a negative number.
    ''' </summary>
    Public Property Initial_medical_no() As Integer
        Get
            Return m_Initial_medical_no
        End Get
        Set(ByVal value As Integer)
            m_Initial_medical_no = value
        End Set
    End Property
    ''' <summary>
    ''' The setter keeps the string reference as given. Because .NET strings are immutable, no later
    ''' change elsewhere can alter the text held here.
    ''' </summary>
    Public Property Clinic_name() As String
        Get
            Return m_Clinic_name
        End Get
        Set(ByVal value As String)
            m_Clinic_name = value
        End Set
    End Property
    ''' <summary>
    ''' Position and name are separate strings with no link. Setting one leaves the other unchanged,
    ''' including at Nothing.
    ''' </summary>
    Public Property Representative_position() As String
        Get
            Return m_Representative_position
        End Get
        Set(ByVal value As String)
            m_Representative_position = value
        End Set
    End Property
    Public Property Representative_name() As String
        Get
            Return m_Representative_name
        End Get
        Set(ByVal value As String)
            m_Representative_name = value
        End Set
    End Property
    Public Property Zipcode() As String
        Get
            Return m_Zipcode
        End Get
        Set(ByVal value As String)
            m_Zipcode = value
        End Set
    End Property
    Public Property Address1() As String
        Get
            Return m_Address1
        End Get
        Set(ByVal value As String)
            m_Address1 = value
        End Set
    End Property
    Public Property Address2() As String
        Get
            Return m_Address2
        End Get
        Set(ByVal value As String)
            m_Address2 = value
        End Set
    End Property
    ''' <summary>
    ''' Phone and Fax are stored with no format or digit check. "00-0000-0000" and "0000000000" are
    ''' both kept, and they are not equal as strings.
    ''' </summary>
    Public Property Phone() As String
        Get
            Return m_Phone
        End Get
        Set(ByVal value As String)
            m_Phone = value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return m_Fax
        End Get
        Set(ByVal value As String)
            m_Fax = value
        End Set
    End Property
    ''' <summary>
    ''' Returns exactly the text stored, with no trimming or normalising. Two values meaning the
    ''' same time but written differently, such as "9:00" and "09:00", compare as unequal strings.
    ''' </summary>
    Public Property Start_time() As String
        Get
            Return m_Start_time
        End Get
        Set(ByVal value As String)
            m_Start_time = value
        End Set
    End Property
    ''' <summary>
    ''' Comparing End_time with Start_time as strings orders by characters, not by time: "9:00"
    ''' compares greater than "10:00" because '9' sorts after '1'.
    ''' </summary>
    Public Property End_time() As String
        Get
            Return m_End_time
        End Get
        Set(ByVal value As String)
            m_End_time = value
        End Set
    End Property
    ''' <summary>
    ''' With VB's integer division operator \, a Unit_time of 0 throws DivideByZeroException. With
    ''' /, the result is a Double and becomes Infinity or NaN instead of failing.
    ''' </summary>
    Public Property Unit_time() As Integer
        Get
            Return m_Unit_time
        End Get
        Set(ByVal value As Integer)
            m_Unit_time = value
        End Set
    End Property
    Public Property Reserve_repetition_flag() As Boolean
        Get
            Return m_Reserve_repetition_flag
        End Get
        Set(ByVal value As Boolean)
            m_Reserve_repetition_flag = value
        End Set
    End Property
    ''' <summary>
    ''' Reads back the exact number written. If a caller casts 99 to this enum and sets it, the
    ''' getter returns 99, and ToString gives "99" unless 99 matches a member.
    ''' </summary>
    Public Property Reserve_start_time_kbn() As Common.Enums.ReserveStartTime
        Get
            Return m_Reserve_start_time_kbn
        End Get
        Set(ByVal value As Common.Enums.ReserveStartTime)
            m_Reserve_start_time_kbn = value
        End Set
    End Property
    Public Property Blink_minutes() As Integer
        Get
            Return m_Blink_minutes
        End Get
        Set(ByVal value As Integer)
            m_Blink_minutes = value
        End Set
    End Property
    ''' <summary>
    ''' There is no collection or bit-mask form of the off days, so a caller must read all seven
    ''' properties. For Sunday and Wednesday off, exactly Off_sunday_flag and Off_wednesday_flag are
    ''' True and the other five are False.
    ''' </summary>
    Public Property Off_sunday_flag() As Boolean
        Get
            Return m_Off_sunday_flag
        End Get
        Set(ByVal value As Boolean)
            m_Off_sunday_flag = value
        End Set
    End Property
    Public Property Off_monday_flag() As Boolean
        Get
            Return m_Off_monday_flag
        End Get
        Set(ByVal value As Boolean)
            m_Off_monday_flag = value
        End Set
    End Property
    Public Property Off_tuesday_flag() As Boolean
        Get
            Return m_Off_tuesday_flag
        End Get
        Set(ByVal value As Boolean)
            m_Off_tuesday_flag = value
        End Set
    End Property
    Public Property Off_wednesday_flag() As Boolean
        Get
            Return m_Off_wednesday_flag
        End Get
        Set(ByVal value As Boolean)
            m_Off_wednesday_flag = value
        End Set
    End Property
    Public Property Off_thursday_flag() As Boolean
        Get
            Return m_Off_thursday_flag
        End Get
        Set(ByVal value As Boolean)
            m_Off_thursday_flag = value
        End Set
    End Property
    Public Property Off_friday_flag() As Boolean
        Get
            Return m_Off_friday_flag
        End Get
        Set(ByVal value As Boolean)
            m_Off_friday_flag = value
        End Set
    End Property
    Public Property Off_saturday_flag() As Boolean
        Get
            Return m_Off_saturday_flag
        End Get
        Set(ByVal value As Boolean)
            m_Off_saturday_flag = value
        End Set
    End Property
    Public Property Course_expire_kbn() As Common.Enums.CourseExpireKbn
        Get
            Return m_Course_expire_kbn
        End Get
        Set(ByVal value As Common.Enums.CourseExpireKbn)
            ' This setter stores any value it is given. To reject a number with no named member, a
            ' caller has to test it with [Enum].IsDefined before setting.
            m_Course_expire_kbn = value
        End Set
    End Property
    Public Property Course_account_timing() As Common.Enums.CourseAccountTiming
        Get
            Return m_Course_account_timing
        End Get
        Set(ByVal value As Common.Enums.CourseAccountTiming)
            m_Course_account_timing = value
        End Set
    End Property
    Public Property Course_odd_timing() As Common.Enums.CourseOddTiming
        Get
            Return m_Course_odd_timing
        End Get
        Set(ByVal value As Common.Enums.CourseOddTiming)
            m_Course_odd_timing = value
        End Set
    End Property
    Public Property Course_earmarked() As Common.Enums.CourseEarmarked
        Get
            Return m_Course_earmarked
        End Get
        Set(ByVal value As Common.Enums.CourseEarmarked)
            m_Course_earmarked = value
        End Set
    End Property
    Public Property Option_point_flag() As Boolean
        Get
            Return m_Option_point_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_point_flag = value
        End Set
    End Property
    Public Property Option_schedule_flag() As Boolean
        Get
            Return m_Option_schedule_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_schedule_flag = value
        End Set
    End Property
    Public Property Option_receipt_flag() As Boolean
        Get
            Return m_Option_receipt_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_receipt_flag = value
        End Set
    End Property
    Public Property Option_image_flag() As Boolean
        Get
            Return m_Option_image_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_image_flag = value
        End Set
    End Property
    Public Property Pas_patient_flag() As Boolean
        Get
            Return m_Pas_patient_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_patient_flag = value
        End Set
    End Property
    Public Property Pas_contact_flag() As Boolean
        Get
            Return m_Pas_contact_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_contact_flag = value
        End Set
    End Property
    Public Property Pas_todo_flag() As Boolean
        Get
            Return m_Pas_todo_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_todo_flag = value
        End Set
    End Property
    Public Property Pas_memo_flag() As Boolean
        Get
            Return m_Pas_memo_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_memo_flag = value
        End Set
    End Property
    Public Property Pas_reservation_flag() As Boolean
        Get
            Return m_Pas_reservation_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_reservation_flag = value
        End Set
    End Property
    Public Property Pas_medicalrecord_flag() As Boolean
        Get
            Return m_Pas_medicalrecord_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_medicalrecord_flag = value
        End Set
    End Property
    Public Property Pas_image_flag() As Boolean
        Get
            Return m_Pas_image_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_image_flag = value
        End Set
    End Property
    Public Property Pas_account_flag() As Boolean
        Get
            Return m_Pas_account_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_account_flag = value
        End Set
    End Property
    Public Property Pas_file_flag() As Boolean
        Get
            Return m_Pas_file_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_file_flag = value
        End Set
    End Property
    Public Property Pas_course_flag() As Boolean
        Get
            Return m_Pas_course_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_course_flag = value
        End Set
    End Property
    Public Property Pas_calendar_flag() As Boolean
        Get
            Return m_Pas_calendar_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_calendar_flag = value
        End Set
    End Property
    Public Property Pas_insurance_flag() As Boolean
        Get
            Return m_Pas_insurance_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_insurance_flag = value
        End Set
    End Property
    Public Property Pas_insurance_practice_flag() As Boolean
        Get
            Return m_Pas_insurance_practice_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_insurance_practice_flag = value
        End Set
    End Property
    Public Property Pas_insurance_account_flag() As Boolean
        Get
            Return m_Pas_insurance_account_flag
        End Get
        Set(ByVal value As Boolean)
            m_Pas_insurance_account_flag = value
        End Set
    End Property
    ''' <summary>
    ''' No address format check is made; the string is stored exactly as passed.
    ''' </summary>
    Public Property Sender_address() As String
        Get
            Return m_Sender_address
        End Get
        Set(ByVal value As String)
            m_Sender_address = value
        End Set
    End Property
    ''' <summary>
    ''' Only the server text is held. This class stores no port or credentials and opens no
    ''' connection.
    ''' </summary>
    Public Property Smtp_server() As String
        Get
            Return m_Smtp_server
        End Get
        Set(ByVal value As String)
            m_Smtp_server = value
        End Set
    End Property
    Public Property License_db() As String
        Get
            Return m_License_db
        End Get
        Set(ByVal value As String)
            m_License_db = value
        End Set
    End Property
    Public Property License_count() As Integer
        Get
            Return m_License_count
        End Get
        Set(ByVal value As Integer)
            m_License_count = value
        End Set
    End Property
    ''' <summary>
    ''' A Date carries a time part too. A value set with a time of day compares as later than the
    ''' same day at midnight, so callers comparing by day should compare the .Date parts.
    ''' </summary>
    Public Property License_support_date() As Date
        Get
            Return m_License_support_date
        End Get
        Set(ByVal value As Date)
            m_License_support_date = value
        End Set
    End Property
    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal value As Integer)
            m_Seq = value
        End Set
    End Property
    ''' <summary>
    ''' Date comparisons use the tick count and ignore the Kind, so a value stored as local time and
    ''' one stored as UTC compare as if both were in the same zone.
    ''' </summary>
    Public Property Expire_date() As Date
        Get
            Return m_Expire_date
        End Get
        Set(ByVal value As Date)
            m_Expire_date = value
        End Set
    End Property
    Public Property Reservation_compulsory_input_flag() As Boolean
        Get
            Return m_Reservation_compulsory_input_flag
        End Get
        Set(ByVal value As Boolean)
            m_Reservation_compulsory_input_flag = value
        End Set
    End Property
    Public Property Clinic_code() As String
        Get
            Return m_Clinic_code
        End Get
        Set(ByVal value As String)
            m_Clinic_code = value
        End Set
    End Property
    Public Property Clinic_receipt_name() As String
        Get
            Return m_Clinic_receipt_name
        End Get
        Set(ByVal value As String)
            m_Clinic_receipt_name = value
        End Set
    End Property
    ''' <summary>
    ''' Held as String, not Date, so no date parsing or validation takes place. Whatever text is set
    ''' is returned unchanged.
    ''' </summary>
    Public Property Establish() As String
        Get
            Return m_Establish
        End Get
        Set(ByVal value As String)
            m_Establish = value
        End Set
    End Property
    Public Property Medical_kbn() As Common.Enums.MedicalKbn
        Get
            Return m_Medical_kbn
        End Get
        Set(ByVal value As Common.Enums.MedicalKbn)
            m_Medical_kbn = value
        End Set
    End Property
    Public Property Prefecture_code() As String
        Get
            Return m_Prefecture_code
        End Get
        Set(ByVal value As String)
            m_Prefecture_code = value
        End Set
    End Property
    ''' <summary>
    ''' The enum value is returned exactly as stored. No mapping to or from Medical_kbn is made, so
    ''' the two can hold any pairing of values.
    ''' </summary>
    Public Property Syoho_kbn() As Common.Enums.ShohoKbn
        Get
            Return m_Syoho_kbn
        End Get
        Set(ByVal value As Common.Enums.ShohoKbn)
            m_Syoho_kbn = value
        End Set
    End Property
    Public Property Medical_no_digits() As Integer
        Get
            Return m_Medical_no_digits
        End Get
        Set(ByVal value As Integer)
            m_Medical_no_digits = value
        End Set
    End Property
    Public Property Option_eye_flag() As Boolean
        Get
            Return m_Option_eye_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_eye_flag = value
        End Set
    End Property
    Public Property Option_qrcode_flag() As Boolean
        Get
            Return m_Option_qrcode_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_qrcode_flag = value
        End Set
    End Property
    Public Property Option_multi_server_flag() As Boolean
        Get
            Return m_Option_multi_server_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_multi_server_flag = value
        End Set
    End Property
    Public Property Option_migrated_flag() As Boolean
        Get
            Return m_Option_migrated_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_migrated_flag = value
        End Set
    End Property
    Public Property Generic_kbn() As Common.Enums.GenericKbn
        Get
            Return m_Generic_kbn
        End Get
        Set(ByVal value As Common.Enums.GenericKbn)
            m_Generic_kbn = value
        End Set
    End Property
    Public Property Option_interview_sheet_flag() As Boolean
        Get
            Return m_Option_interview_sheet_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_interview_sheet_flag = value
        End Set
    End Property
    Public Property Option_dental_formula_flag() As Boolean
        Get
            Return m_Option_dental_formula_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_dental_formula_flag = value
        End Set
    End Property
    Public Property Option_kinki_check_flag() As Boolean
        Get
            Return m_Option_kinki_check_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_kinki_check_flag = value
        End Set
    End Property
    Public Property Option_examination_card_flag() As Boolean
        Get
            Return m_Option_examination_card_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_examination_card_flag = value
        End Set
    End Property
    Public Property Option_pconnect_flag() As Boolean
        Get
            Return m_Option_pconnect_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_pconnect_flag = value
        End Set
    End Property
    Public Property Option_drugs_info_flag() As Boolean
        Get
            Return m_Option_drugs_info_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_drugs_info_flag = value
        End Set
    End Property
    Public Property Accounting_default_kbn() As Common.Enums.AccountingDefault
        Get
            Return m_Accounting_default_kbn
        End Get
        Set(ByVal value As Common.Enums.AccountingDefault)
            m_Accounting_default_kbn = value
        End Set
    End Property
    ''' <summary>
    ''' Separate from Course_expire_kbn, and setting one does not change the other. Both must be set
    ''' when a record is built.
    ''' </summary>
    Public Property Course_expire_day_kbn() As Common.Enums.CourseExpireDayKbn
        Get
            Return m_Course_expire_day_kbn
        End Get
        Set(ByVal value As Common.Enums.CourseExpireDayKbn)
            m_Course_expire_day_kbn = value
        End Set
    End Property
    ''' <summary>
    ''' The three priority colours are separate properties of the same enum type. Nothing here stops
    ''' two or all three from holding the same colour.
    ''' </summary>
    Public Property Priority_patient_color1() As Common.Enums.PriorityPatientColor
        Get
            Return m_Priority_patient_color1
        End Get
        Set(ByVal value As Common.Enums.PriorityPatientColor)
            m_Priority_patient_color1 = value
        End Set
    End Property
    Public Property Priority_patient_color2() As Common.Enums.PriorityPatientColor
        Get
            Return m_Priority_patient_color2
        End Get
        Set(ByVal value As Common.Enums.PriorityPatientColor)
            m_Priority_patient_color2 = value
        End Set
    End Property
    Public Property Priority_patient_color3() As Common.Enums.PriorityPatientColor
        Get
            Return m_Priority_patient_color3
        End Get
        Set(ByVal value As Common.Enums.PriorityPatientColor)
            m_Priority_patient_color3 = value
        End Set
    End Property
    Public Property Comment_kbn() As Common.Enums.Commentkbn
        Get
            Return m_Comment_kbn
        End Get
        Set(ByVal value As Common.Enums.Commentkbn)
            m_Comment_kbn = value
        End Set
    End Property
    Public Property Option_online_reservation_flag() As Boolean
        Get
            Return m_Option_online_reservation_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_online_reservation_flag = value
        End Set
    End Property
    ''' <summary>
    ''' The cash drawer and cash change flags are independent. Either can be True while the other is
    ''' False.
    ''' </summary>
    Public Property Option_cash_drawer_flag() As Boolean
        Get
            Return m_Option_cash_drawer_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_cash_drawer_flag = value
        End Set
    End Property
    Public Property Option_cash_change_flag() As Boolean
        Get
            Return m_Option_cash_change_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_cash_change_flag = value
        End Set
    End Property
    Public Property Option_monshin_flag() As Boolean
        Get
            Return m_Option_monshin_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_monshin_flag = value
        End Set
    End Property
    Public Property Auto_time_kbn() As Common.AutoTimeKbn
        Get
            Return m_Auto_time_kbn
        End Get
        Set(ByVal value As Common.AutoTimeKbn)
            m_Auto_time_kbn = value
        End Set
    End Property
    ''' <summary>
    ''' Stores only the chosen setting. No rounding or decimal handling happens in this class.
    ''' </summary>
    Public Property Discount_decimals_kbn() As Common.Enums.DecimalsKbn
        Get
            Return m_Discount_decimals_kbn
        End Get
        Set(ByVal value As Common.Enums.DecimalsKbn)
            m_Discount_decimals_kbn = value
        End Set
    End Property
    Public Property Medicalrecord71_view_flag() As Boolean
        Get
            Return m_Medicalrecord71_view_flag
        End Get
        Set(ByVal value As Boolean)
            m_Medicalrecord71_view_flag = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as a plain string. Nothing here checks that it names an existing file or forms a valid
    ''' path.
    ''' </summary>
    Public Property Clinic_name_receipt_file() As String
        Get
            Return m_Clinic_name_receipt_file
        End Get
        Set(ByVal value As String)
            m_Clinic_name_receipt_file = value
        End Set
    End Property
    Public Property Option_video_chat_flag() As Boolean
        Get
            Return m_Option_video_chat_flag
        End Get
        Set(ByVal value As Boolean)
            m_Option_video_chat_flag = value
        End Set
    End Property
    ''' <summary>
    ''' Reads 0 when unset. Base_id plays no part in PrimaryID.
    ''' </summary>
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As Date)
            m_Create_date = value
        End Set
    End Property
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As Date)
            m_Update_date = value
        End Set
    End Property
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property
    ''' <summary>
    ''' As a plain read-write property, Data_state can be overwritten together with the other fields
    ''' by any code that copies values into the record, such as data binding.
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base Model key by returning Clinic_id, so PrimaryID and Clinic_id can never
    ''' differ. Moving the key to another field means changing both this property and the
    ''' DataObjectField marking on Clinic_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Clinic_id
        End Get
    End Property
#End Region

End Class
End Namespace
