' Wraps one record of a clinic settings table as a typed DataRow, turning each untyped column slot
' into a property of type Integer, Boolean, String, Date or an enum. Each property and each
' IsXColumnNull and SetXColumnNull member reaches its column through the ClinicTable that the
' constructor caches, using that table's DataColumn objects as keys into the base DataRow indexer.
' Reads convert the stored Object with Visual Basic conversion rules and throw
' InvalidCastException when the slot holds DBNull. Callers that may meet missing values must
' therefore test the matching IsXColumnNull function before reading. Writes go straight into the
' row buffer, where DataRow's change tracking and column events take over, and the SetXColumnNull
' methods store DBNull explicitly.
Namespace Schema
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ClinicRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed reference to the owning table, cast once so that no accessor has to recast
        ''' Me.Table. Every property, IsNull test and SetNull method looks up its DataColumn here,
        ''' so these column keys are valid only for the table this row was built for.
        ''' </summary>
        Private m_ClinicTable As ClinicTable
        
        ''' <summary>
        ''' Friend, so code outside the assembly cannot create a row directly. DataRowBuilder
        ''' instances come from the DataTable when it creates rows, which ties each ClinicRow to a
        ''' table before any column is read.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor must run first, because Me.Table is available only after the
            ' builder has attached the row to its table.
            MyBase.New(rb)
            ' The cast assumes the owning table is a ClinicTable. A row built by any other table
            ' type throws InvalidCastException here, at construction, rather than later in an
            ' accessor.
            Me.m_ClinicTable = CType(Me.Table,ClinicTable)
        End Sub
        
        ''' <summary>
        ''' The read goes through the DataRow indexer and VB CType. A DBNull slot makes it throw
        ''' InvalidCastException, for example on a freshly added row whose column has no default, so
        ''' test IsClinic_idColumnNull first when the value may be missing.
        ''' </summary>
        Public Property Clinic_id() As Integer
            Get
                Return CType(Me(Me.m_ClinicTable.Clinic_idColumn),Integer)
            End Get
            Set
                ' Assigning through the DataRow indexer raises the table's ColumnChanging and
                ' ColumnChanged events and moves an Unchanged row to Modified. The column's own
                ' DataType and constraints decide whether the value is accepted.
                Me(Me.m_ClinicTable.Clinic_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' If the column holds numbers rather than Boolean values, VB conversion maps 0 to False
        ''' and any other number to True, so a stored 2 reads back as True. A DBNull slot still
        ''' throws.
        ''' </summary>
        Public Property Auto_medical_no_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Auto_medical_no_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Auto_medical_no_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Integer read uses VB conversion, which rounds a non-integral number half to even.
        ''' For example, a stored 2.5 becomes 2 and 3.5 becomes 4, while a value outside Integer
        ''' range throws OverflowException.
        ''' </summary>
        Public Property Initial_medical_no() As Integer
            Get
                Return CType(Me(Me.m_ClinicTable.Initial_medical_noColumn),Integer)
            End Get
            Set
                Me(Me.m_ClinicTable.Initial_medical_noColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String reads do not turn DBNull into Nothing or a zero-length string. CType on DBNull
        ''' throws InvalidCastException, so a missing name has to be detected with
        ''' IsClinic_nameColumnNull.
        ''' </summary>
        Public Property Clinic_name() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Clinic_nameColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Clinic_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the text exactly as stored, with no trimming and no length check in this
        ''' accessor. The DBNull rule is the same as for the other text properties.
        ''' </summary>
        Public Property Representative_position() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Representative_positionColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Representative_positionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of Representative_position. Each has its own null state, so one can be set
        ''' while the other stays DBNull.
        ''' </summary>
        Public Property Representative_name() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Representative_nameColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Representative_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed String, so this accessor does not turn a code with leading zeros into a number. No
        ''' format is checked, and whatever the column accepts is returned unchanged.
        ''' </summary>
        Public Property Zipcode() As String
            Get
                Return CType(Me(Me.m_ClinicTable.ZipcodeColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.ZipcodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Address1 and Address2 are separate columns with separate null states. Clearing one
        ''' through its SetXColumnNull method leaves the other untouched.
        ''' </summary>
        Public Property Address1() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Address1Column),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Address1Column) = value
            End Set
        End Property
        
        Public Property Address2() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Address2Column),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Address2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and returned as text with no format or length check in this class.
        ''' </summary>
        Public Property Phone() As String
            Get
                Return CType(Me(Me.m_ClinicTable.PhoneColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.PhoneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same text rules as Phone and is not checked against it.
        ''' </summary>
        Public Property Fax() As String
            Get
                Return CType(Me(Me.m_ClinicTable.FaxColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.FaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The time is carried as a String, not as a Date or TimeSpan. This accessor neither parses
        ''' it nor compares it with End_time, so a start later than the end is not rejected here.
        ''' </summary>
        Public Property Start_time() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Start_timeColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Start_timeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read independently of Start_time. Either one can be DBNull while the other holds text.
        ''' </summary>
        Public Property End_time() As String
            Get
                Return CType(Me(Me.m_ClinicTable.End_timeColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.End_timeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing in the row stops 0 or a negative number from being stored. A DBNull slot throws
        ''' rather than yielding 0.
        ''' </summary>
        Public Property Unit_time() As Integer
            Get
                Return CType(Me(Me.m_ClinicTable.Unit_timeColumn),Integer)
            End Get
            Set
                Me(Me.m_ClinicTable.Unit_timeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull slot throws InvalidCastException instead of reading as False, so a flag that
        ''' was never set cannot be told apart from False without
        ''' IsReserve_repetition_flagColumnNull.
        ''' </summary>
        Public Property Reserve_repetition_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Reserve_repetition_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Reserve_repetition_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The enum read takes two steps: the stored Object is converted to Integer, then
        ''' reinterpreted as ReserveStartTime. A stored 2 gives the member whose value is 2. A
        ''' stored 99 still comes back as an enum value of 99 even if no member has that number,
        ''' because no definedness check is made.
        ''' </summary>
        Public Property Reserve_start_time_kbn() As Global.FENDAZA.Common.Enums.ReserveStartTime
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Reserve_start_time_kbnColumn),Integer),FENDAZA.Common.Enums.ReserveStartTime)
            End Get
            Set
                ' The boxed enum is handed to the DataRow unchanged, and the column's DataType
                ' decides how it is stored. The getter can read it back only if the stored form
                ' converts to Integer.
                Me(Me.m_ClinicTable.Reserve_start_time_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain Integer with no range check. Like every other Integer property here, it throws on
        ''' DBNull rather than returning 0.
        ''' </summary>
        Public Property Blink_minutes() As Integer
            Get
                Return CType(Me(Me.m_ClinicTable.Blink_minutesColumn),Integer)
            End Get
            Set
                Me(Me.m_ClinicTable.Blink_minutesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each weekday has its own flag column, and the seven are independent. No rule here keeps
        ''' at least one day unflagged or ties the flags to one another.
        ''' </summary>
        Public Property Off_sunday_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Off_sunday_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Off_sunday_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same read rule as Off_sunday_flag: True or False as stored, and an exception on DBNull.
        ''' </summary>
        Public Property Off_monday_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Off_monday_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Off_monday_flagColumn) = value
            End Set
        End Property
        
        Public Property Off_tuesday_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Off_tuesday_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Off_tuesday_flagColumn) = value
            End Set
        End Property
        
        Public Property Off_wednesday_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Off_wednesday_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Off_wednesday_flagColumn) = value
            End Set
        End Property
        
        Public Property Off_thursday_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Off_thursday_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Off_thursday_flagColumn) = value
            End Set
        End Property
        
        Public Property Off_friday_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Off_friday_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Off_friday_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last of the seven weekday flags. Code that scans the whole week should test each flag
        ''' with its IsOff_..._flagColumnNull function, because any DBNull slot makes its getter
        ''' throw.
        ''' </summary>
        Public Property Off_saturday_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Off_saturday_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Off_saturday_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because the Integer step uses VB conversion, a text value such as "3" in the column is
        ''' accepted and becomes 3. A non-numeric string throws InvalidCastException before the enum
        ''' cast is reached.
        ''' </summary>
        Public Property Course_expire_kbn() As Global.FENDAZA.Common.Enums.CourseExpireKbn
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Course_expire_kbnColumn),Integer),FENDAZA.Common.Enums.CourseExpireKbn)
            End Get
            Set
                Me(Me.m_ClinicTable.Course_expire_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores the enum itself, while the getter expects something convertible to
        ''' Integer. The two round-trip only when the column accepts the boxed enum and keeps its
        ''' numeric value.
        ''' </summary>
        Public Property Course_account_timing() As Global.FENDAZA.Common.Enums.CourseAccountTiming
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Course_account_timingColumn),Integer),FENDAZA.Common.Enums.CourseAccountTiming)
            End Get
            Set
                Me(Me.m_ClinicTable.Course_account_timingColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read through the same Integer-then-enum path as the other enum properties, with no check
        ''' that the number names a defined member.
        ''' </summary>
        Public Property Course_odd_timing() As Global.FENDAZA.Common.Enums.CourseOddTiming
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Course_odd_timingColumn),Integer),FENDAZA.Common.Enums.CourseOddTiming)
            End Get
            Set
                Me(Me.m_ClinicTable.Course_odd_timingColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same two-step conversion. A DBNull slot fails at the Integer step, before the enum cast.
        ''' </summary>
        Public Property Course_earmarked() As Global.FENDAZA.Common.Enums.CourseEarmarked
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Course_earmarkedColumn),Integer),FENDAZA.Common.Enums.CourseEarmarked)
            End Get
            Set
                Me(Me.m_ClinicTable.Course_earmarkedColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' First of the Option_ flags. Each is an independent Boolean column with its own IsNull
        ''' and SetNull pair, and this class derives none of them from another.
        ''' </summary>
        Public Property Option_point_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_point_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_point_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of Option_point_flag and the other option columns. Setting one changes no
        ''' other column.
        ''' </summary>
        Public Property Option_schedule_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_schedule_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_schedule_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean read with the usual rules: numeric storage maps 0 to False, and DBNull throws.
        ''' </summary>
        Public Property Option_receipt_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_receipt_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_receipt_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from Pas_image_flag. The two image-related columns are read and written
        ''' independently.
        ''' </summary>
        Public Property Option_image_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_image_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_image_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' First of the Pas_ flags, which follow the same read rule: True or False as stored, and
        ''' InvalidCastException on DBNull.
        ''' </summary>
        Public Property Pas_patient_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_patient_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_patient_flagColumn) = value
            End Set
        End Property
        
        Public Property Pas_contact_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_contact_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_contact_flagColumn) = value
            End Set
        End Property
        
        Public Property Pas_todo_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_todo_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_todo_flagColumn) = value
            End Set
        End Property
        
        Public Property Pas_memo_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_memo_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_memo_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of Option_online_reservation_flag and Reservation_compulsory_input_flag. The
        ''' row keeps no relation between them.
        ''' </summary>
        Public Property Pas_reservation_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_reservation_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_reservation_flagColumn) = value
            End Set
        End Property
        
        Public Property Pas_medicalrecord_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_medicalrecord_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_medicalrecord_flagColumn) = value
            End Set
        End Property
        
        Public Property Pas_image_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_image_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_image_flagColumn) = value
            End Set
        End Property
        
        Public Property Pas_account_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_account_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_account_flagColumn) = value
            End Set
        End Property
        
        Public Property Pas_file_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_file_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_file_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not linked to the Course_ enum columns. Turning this flag off does not clear or check
        ''' them.
        ''' </summary>
        Public Property Pas_course_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_course_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_course_flagColumn) = value
            End Set
        End Property
        
        Public Property Pas_calendar_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_calendar_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_calendar_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate column from the two Pas_insurance_ flags that follow. Setting this one neither
        ''' changes nor validates them.
        ''' </summary>
        Public Property Pas_insurance_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_insurance_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_insurance_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and written independently of Pas_insurance_flag, so it can be True while that flag
        ''' is False.
        ''' </summary>
        Public Property Pas_insurance_practice_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_insurance_practice_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_insurance_practice_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Third of the insurance-related Pas_ flags, with its own null state.
        ''' </summary>
        Public Property Pas_insurance_account_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Pas_insurance_account_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Pas_insurance_account_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text passed through unchanged. This row does not validate the value's format.
        ''' </summary>
        Public Property Sender_address() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Sender_addressColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Sender_addressColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text with no parsing in this accessor. A DBNull slot throws like the other
        ''' strings.
        ''' </summary>
        Public Property Smtp_server() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Smtp_serverColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Smtp_serverColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returned as stored text. Nothing here opens or checks what it names.
        ''' </summary>
        Public Property License_db() As String
            Get
                Return CType(Me(Me.m_ClinicTable.License_dbColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.License_dbColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer with no lower or upper bound enforced in this class. VB conversion rounds a
        ''' stored fraction half to even, so 4.5 reads as 4.
        ''' </summary>
        Public Property License_count() As Integer
            Get
                Return CType(Me(Me.m_ClinicTable.License_countColumn),Integer)
            End Get
            Set
                Me(Me.m_ClinicTable.License_countColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Date read uses VB conversion. A stored DateTime comes back unchanged, while a text
        ''' value is parsed with the current culture and throws if it does not parse. DBNull throws
        ''' too.
        ''' </summary>
        Public Property License_support_date() As Date
            Get
                Return CType(Me(Me.m_ClinicTable.License_support_dateColumn),Date)
            End Get
            Set
                Me(Me.m_ClinicTable.License_support_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain Integer read and write. This accessor does not generate or increment the value.
        ''' </summary>
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_ClinicTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_ClinicTable.SeqColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No comparison with License_support_date or with the current date is made here. An
        ''' earlier expiry than support date is stored as given.
        ''' </summary>
        Public Property Expire_date() As Date
            Get
                Return CType(Me(Me.m_ClinicTable.Expire_dateColumn),Date)
            End Get
            Set
                Me(Me.m_ClinicTable.Expire_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean column, read with the same DBNull rule as the other flags.
        ''' </summary>
        Public Property Reservation_compulsory_input_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Reservation_compulsory_input_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Reservation_compulsory_input_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Clinic_code is text and independent of the integer Clinic_id. Nothing here keeps the two
        ''' consistent.
        ''' </summary>
        Public Property Clinic_code() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Clinic_codeColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Clinic_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Clinic_name, Clinic_receipt_name and Clinic_name_receipt_file are three separate
        ''' columns. Changing one does not copy into the others.
        ''' </summary>
        Public Property Clinic_receipt_name() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Clinic_receipt_nameColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Clinic_receipt_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text with no parsing. Each column's null state is tested on its own.
        ''' </summary>
        Public Property Establish() As String
            Get
                Return CType(Me(Me.m_ClinicTable.EstablishColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.EstablishColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer-then-enum read into MedicalKbn. An undefined number passes through as a raw enum
        ''' value.
        ''' </summary>
        Public Property Medical_kbn() As Global.FENDAZA.Common.Enums.MedicalKbn
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Medical_kbnColumn),Integer),FENDAZA.Common.Enums.MedicalKbn)
            End Get
            Set
                Me(Me.m_ClinicTable.Medical_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed String, so a code such as one with a leading zero is returned as stored rather
        ''' than as a number.
        ''' </summary>
        Public Property Prefecture_code() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Prefecture_codeColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Prefecture_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property is named Syoho_kbn but returns FENDAZA.Common.Enums.ShohoKbn, so a search
        ''' by one spelling will not find the other. The code is converted through Integer, and
        ''' undefined values pass through unchecked.
        ''' </summary>
        Public Property Syoho_kbn() As Global.FENDAZA.Common.Enums.ShohoKbn
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Syoho_kbnColumn),Integer),FENDAZA.Common.Enums.ShohoKbn)
            End Get
            Set
                Me(Me.m_ClinicTable.Syoho_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No link to Initial_medical_no is checked. For example, a digit count of 3 does not stop
        ''' Initial_medical_no from holding 12345 in this class.
        ''' </summary>
        Public Property Medical_no_digits() As Integer
            Get
                Return CType(Me(Me.m_ClinicTable.Medical_no_digitsColumn),Integer)
            End Get
            Set
                Me(Me.m_ClinicTable.Medical_no_digitsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean option flag with its own IsNull and SetNull pair.
        ''' </summary>
        Public Property Option_eye_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_eye_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_eye_flagColumn) = value
            End Set
        End Property
        
        Public Property Option_qrcode_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_qrcode_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_qrcode_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only stores the flag. This accessor changes no connection or other setting when it is
        ''' set.
        ''' </summary>
        Public Property Option_multi_server_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_multi_server_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_multi_server_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent Boolean column. Reading it on DBNull throws rather than returning False.
        ''' </summary>
        Public Property Option_migrated_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_migrated_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_migrated_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Converted through Integer into GenericKbn with no definedness check.
        ''' </summary>
        Public Property Generic_kbn() As Global.FENDAZA.Common.Enums.GenericKbn
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Generic_kbnColumn),Integer),FENDAZA.Common.Enums.GenericKbn)
            End Get
            Set
                Me(Me.m_ClinicTable.Generic_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from Option_monshin_flag. The two columns are not synchronized by this class.
        ''' </summary>
        Public Property Option_interview_sheet_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_interview_sheet_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_interview_sheet_flagColumn) = value
            End Set
        End Property
        
        Public Property Option_dental_formula_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_dental_formula_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_dental_formula_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean read with the standard rules. The name is used as it stands.
        ''' </summary>
        Public Property Option_kinki_check_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_kinki_check_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_kinki_check_flagColumn) = value
            End Set
        End Property
        
        Public Property Option_examination_card_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_examination_card_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_examination_card_flagColumn) = value
            End Set
        End Property
        
        Public Property Option_pconnect_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_pconnect_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_pconnect_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of Option_kinki_check_flag. Each option can be set without the other.
        ''' </summary>
        Public Property Option_drugs_info_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_drugs_info_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_drugs_info_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer-then-enum read into AccountingDefault. A stored number outside the enum's
        ''' members is still returned.
        ''' </summary>
        Public Property Accounting_default_kbn() As Global.FENDAZA.Common.Enums.AccountingDefault
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Accounting_default_kbnColumn),Integer),FENDAZA.Common.Enums.AccountingDefault)
            End Get
            Set
                Me(Me.m_ClinicTable.Accounting_default_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A separate column from Course_expire_kbn, with its own enum type. The row accepts any
        ''' combination of the two.
        ''' </summary>
        Public Property Course_expire_day_kbn() As Global.FENDAZA.Common.Enums.CourseExpireDayKbn
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Course_expire_day_kbnColumn),Integer),FENDAZA.Common.Enums.CourseExpireDayKbn)
            End Get
            Set
                Me(Me.m_ClinicTable.Course_expire_day_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Three columns share the PriorityPatientColor enum. The row does not stop the same color
        ''' from appearing in more than one of them.
        ''' </summary>
        Public Property Priority_patient_color1() As Global.FENDAZA.Common.Enums.PriorityPatientColor
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Priority_patient_color1Column),Integer),FENDAZA.Common.Enums.PriorityPatientColor)
            End Get
            Set
                Me(Me.m_ClinicTable.Priority_patient_color1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same conversion as Priority_patient_color1 and read independently. A DBNull here does
        ''' not affect the other two.
        ''' </summary>
        Public Property Priority_patient_color2() As Global.FENDAZA.Common.Enums.PriorityPatientColor
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Priority_patient_color2Column),Integer),FENDAZA.Common.Enums.PriorityPatientColor)
            End Get
            Set
                Me(Me.m_ClinicTable.Priority_patient_color2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Third color slot, with its own null state and its own IsNull and SetNull pair.
        ''' </summary>
        Public Property Priority_patient_color3() As Global.FENDAZA.Common.Enums.PriorityPatientColor
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Priority_patient_color3Column),Integer),FENDAZA.Common.Enums.PriorityPatientColor)
            End Get
            Set
                Me(Me.m_ClinicTable.Priority_patient_color3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The enum type is spelled Commentkbn with a lower-case k, unlike the property, so a
        ''' search on one spelling misses the other. The read goes through Integer like the others.
        ''' </summary>
        Public Property Comment_kbn() As Global.FENDAZA.Common.Enums.Commentkbn
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Comment_kbnColumn),Integer),FENDAZA.Common.Enums.Commentkbn)
            End Get
            Set
                Me(Me.m_ClinicTable.Comment_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from Pas_reservation_flag. The two reservation-related flags are not tied
        ''' together.
        ''' </summary>
        Public Property Option_online_reservation_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_online_reservation_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_online_reservation_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of Option_cash_change_flag, so either can be True alone.
        ''' </summary>
        Public Property Option_cash_drawer_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_cash_drawer_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_cash_drawer_flagColumn) = value
            End Set
        End Property
        
        Public Property Option_cash_change_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_cash_change_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_cash_change_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean option flag with the standard DBNull rule.
        ''' </summary>
        Public Property Option_monshin_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_monshin_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_monshin_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the other coded settings, this enum type is FENDAZA.Common.AutoTimeKbn, not a
        ''' type in FENDAZA.Common.Enums. Code that switches between the two namespaces must keep
        ''' that difference. The stored number is cast through Integer, and an undefined code is not
        ''' rejected.
        ''' </summary>
        Public Property Auto_time_kbn() As Global.FENDAZA.Common.AutoTimeKbn
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Auto_time_kbnColumn),Integer),FENDAZA.Common.AutoTimeKbn)
            End Get
            Set
                Me(Me.m_ClinicTable.Auto_time_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only the enum code is stored and returned. This row performs no rounding or decimal
        ''' handling itself.
        ''' </summary>
        Public Property Discount_decimals_kbn() As Global.FENDAZA.Common.Enums.DecimalsKbn
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Discount_decimals_kbnColumn),Integer),FENDAZA.Common.Enums.DecimalsKbn)
            End Get
            Set
                Me(Me.m_ClinicTable.Discount_decimals_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean flag. The digits in the name are part of the column name as it stands.
        ''' </summary>
        Public Property Medicalrecord71_view_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Medicalrecord71_view_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Medicalrecord71_view_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text column, distinct from Clinic_receipt_name and Clinic_name. No file-name check is
        ''' made here.
        ''' </summary>
        Public Property Clinic_name_receipt_file() As String
            Get
                Return CType(Me(Me.m_ClinicTable.Clinic_name_receipt_fileColumn),String)
            End Get
            Set
                Me(Me.m_ClinicTable.Clinic_name_receipt_fileColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean option flag with its own null state.
        ''' </summary>
        Public Property Option_video_chat_flag() As Boolean
            Get
                Return CType(Me(Me.m_ClinicTable.Option_video_chat_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_ClinicTable.Option_video_chat_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain Integer. Nothing in this class checks it against another table.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_ClinicTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ClinicTable.Base_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Create_date and Create_user_id are ordinary read-write properties. Nothing in this class
        ''' fills them when the row is added.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_ClinicTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_ClinicTable.Create_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain Integer with no check against any user list in this class.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_ClinicTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ClinicTable.Create_user_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not refreshed by the other setters. Assigning any other property leaves Update_date as
        ''' it was.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_ClinicTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_ClinicTable.Update_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Update_date, changed only when assigned explicitly.
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_ClinicTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ClinicTable.Update_user_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This column is separate from the DataRow's own RowState, and changing one does not
        ''' change the other. Assigning Data_state moves an Unchanged row to Modified, like any
        ''' other column.
        ''' </summary>
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_ClinicTable.Data_stateColumn),Integer),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_ClinicTable.Data_stateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataRow.IsNull is True only for DBNull in the row's current version. A stored 0 counts
        ''' as not null here.
        ''' </summary>
        Public Function IsClinic_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Clinic_idColumn)
        End Function
        
        Public Function IsAuto_medical_no_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Auto_medical_no_flagColumn)
        End Function
        
        Public Function IsInitial_medical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Initial_medical_noColumn)
        End Function
        
        ''' <summary>
        ''' A zero-length name counts as not null here. Callers that need a non-blank name must
        ''' check the string as well.
        ''' </summary>
        Public Function IsClinic_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Clinic_nameColumn)
        End Function
        
        Public Function IsRepresentative_positionColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Representative_positionColumn)
        End Function
        
        Public Function IsRepresentative_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Representative_nameColumn)
        End Function
        
        Public Function IsZipcodeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.ZipcodeColumn)
        End Function
        
        Public Function IsAddress1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Address1Column)
        End Function
        
        Public Function IsAddress2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Address2Column)
        End Function
        
        Public Function IsPhoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.PhoneColumn)
        End Function
        
        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.FaxColumn)
        End Function
        
        ''' <summary>
        ''' Tells whether the Start_time getter can be called without throwing. It says nothing
        ''' about whether the text is a valid time.
        ''' </summary>
        Public Function IsStart_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Start_timeColumn)
        End Function
        
        Public Function IsEnd_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.End_timeColumn)
        End Function
        
        Public Function IsUnit_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Unit_timeColumn)
        End Function
        
        Public Function IsReserve_repetition_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Reserve_repetition_flagColumn)
        End Function
        
        ''' <summary>
        ''' Guards the enum getter against DBNull only. A stored number that names no member still
        ''' passes this test.
        ''' </summary>
        Public Function IsReserve_start_time_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Reserve_start_time_kbnColumn)
        End Function
        
        Public Function IsBlink_minutesColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Blink_minutesColumn)
        End Function
        
        ''' <summary>
        ''' One of seven separate null tests, one per weekday. A True here says nothing about the
        ''' other six days.
        ''' </summary>
        Public Function IsOff_sunday_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Off_sunday_flagColumn)
        End Function
        
        Public Function IsOff_monday_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Off_monday_flagColumn)
        End Function
        
        Public Function IsOff_tuesday_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Off_tuesday_flagColumn)
        End Function
        
        Public Function IsOff_wednesday_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Off_wednesday_flagColumn)
        End Function
        
        Public Function IsOff_thursday_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Off_thursday_flagColumn)
        End Function
        
        Public Function IsOff_friday_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Off_friday_flagColumn)
        End Function
        
        Public Function IsOff_saturday_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Off_saturday_flagColumn)
        End Function
        
        ''' <summary>
        ''' Tells whether the enum getter is safe to call. It does not tell whether the stored
        ''' number is a defined member.
        ''' </summary>
        Public Function IsCourse_expire_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Course_expire_kbnColumn)
        End Function
        
        Public Function IsCourse_account_timingColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Course_account_timingColumn)
        End Function
        
        Public Function IsCourse_odd_timingColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Course_odd_timingColumn)
        End Function
        
        Public Function IsCourse_earmarkedColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Course_earmarkedColumn)
        End Function
        
        Public Function IsOption_point_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_point_flagColumn)
        End Function
        
        Public Function IsOption_schedule_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_schedule_flagColumn)
        End Function
        
        Public Function IsOption_receipt_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_receipt_flagColumn)
        End Function
        
        Public Function IsOption_image_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_image_flagColumn)
        End Function
        
        Public Function IsPas_patient_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_patient_flagColumn)
        End Function
        
        Public Function IsPas_contact_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_contact_flagColumn)
        End Function
        
        Public Function IsPas_todo_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_todo_flagColumn)
        End Function
        
        Public Function IsPas_memo_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_memo_flagColumn)
        End Function
        
        Public Function IsPas_reservation_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_reservation_flagColumn)
        End Function
        
        Public Function IsPas_medicalrecord_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_medicalrecord_flagColumn)
        End Function
        
        Public Function IsPas_image_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_image_flagColumn)
        End Function
        
        Public Function IsPas_account_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_account_flagColumn)
        End Function
        
        Public Function IsPas_file_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_file_flagColumn)
        End Function
        
        Public Function IsPas_course_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_course_flagColumn)
        End Function
        
        Public Function IsPas_calendar_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_calendar_flagColumn)
        End Function
        
        Public Function IsPas_insurance_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_insurance_flagColumn)
        End Function
        
        Public Function IsPas_insurance_practice_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_insurance_practice_flagColumn)
        End Function
        
        Public Function IsPas_insurance_account_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Pas_insurance_account_flagColumn)
        End Function
        
        ''' <summary>
        ''' A False result means the slot holds some value. That value can still be an empty text.
        ''' </summary>
        Public Function IsSender_addressColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Sender_addressColumn)
        End Function
        
        Public Function IsSmtp_serverColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Smtp_serverColumn)
        End Function
        
        Public Function IsLicense_dbColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.License_dbColumn)
        End Function
        
        Public Function IsLicense_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.License_countColumn)
        End Function
        
        ''' <summary>
        ''' Check this before reading License_support_date, because the Date conversion throws on
        ''' DBNull.
        ''' </summary>
        Public Function IsLicense_support_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.License_support_dateColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.SeqColumn)
        End Function
        
        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Expire_dateColumn)
        End Function
        
        Public Function IsReservation_compulsory_input_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Reservation_compulsory_input_flagColumn)
        End Function
        
        ''' <summary>
        ''' Independent of IsClinic_idColumnNull, so the code can be null while the id is set, and
        ''' the reverse.
        ''' </summary>
        Public Function IsClinic_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Clinic_codeColumn)
        End Function
        
        Public Function IsClinic_receipt_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Clinic_receipt_nameColumn)
        End Function
        
        Public Function IsEstablishColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.EstablishColumn)
        End Function
        
        Public Function IsMedical_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Medical_kbnColumn)
        End Function
        
        Public Function IsPrefecture_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Prefecture_codeColumn)
        End Function
        
        ''' <summary>
        ''' Tests the same column the Syoho_kbn property reads. The method follows the property's
        ''' spelling, not the enum's.
        ''' </summary>
        Public Function IsSyoho_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Syoho_kbnColumn)
        End Function
        
        Public Function IsMedical_no_digitsColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Medical_no_digitsColumn)
        End Function
        
        Public Function IsOption_eye_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_eye_flagColumn)
        End Function
        
        Public Function IsOption_qrcode_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_qrcode_flagColumn)
        End Function
        
        Public Function IsOption_multi_server_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_multi_server_flagColumn)
        End Function
        
        Public Function IsOption_migrated_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_migrated_flagColumn)
        End Function
        
        Public Function IsGeneric_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Generic_kbnColumn)
        End Function
        
        Public Function IsOption_interview_sheet_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_interview_sheet_flagColumn)
        End Function
        
        Public Function IsOption_dental_formula_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_dental_formula_flagColumn)
        End Function
        
        Public Function IsOption_kinki_check_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_kinki_check_flagColumn)
        End Function
        
        Public Function IsOption_examination_card_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_examination_card_flagColumn)
        End Function
        
        Public Function IsOption_pconnect_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_pconnect_flagColumn)
        End Function
        
        Public Function IsOption_drugs_info_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_drugs_info_flagColumn)
        End Function
        
        Public Function IsAccounting_default_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Accounting_default_kbnColumn)
        End Function
        
        Public Function IsCourse_expire_day_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Course_expire_day_kbnColumn)
        End Function
        
        ''' <summary>
        ''' Each of the three color columns needs its own test. They are not checked together.
        ''' </summary>
        Public Function IsPriority_patient_color1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Priority_patient_color1Column)
        End Function
        
        Public Function IsPriority_patient_color2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Priority_patient_color2Column)
        End Function
        
        Public Function IsPriority_patient_color3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Priority_patient_color3Column)
        End Function
        
        Public Function IsComment_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Comment_kbnColumn)
        End Function
        
        Public Function IsOption_online_reservation_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_online_reservation_flagColumn)
        End Function
        
        Public Function IsOption_cash_drawer_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_cash_drawer_flagColumn)
        End Function
        
        Public Function IsOption_cash_change_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_cash_change_flagColumn)
        End Function
        
        Public Function IsOption_monshin_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_monshin_flagColumn)
        End Function
        
        ''' <summary>
        ''' Guards Auto_time_kbn, whose getter throws on DBNull like the other enum reads.
        ''' </summary>
        Public Function IsAuto_time_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Auto_time_kbnColumn)
        End Function
        
        Public Function IsDiscount_decimals_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Discount_decimals_kbnColumn)
        End Function
        
        Public Function IsMedicalrecord71_view_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Medicalrecord71_view_flagColumn)
        End Function
        
        Public Function IsClinic_name_receipt_fileColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Clinic_name_receipt_fileColumn)
        End Function
        
        Public Function IsOption_video_chat_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Option_video_chat_flagColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Base_idColumn)
        End Function
        
        ''' <summary>
        ''' Because Create_date is never filled automatically here, a new row can report True until
        ''' a value is assigned.
        ''' </summary>
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Update_user_idColumn)
        End Function
        
        ''' <summary>
        ''' Last of the null tests. It reads the Data_state column only, not the DataRow's RowState.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ClinicTable.Data_stateColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull through the same indexer as the property setter, so events and RowState
        ''' change in the same way. Afterwards Clinic_id throws until a new value is assigned, and a
        ''' column that disallows nulls raises an exception on this write.
        ''' </summary>
        Public Sub SetClinic_idColumnNull()
            Me(Me.m_ClinicTable.Clinic_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAuto_medical_no_flagColumnNull()
            Me(Me.m_ClinicTable.Auto_medical_no_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInitial_medical_noColumnNull()
            Me(Me.m_ClinicTable.Initial_medical_noColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing to DBNull differs from assigning a zero-length string. Only this call makes
        ''' IsClinic_nameColumnNull return True.
        ''' </summary>
        Public Sub SetClinic_nameColumnNull()
            Me(Me.m_ClinicTable.Clinic_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetRepresentative_positionColumnNull()
            Me(Me.m_ClinicTable.Representative_positionColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetRepresentative_nameColumnNull()
            Me(Me.m_ClinicTable.Representative_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After this call, Zipcode throws InvalidCastException on read instead of returning text.
        ''' </summary>
        Public Sub SetZipcodeColumnNull()
            Me(Me.m_ClinicTable.ZipcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress1ColumnNull()
            Me(Me.m_ClinicTable.Address1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress2ColumnNull()
            Me(Me.m_ClinicTable.Address2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPhoneColumnNull()
            Me(Me.m_ClinicTable.PhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFaxColumnNull()
            Me(Me.m_ClinicTable.FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStart_timeColumnNull()
            Me(Me.m_ClinicTable.Start_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEnd_timeColumnNull()
            Me(Me.m_ClinicTable.End_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUnit_timeColumnNull()
            Me(Me.m_ClinicTable.Unit_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetReserve_repetition_flagColumnNull()
            Me(Me.m_ClinicTable.Reserve_repetition_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After this call, the enum getter throws rather than returning a default member such as
        ''' the one with value 0.
        ''' </summary>
        Public Sub SetReserve_start_time_kbnColumnNull()
            Me(Me.m_ClinicTable.Reserve_start_time_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBlink_minutesColumnNull()
            Me(Me.m_ClinicTable.Blink_minutesColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears only the Sunday flag. The other six weekday columns keep their values.
        ''' </summary>
        Public Sub SetOff_sunday_flagColumnNull()
            Me(Me.m_ClinicTable.Off_sunday_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOff_monday_flagColumnNull()
            Me(Me.m_ClinicTable.Off_monday_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOff_tuesday_flagColumnNull()
            Me(Me.m_ClinicTable.Off_tuesday_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOff_wednesday_flagColumnNull()
            Me(Me.m_ClinicTable.Off_wednesday_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOff_thursday_flagColumnNull()
            Me(Me.m_ClinicTable.Off_thursday_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOff_friday_flagColumnNull()
            Me(Me.m_ClinicTable.Off_friday_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOff_saturday_flagColumnNull()
            Me(Me.m_ClinicTable.Off_saturday_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Leaves Course_expire_day_kbn as it was. The two course-expiry columns are cleared
        ''' separately.
        ''' </summary>
        Public Sub SetCourse_expire_kbnColumnNull()
            Me(Me.m_ClinicTable.Course_expire_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCourse_account_timingColumnNull()
            Me(Me.m_ClinicTable.Course_account_timingColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCourse_odd_timingColumnNull()
            Me(Me.m_ClinicTable.Course_odd_timingColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCourse_earmarkedColumnNull()
            Me(Me.m_ClinicTable.Course_earmarkedColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_point_flagColumnNull()
            Me(Me.m_ClinicTable.Option_point_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_schedule_flagColumnNull()
            Me(Me.m_ClinicTable.Option_schedule_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_receipt_flagColumnNull()
            Me(Me.m_ClinicTable.Option_receipt_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_image_flagColumnNull()
            Me(Me.m_ClinicTable.Option_image_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears only the Pas_patient_flag column. None of the other Pas_ flags change.
        ''' </summary>
        Public Sub SetPas_patient_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_patient_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_contact_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_contact_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_todo_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_todo_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_memo_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_memo_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_reservation_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_reservation_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_medicalrecord_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_medicalrecord_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_image_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_image_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_account_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_account_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_file_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_file_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_course_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_course_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_calendar_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_calendar_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_insurance_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_insurance_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_insurance_practice_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_insurance_practice_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPas_insurance_account_flagColumnNull()
            Me(Me.m_ClinicTable.Pas_insurance_account_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Stores DBNull, so IsSender_addressColumnNull turns True and the getter throws until a
        ''' new value is set.
        ''' </summary>
        Public Sub SetSender_addressColumnNull()
            Me(Me.m_ClinicTable.Sender_addressColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSmtp_serverColumnNull()
            Me(Me.m_ClinicTable.Smtp_serverColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetLicense_dbColumnNull()
            Me(Me.m_ClinicTable.License_dbColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After this call, IsLicense_countColumnNull returns True. Reading License_count then
        ''' throws rather than yielding 0.
        ''' </summary>
        Public Sub SetLicense_countColumnNull()
            Me(Me.m_ClinicTable.License_countColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The date getter throws after this call until another Date is assigned.
        ''' </summary>
        Public Sub SetLicense_support_dateColumnNull()
            Me(Me.m_ClinicTable.License_support_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears Seq only. No other numbering column is touched.
        ''' </summary>
        Public Sub SetSeqColumnNull()
            Me(Me.m_ClinicTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_ClinicTable.Expire_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetReservation_compulsory_input_flagColumnNull()
            Me(Me.m_ClinicTable.Reservation_compulsory_input_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetClinic_codeColumnNull()
            Me(Me.m_ClinicTable.Clinic_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetClinic_receipt_nameColumnNull()
            Me(Me.m_ClinicTable.Clinic_receipt_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEstablishColumnNull()
            Me(Me.m_ClinicTable.EstablishColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_kbnColumnNull()
            Me(Me.m_ClinicTable.Medical_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPrefecture_codeColumnNull()
            Me(Me.m_ClinicTable.Prefecture_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the same column the Syoho_kbn property reads and writes.
        ''' </summary>
        Public Sub SetSyoho_kbnColumnNull()
            Me(Me.m_ClinicTable.Syoho_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_no_digitsColumnNull()
            Me(Me.m_ClinicTable.Medical_no_digitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_eye_flagColumnNull()
            Me(Me.m_ClinicTable.Option_eye_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_qrcode_flagColumnNull()
            Me(Me.m_ClinicTable.Option_qrcode_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_multi_server_flagColumnNull()
            Me(Me.m_ClinicTable.Option_multi_server_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_migrated_flagColumnNull()
            Me(Me.m_ClinicTable.Option_migrated_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetGeneric_kbnColumnNull()
            Me(Me.m_ClinicTable.Generic_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_interview_sheet_flagColumnNull()
            Me(Me.m_ClinicTable.Option_interview_sheet_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_dental_formula_flagColumnNull()
            Me(Me.m_ClinicTable.Option_dental_formula_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_kinki_check_flagColumnNull()
            Me(Me.m_ClinicTable.Option_kinki_check_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_examination_card_flagColumnNull()
            Me(Me.m_ClinicTable.Option_examination_card_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_pconnect_flagColumnNull()
            Me(Me.m_ClinicTable.Option_pconnect_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_drugs_info_flagColumnNull()
            Me(Me.m_ClinicTable.Option_drugs_info_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAccounting_default_kbnColumnNull()
            Me(Me.m_ClinicTable.Accounting_default_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCourse_expire_day_kbnColumnNull()
            Me(Me.m_ClinicTable.Course_expire_day_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears only the first color slot. The second and third keep their values.
        ''' </summary>
        Public Sub SetPriority_patient_color1ColumnNull()
            Me(Me.m_ClinicTable.Priority_patient_color1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPriority_patient_color2ColumnNull()
            Me(Me.m_ClinicTable.Priority_patient_color2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPriority_patient_color3ColumnNull()
            Me(Me.m_ClinicTable.Priority_patient_color3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetComment_kbnColumnNull()
            Me(Me.m_ClinicTable.Comment_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_online_reservation_flagColumnNull()
            Me(Me.m_ClinicTable.Option_online_reservation_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_cash_drawer_flagColumnNull()
            Me(Me.m_ClinicTable.Option_cash_drawer_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_cash_change_flagColumnNull()
            Me(Me.m_ClinicTable.Option_cash_change_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_monshin_flagColumnNull()
            Me(Me.m_ClinicTable.Option_monshin_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After this call, Auto_time_kbn throws on read until an AutoTimeKbn value is assigned
        ''' again.
        ''' </summary>
        Public Sub SetAuto_time_kbnColumnNull()
            Me(Me.m_ClinicTable.Auto_time_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDiscount_decimals_kbnColumnNull()
            Me(Me.m_ClinicTable.Discount_decimals_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMedicalrecord71_view_flagColumnNull()
            Me(Me.m_ClinicTable.Medicalrecord71_view_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetClinic_name_receipt_fileColumnNull()
            Me(Me.m_ClinicTable.Clinic_name_receipt_fileColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_video_chat_flagColumnNull()
            Me(Me.m_ClinicTable.Option_video_chat_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_ClinicTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears only Create_date. Create_user_id keeps its value unless cleared separately.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_ClinicTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_ClinicTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Like any other write through the indexer, this raises the column events and marks an
        ''' Unchanged row as Modified.
        ''' </summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_ClinicTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_ClinicTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears only the Data_state column. The DataRow's RowState still follows the write and
        ''' does not become Deleted or Detached.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_ClinicTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
