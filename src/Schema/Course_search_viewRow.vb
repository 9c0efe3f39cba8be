' Exposes one row of a course search result as typed properties, each property reading or writing
' one column of the owning Course_search_viewTable. The constructor caches that table once, and
' every property, IsXColumnNull function and SetXColumnNull sub goes through the cached reference
' to find its column handle. Getters convert the stored object to the property's type, setters
' store the value back into the row, and the null helpers test for or write DBNull. Callers must
' check IsXColumnNull before reading a nullable column, because a getter does no null handling of
' its own and fails on DBNull instead of returning a default.
Imports FENDAZA.Common

Namespace Schema

    ''' <summary>
    ''' The debugger steps over every member of this class, so a conversion failure inside a getter
    ''' shows up at the calling line rather than inside the accessor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Public Class Course_search_viewRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Holds the typed table that owns this row, set once in the constructor. Every accessor
        ''' reads its column handle from here, so the row must belong to a Course_search_viewTable,
        ''' or construction fails before any accessor can run.
        ''' </summary>
        Private m_Course_search_viewTable As Course_search_viewTable

        ''' <summary>
        ''' Friend scope means only code in this assembly, normally the typed table when it builds a
        ''' row from a DataRowBuilder, can create rows of this type. Code outside the assembly has
        ''' to get rows through the table.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' The base DataRow constructor must run first, because it links the row to its table
            ' through the builder, and Me.Table is not available until it has done so.
            MyBase.New(rb)
            ' DirectCast does no conversion. If the builder belongs to a plain DataTable or a
            ' different typed table, this throws InvalidCastException and no row is created.
            ' Caching the result here saves each of the many accessors from casting again.
            m_Course_search_viewTable = DirectCast(Me.Table, Course_search_viewTable)
        End Sub

        ''' <summary>
        ''' Course_id is the first of the typed accessors, and every property below follows the same
        ''' pattern: the getter looks up the column handle on the cached table, indexes the row with
        ''' it, and converts the result, while the setter writes through the same indexer. The
        ''' properties hold no state of their own, so each value lives only in the underlying row.
        ''' </summary>
        Public Property Course_id() As Integer
            Get
                ' CType on the boxed value uses Visual Basic's runtime conversion rather than a
                ' strict unbox. If the column stores another numeric type, the read still succeeds
                ' and rounds, so a stored 2.5 reads as 2 under banker's rounding. If the value is
                ' DBNull, the read throws InvalidCastException instead of returning 0. On a
                ' deleted row, reading the current value throws DeletedRowInaccessibleException.
                Return CType(Me(m_Course_search_viewTable.Course_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Writing through the row indexer converts the value to the column's data type and
                ' raises the table's column change events. It also moves an Unchanged row to
                ' Modified, so a later adapter update sends this column even if the new value
                ' equals the old one.
                Me(m_Course_search_viewTable.Course_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_id is stored in this row independently of Course_id. Nothing here links the two
        ''' ids or checks that the patient exists, so callers must keep them consistent.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(m_Course_search_viewTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Course_search_viewTable.Patient_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A String getter still fails on DBNull, because Visual Basic's conversion from DBNull to
        ''' String throws InvalidCastException rather than returning Nothing or an empty string.
        ''' Check IsMedical_noColumnNull first, or treat an empty column as absent in the caller.
        ''' </summary>
        Public Property Medical_no() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Medical_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Medical_noColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_name, Patient_name_kana, Birth_name, Receipt_name and Other_name are separate
        ''' columns. Setting one never fills or updates another.
        ''' </summary>
        Public Property Patient_name() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Patient_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Patient_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The id and name columns of the accounting unit are separate. Changing Accounting_unit_id
        ''' here leaves Accounting_unit_name unchanged, so the two disagree until the row is
        ''' refreshed from its source.
        ''' </summary>
        Public Property Accounting_unit_id() As Integer
            Get
                Return CType(Me(m_Course_search_viewTable.Accounting_unit_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Course_search_viewTable.Accounting_unit_idColumn) = value
            End Set
        End Property

        Public Property Accounting_unit_name() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Accounting_unit_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Accounting_unit_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Treatment_id and Treatment_name are two separate columns in the same way. Writing one
        ''' never looks up or changes the other.
        ''' </summary>
        Public Property Treatment_id() As Integer
            Get
                Return CType(Me(m_Course_search_viewTable.Treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Course_search_viewTable.Treatment_idColumn) = value
            End Set
        End Property

        Public Property Treatment_name() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Treatment_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Treatment_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Discount_id has the same split from Discount_name. A row can hold a Discount_id but a
        ''' null Discount_name, and reading the name then throws, so each column needs its own null
        ''' check.
        ''' </summary>
        Public Property Discount_id() As Integer
            Get
                Return CType(Me(m_Course_search_viewTable.Discount_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Course_search_viewTable.Discount_idColumn) = value
            End Set
        End Property

        Public Property Discount_name() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Discount_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Discount_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Amount_before, Discount_rate, Discount_amount and Amount are four independent Decimal
        ''' columns. No accessor derives one from the others, so a change to the rate recomputes
        ''' nothing.
        ''' </summary>
        Public Property Amount_before() As Decimal
            Get
                Return CType(Me(m_Course_search_viewTable.Amount_beforeColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_Course_search_viewTable.Amount_beforeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' No range or scale is enforced on the rate, so whether it holds a fraction or a
        ''' percentage is up to the code that fills the table. The row accepts any Decimal the
        ''' column type admits.
        ''' </summary>
        Public Property Discount_rate() As Decimal
            Get
                Return CType(Me(m_Course_search_viewTable.Discount_rateColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_Course_search_viewTable.Discount_rateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Storing a new discount amount does not adjust Amount. Callers that edit one of these
        ''' monetary columns must write the related columns themselves.
        ''' </summary>
        Public Property Discount_amount() As Decimal
            Get
                Return CType(Me(m_Course_search_viewTable.Discount_amountColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_Course_search_viewTable.Discount_amountColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Amount is only read back, never calculated. With Amount_before 10000 and Discount_amount
        ''' 1000, setting Amount to 5000 is stored as it stands, and the getter returns 5000
        ''' unchanged.
        ''' </summary>
        Public Property Amount() As Decimal
            Get
                Return CType(Me(m_Course_search_viewTable.AmountColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_Course_search_viewTable.AmountColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The count is typed Decimal, not Integer, so fractional values such as 2.5 are stored and
        ''' read back without rounding.
        ''' </summary>
        Public Property Contract_count() As Decimal
            Get
                Return CType(Me(m_Course_search_viewTable.Contract_countColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_Course_search_viewTable.Contract_countColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' All_count is also Decimal and is not tied to Contract_count. Nothing stops All_count
        ''' from being lower than Contract_count.
        ''' </summary>
        Public Property All_count() As Decimal
            Get
                Return CType(Me(m_Course_search_viewTable.All_countColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_Course_search_viewTable.All_countColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date getters fail on DBNull in the same way as the numeric ones, so use
        ''' IsContract_dateColumnNull before reading a contract date that may be empty.
        ''' </summary>
        Public Property Contract_date() As Date
            Get
                Return CType(Me(m_Course_search_viewTable.Contract_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Course_search_viewTable.Contract_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Start_date and Expire_date are written independently, and no check makes the expiry fall
        ''' after the start. A row can hold a start of 1 April and an expiry of 1 March.
        ''' </summary>
        Public Property Start_date() As Date
            Get
                Return CType(Me(m_Course_search_viewTable.Start_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Course_search_viewTable.Start_dateColumn) = value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                Return CType(Me(m_Course_search_viewTable.Expire_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Course_search_viewTable.Expire_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flags read through Visual Basic's conversion. A numeric column reads 0 as False
        ''' and any other number as True. A DBNull flag throws instead of reading as False, so a
        ''' null flag and a False flag have to be told apart with IsTempreg_flagColumnNull.
        ''' </summary>
        Public Property Tempreg_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Tempreg_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Tempreg_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Cancel_flag is just a stored value. Setting it does not clear or change any amount, date
        ''' or count in this row.
        ''' </summary>
        Public Property Cancel_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Cancel_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Cancel_flagColumn) = value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return CType(Me(m_Course_search_viewTable.RemarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.RemarksColumn) = value
            End Set
        End Property

        Public Property Patient_name_kana() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Patient_name_kanaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Patient_name_kanaColumn) = value
            End Set
        End Property

        Public Property Marriage_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Marriage_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Marriage_flagColumn) = value
            End Set
        End Property

        Public Property Birth_name() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Birth_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Birth_nameColumn) = value
            End Set
        End Property

        Public Property Receipt_name() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Receipt_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Receipt_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The enum conversion does not check that the stored number matches a named member. An
        ''' unlisted value such as 99 comes back as an enum value with no name, and a switch over
        ''' named members silently skips it.
        ''' </summary>
        Public Property Sex_kbn() As FENDAZA.Common.Enums.Sex
            Get
                Return CType(Me(m_Course_search_viewTable.Sex_kbnColumn), FENDAZA.Common.Enums.Sex)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.Sex)
                Me(m_Course_search_viewTable.Sex_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Birth_date and Age are separate columns. Age is not computed from Birth_date, so editing
        ''' the birth date leaves Age at its old value until something else rewrites it.
        ''' </summary>
        Public Property Birth_date() As Date
            Get
                Return CType(Me(m_Course_search_viewTable.Birth_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Course_search_viewTable.Birth_dateColumn) = value
            End Set
        End Property

        Public Property Age() As Integer
            Get
                Return CType(Me(m_Course_search_viewTable.AgeColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Course_search_viewTable.AgeColumn) = value
            End Set
        End Property

        Public Property Home_phone() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Home_phoneColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Home_phoneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each contact value here has its own flag column: home phone, mobile phone and fax, plus
        ''' the two mail allowed flags below. A flag can be True while its number is null, so check
        ''' both before using a contact route.
        ''' </summary>
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Contactable_home_phone_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Contactable_home_phone_flagColumn) = value
            End Set
        End Property

        Public Property Mobile_phone() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Mobile_phoneColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Mobile_phoneColumn) = value
            End Set
        End Property

        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Contactable_mobile_phone_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Contactable_mobile_phone_flagColumn) = value
            End Set
        End Property

        Public Property Fax() As String
            Get
                Return CType(Me(m_Course_search_viewTable.FaxColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.FaxColumn) = value
            End Set
        End Property

        Public Property Contactable_fax_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Contactable_fax_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Contactable_fax_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Call_by_kbn converts to its enum the same way Sex_kbn does. Call_by_memo is a separate
        ''' free text column that the enum does not drive.
        ''' </summary>
        Public Property Call_by_kbn() As FENDAZA.Common.Enums.CallBy
            Get
                Return CType(Me(m_Course_search_viewTable.Call_by_kbnColumn), FENDAZA.Common.Enums.CallBy)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.CallBy)
                Me(m_Course_search_viewTable.Call_by_kbnColumn) = value
            End Set
        End Property

        Public Property Call_by_memo() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Call_by_memoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Call_by_memoColumn) = value
            End Set
        End Property

        Public Property Mail_personal() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Mail_personalColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Mail_personalColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The personal mail address and its allowed flag are stored apart, as are the mobile mail
        ''' pair below. Clearing the address leaves the flag as it was.
        ''' </summary>
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Mail_personal_allowed_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Mail_personal_allowed_flagColumn) = value
            End Set
        End Property

        Public Property Mail_mobile() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Mail_mobileColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Mail_mobileColumn) = value
            End Set
        End Property

        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Mail_mobile_allowed_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Mail_mobile_allowed_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The home and other address sets each hold a zip code, two address lines and a Dm flag.
        ''' No formatting or validation of the zip code happens here, so any string the column
        ''' accepts is stored as given.
        ''' </summary>
        Public Property Zip_code_home() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Zip_code_homeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Zip_code_homeColumn) = value
            End Set
        End Property

        Public Property Address_home1() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Address_home1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Address_home1Column) = value
            End Set
        End Property

        Public Property Address_home2() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Address_home2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Address_home2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Dm_home_flag and Dm_other_flag are independent Booleans. Both, either or neither may be
        ''' set, whichever address lines are filled.
        ''' </summary>
        Public Property Dm_home_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Dm_home_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Dm_home_flagColumn) = value
            End Set
        End Property

        Public Property Other_name() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Other_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Other_nameColumn) = value
            End Set
        End Property

        Public Property Zip_code_other() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Zip_code_otherColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Zip_code_otherColumn) = value
            End Set
        End Property

        Public Property Address_other1() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Address_other1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Address_other1Column) = value
            End Set
        End Property

        Public Property Address_other2() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Address_other2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Address_other2Column) = value
            End Set
        End Property

        Public Property Dm_other_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Dm_other_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Dm_other_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' First_visit_date is stored as given, with no comparison against Birth_date,
        ''' Contract_date or Reception_date.
        ''' </summary>
        Public Property First_visit_date() As Date
            Get
                Return CType(Me(m_Course_search_viewTable.First_visit_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Course_search_viewTable.First_visit_dateColumn) = value
            End Set
        End Property

        Public Property Precautions() As String
            Get
                Return CType(Me(m_Course_search_viewTable.PrecautionsColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.PrecautionsColumn) = value
            End Set
        End Property

        Public Property Occupation_name() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Occupation_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Occupation_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Death_flag and Death_date are not kept in step. Setting the flag does not fill the date,
        ''' and a date can be present while the flag is False.
        ''' </summary>
        Public Property Death_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Death_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Death_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Reading Death_date on a row where it was never filled throws, so callers usually test
        ''' IsDeath_dateColumnNull before reading, not Death_flag alone.
        ''' </summary>
        Public Property Death_date() As Date
            Get
                Return CType(Me(m_Course_search_viewTable.Death_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Course_search_viewTable.Death_dateColumn) = value
            End Set
        End Property

        Public Property Point_member_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Point_member_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Point_member_flagColumn) = value
            End Set
        End Property

        Public Property Introduce_name() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Introduce_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Introduce_nameColumn) = value
            End Set
        End Property

        Public Property Special_name1() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Special_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Special_name1Column) = value
            End Set
        End Property

        Public Property Special_name2() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Special_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Special_name2Column) = value
            End Set
        End Property

        Public Property Special_name3() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Special_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Special_name3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Height and Weight are plain Decimals with no unit conversion or bounds check, so a value
        ''' of 0 is stored and read like any other.
        ''' </summary>
        Public Property Height() As Decimal
            Get
                Return CType(Me(m_Course_search_viewTable.HeightColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_Course_search_viewTable.HeightColumn) = value
            End Set
        End Property

        Public Property Weight() As Decimal
            Get
                Return CType(Me(m_Course_search_viewTable.WeightColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_Course_search_viewTable.WeightColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The Blood_rhway_kbn and Blood_abway_kbn enums follow the same unchecked enum conversion
        ''' as Sex_kbn, and each can be null independently of the other.
        ''' </summary>
        Public Property Blood_rhway_kbn() As FENDAZA.Common.Enums.BloodRhway
            Get
                Return CType(Me(m_Course_search_viewTable.Blood_rhway_kbnColumn), FENDAZA.Common.Enums.BloodRhway)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.BloodRhway)
                Me(m_Course_search_viewTable.Blood_rhway_kbnColumn) = value
            End Set
        End Property

        Public Property Blood_abway_kbn() As FENDAZA.Common.Enums.BloodAbway
            Get
                Return CType(Me(m_Course_search_viewTable.Blood_abway_kbnColumn), FENDAZA.Common.Enums.BloodAbway)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.BloodAbway)
                Me(m_Course_search_viewTable.Blood_abway_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Smoking and drinking each use a Boolean flag plus a detail string. The detail can be
        ''' filled while the flag is False, because no accessor ties them together.
        ''' </summary>
        Public Property Smoking_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Smoking_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Smoking_flagColumn) = value
            End Set
        End Property

        Public Property Smoking_detail() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Smoking_detailColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Smoking_detailColumn) = value
            End Set
        End Property

        Public Property Drinking_flag() As Boolean
            Get
                Return CType(Me(m_Course_search_viewTable.Drinking_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Course_search_viewTable.Drinking_flagColumn) = value
            End Set
        End Property

        Public Property Drinking_detail() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Drinking_detailColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Drinking_detailColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The three numbered infection slots, like the three allergy and three special name slots,
        ''' are separate columns. Filling slot 3 does not require slots 1 or 2, so callers scanning
        ''' them must null-check each one.
        ''' </summary>
        Public Property Infection_name1() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Infection_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Infection_name1Column) = value
            End Set
        End Property

        Public Property Infection_name2() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Infection_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Infection_name2Column) = value
            End Set
        End Property

        Public Property Infection_name3() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Infection_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Infection_name3Column) = value
            End Set
        End Property

        Public Property Allergy_name1() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Allergy_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Allergy_name1Column) = value
            End Set
        End Property

        Public Property Allergy_name2() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Allergy_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Allergy_name2Column) = value
            End Set
        End Property

        Public Property Allergy_name3() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Allergy_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Allergy_name3Column) = value
            End Set
        End Property

        Public Property Infection_remarks() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Infection_remarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Infection_remarksColumn) = value
            End Set
        End Property

        Public Property Medical_history() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Medical_historyColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Medical_historyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The time columns of the other clinic are typed String, not Date, so any text is
        ''' accepted, and the value never passes through a date conversion on read or write.
        ''' </summary>
        Public Property Other_clinic_time_1() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Other_clinic_time_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Other_clinic_time_1Column) = value
            End Set
        End Property

        Public Property Other_clinic_content_1() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Other_clinic_content_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Other_clinic_content_1Column) = value
            End Set
        End Property

        Public Property Other_clinic_time_2() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Other_clinic_time_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Other_clinic_time_2Column) = value
            End Set
        End Property

        Public Property Other_clinic_content_2() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Other_clinic_content_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Other_clinic_content_2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Staff job names and staff names come in two numbered pairs. A job name without a
        ''' matching staff name, or the reverse, is stored without complaint.
        ''' </summary>
        Public Property Staff_job_name1() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Staff_job_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Staff_job_name1Column) = value
            End Set
        End Property

        Public Property Staff_name1() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Staff_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Staff_name1Column) = value
            End Set
        End Property

        Public Property Staff_job_name2() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Staff_job_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Staff_job_name2Column) = value
            End Set
        End Property

        Public Property Staff_name2() As String
            Get
                Return CType(Me(m_Course_search_viewTable.Staff_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Course_search_viewTable.Staff_name2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Reception_date follows the same unchecked date pattern as the other date columns.
        ''' </summary>
        Public Property Reception_date() As Date
            Get
                Return CType(Me(m_Course_search_viewTable.Reception_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Course_search_viewTable.Reception_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_pconnect_id and Patient_pconnect_create_date are read and written separately.
        ''' Setting the id does not stamp the creation date.
        ''' </summary>
        Public Property Patient_pconnect_id() As Integer
            Get
                Return CType(Me(m_Course_search_viewTable.Patient_pconnect_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Course_search_viewTable.Patient_pconnect_idColumn) = value
            End Set
        End Property

        Public Property Patient_pconnect_create_date() As Date
            Get
                Return CType(Me(m_Course_search_viewTable.Patient_pconnect_create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Course_search_viewTable.Patient_pconnect_create_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Base_id is a plain Integer column, and this row never validates it against any other
        ''' table.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(m_Course_search_viewTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Course_search_viewTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The create and update audit columns are ordinary properties. Nothing in this row fills
        ''' them automatically when a value changes, so the code that saves the row must set the
        ''' user ids and dates itself.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(m_Course_search_viewTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Course_search_viewTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Course_search_viewTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Course_search_viewTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(m_Course_search_viewTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Course_search_viewTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Course_search_viewTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Course_search_viewTable.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Data_state converts to an enum the same way Sex_kbn does and drives no behaviour here.
        ''' It is separate from the DataRow's own RowState, and changing one does not change the
        ''' other.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(m_Course_search_viewTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(m_Course_search_viewTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Course_id is the first of the null test functions, one for each column, that let a
        ''' caller avoid the conversion failure a getter raises on DBNull. The usual order is
        ''' IsXColumnNull first, then the typed getter only when it returns False.
        ''' </summary>
        Public Function IsCourse_idColumnNull() As Boolean
            ' DataRow.IsNull with a column handle reports whether the stored value is DBNull. It
            ' does not count an empty string or a zero as null, so a Medical_no of "" returns
            ' False here.
            Return Me.IsNull(m_Course_search_viewTable.Course_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Patient_idColumn)
        End Function

        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Medical_noColumn)
        End Function

        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Patient_nameColumn)
        End Function

        Public Function IsAccounting_unit_idColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Accounting_unit_idColumn)
        End Function

        Public Function IsAccounting_unit_nameColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Accounting_unit_nameColumn)
        End Function

        Public Function IsTreatment_idColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Treatment_idColumn)
        End Function

        Public Function IsTreatment_nameColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Treatment_nameColumn)
        End Function

        Public Function IsDiscount_idColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Discount_idColumn)
        End Function

        Public Function IsDiscount_nameColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Discount_nameColumn)
        End Function

        Public Function IsAmount_beforeColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Amount_beforeColumn)
        End Function

        Public Function IsDiscount_rateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Discount_rateColumn)
        End Function

        Public Function IsDiscount_amountColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Discount_amountColumn)
        End Function

        ''' <summary>
        ''' A typical guarded read tests this function before using Amount. When it returns True,
        ''' the caller supplies its own fallback, such as 0, because the getter would throw.
        ''' </summary>
        Public Function IsAmountColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.AmountColumn)
        End Function

        Public Function IsContract_countColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Contract_countColumn)
        End Function

        Public Function IsAll_countColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.All_countColumn)
        End Function

        Public Function IsContract_dateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Contract_dateColumn)
        End Function

        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Start_dateColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Expire_dateColumn)
        End Function

        Public Function IsTempreg_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Tempreg_flagColumn)
        End Function

        Public Function IsCancel_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Cancel_flagColumn)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.RemarksColumn)
        End Function

        Public Function IsPatient_name_kanaColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Patient_name_kanaColumn)
        End Function

        Public Function IsMarriage_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Marriage_flagColumn)
        End Function

        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Birth_nameColumn)
        End Function

        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Receipt_nameColumn)
        End Function

        ''' <summary>
        ''' A False result from this function means the column holds a number, not that the number
        ''' matches a named Sex member, since the enum getter does not check membership.
        ''' </summary>
        Public Function IsSex_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Sex_kbnColumn)
        End Function

        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Birth_dateColumn)
        End Function

        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.AgeColumn)
        End Function

        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Home_phoneColumn)
        End Function

        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Contactable_home_phone_flagColumn)
        End Function

        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Mobile_phoneColumn)
        End Function

        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Contactable_mobile_phone_flagColumn)
        End Function

        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.FaxColumn)
        End Function

        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Contactable_fax_flagColumn)
        End Function

        Public Function IsCall_by_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Call_by_kbnColumn)
        End Function

        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Call_by_memoColumn)
        End Function

        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Mail_personalColumn)
        End Function

        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Mail_personal_allowed_flagColumn)
        End Function

        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Mail_mobileColumn)
        End Function

        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Mail_mobile_allowed_flagColumn)
        End Function

        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Zip_code_homeColumn)
        End Function

        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Address_home1Column)
        End Function

        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Address_home2Column)
        End Function

        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Dm_home_flagColumn)
        End Function

        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Other_nameColumn)
        End Function

        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Zip_code_otherColumn)
        End Function

        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Address_other1Column)
        End Function

        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Address_other2Column)
        End Function

        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Dm_other_flagColumn)
        End Function

        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.First_visit_dateColumn)
        End Function

        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.PrecautionsColumn)
        End Function

        Public Function IsOccupation_nameColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Occupation_nameColumn)
        End Function

        ''' <summary>
        ''' Testing the Death flag and the Death date for null are separate checks. A row can answer
        ''' False here and True for IsDeath_dateColumnNull.
        ''' </summary>
        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Death_flagColumn)
        End Function

        Public Function IsDeath_dateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Death_dateColumn)
        End Function

        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Point_member_flagColumn)
        End Function

        Public Function IsIntroduce_nameColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Introduce_nameColumn)
        End Function

        Public Function IsSpecial_name1ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Special_name1Column)
        End Function

        Public Function IsSpecial_name2ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Special_name2Column)
        End Function

        Public Function IsSpecial_name3ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Special_name3Column)
        End Function

        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.HeightColumn)
        End Function

        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.WeightColumn)
        End Function

        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Blood_rhway_kbnColumn)
        End Function

        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Blood_abway_kbnColumn)
        End Function

        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Smoking_flagColumn)
        End Function

        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Smoking_detailColumn)
        End Function

        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Drinking_flagColumn)
        End Function

        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Drinking_detailColumn)
        End Function

        Public Function IsInfection_name1ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Infection_name1Column)
        End Function

        Public Function IsInfection_name2ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Infection_name2Column)
        End Function

        Public Function IsInfection_name3ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Infection_name3Column)
        End Function

        Public Function IsAllergy_name1ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Allergy_name1Column)
        End Function

        Public Function IsAllergy_name2ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Allergy_name2Column)
        End Function

        Public Function IsAllergy_name3ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Allergy_name3Column)
        End Function

        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Infection_remarksColumn)
        End Function

        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Medical_historyColumn)
        End Function

        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Other_clinic_time_1Column)
        End Function

        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Other_clinic_content_1Column)
        End Function

        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Other_clinic_time_2Column)
        End Function

        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Other_clinic_content_2Column)
        End Function

        Public Function IsStaff_job_name1ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Staff_job_name1Column)
        End Function

        Public Function IsStaff_name1ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Staff_name1Column)
        End Function

        Public Function IsStaff_job_name2ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Staff_job_name2Column)
        End Function

        Public Function IsStaff_name2ColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Staff_name2Column)
        End Function

        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Reception_dateColumn)
        End Function

        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Patient_pconnect_idColumn)
        End Function

        Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Patient_pconnect_create_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Data_state is the last of the null tests. Each of these functions reads only its own
        ''' column, and none of them changes the row or its state.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_Course_search_viewTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Course_id is the first of the clearing subs, one for each column, which write DBNull
        ''' through the same indexer the setters use. The write therefore raises the column change
        ''' events, moves an Unchanged row to Modified, and is checked against the column's null
        ''' rules.
        ''' </summary>
        Public Sub SetCourse_idColumnNull()
            ' System.Convert.DBNull is the same object as DBNull.Value. After this write,
            ' IsCourse_idColumnNull returns True and the Course_id getter throws until a real
            ' value is set again.
            Me(m_Course_search_viewTable.Course_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(m_Course_search_viewTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_noColumnNull()
            Me(m_Course_search_viewTable.Medical_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_nameColumnNull()
            Me(m_Course_search_viewTable.Patient_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAccounting_unit_idColumnNull()
            Me(m_Course_search_viewTable.Accounting_unit_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAccounting_unit_nameColumnNull()
            Me(m_Course_search_viewTable.Accounting_unit_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_idColumnNull()
            Me(m_Course_search_viewTable.Treatment_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_nameColumnNull()
            Me(m_Course_search_viewTable.Treatment_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDiscount_idColumnNull()
            Me(m_Course_search_viewTable.Discount_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDiscount_nameColumnNull()
            Me(m_Course_search_viewTable.Discount_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAmount_beforeColumnNull()
            Me(m_Course_search_viewTable.Amount_beforeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDiscount_rateColumnNull()
            Me(m_Course_search_viewTable.Discount_rateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDiscount_amountColumnNull()
            Me(m_Course_search_viewTable.Discount_amountColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Amount leaves Amount_before, Discount_rate and Discount_amount untouched. Each
        ''' monetary column has to be cleared with its own sub.
        ''' </summary>
        Public Sub SetAmountColumnNull()
            Me(m_Course_search_viewTable.AmountColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContract_countColumnNull()
            Me(m_Course_search_viewTable.Contract_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAll_countColumnNull()
            Me(m_Course_search_viewTable.All_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContract_dateColumnNull()
            Me(m_Course_search_viewTable.Contract_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStart_dateColumnNull()
            Me(m_Course_search_viewTable.Start_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExpire_dateColumnNull()
            Me(m_Course_search_viewTable.Expire_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTempreg_flagColumnNull()
            Me(m_Course_search_viewTable.Tempreg_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCancel_flagColumnNull()
            Me(m_Course_search_viewTable.Cancel_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(m_Course_search_viewTable.RemarksColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_name_kanaColumnNull()
            Me(m_Course_search_viewTable.Patient_name_kanaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMarriage_flagColumnNull()
            Me(m_Course_search_viewTable.Marriage_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBirth_nameColumnNull()
            Me(m_Course_search_viewTable.Birth_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_nameColumnNull()
            Me(m_Course_search_viewTable.Receipt_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After the Sex_kbn column is cleared, reading the Sex_kbn property throws instead of
        ''' returning the enum's zero member, so code that needs a default must test
        ''' IsSex_kbnColumnNull and pick one.
        ''' </summary>
        Public Sub SetSex_kbnColumnNull()
            Me(m_Course_search_viewTable.Sex_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBirth_dateColumnNull()
            Me(m_Course_search_viewTable.Birth_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAgeColumnNull()
            Me(m_Course_search_viewTable.AgeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_phoneColumnNull()
            Me(m_Course_search_viewTable.Home_phoneColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_home_phone_flagColumnNull()
            Me(m_Course_search_viewTable.Contactable_home_phone_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMobile_phoneColumnNull()
            Me(m_Course_search_viewTable.Mobile_phoneColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me(m_Course_search_viewTable.Contactable_mobile_phone_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFaxColumnNull()
            Me(m_Course_search_viewTable.FaxColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_fax_flagColumnNull()
            Me(m_Course_search_viewTable.Contactable_fax_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCall_by_kbnColumnNull()
            Me(m_Course_search_viewTable.Call_by_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCall_by_memoColumnNull()
            Me(m_Course_search_viewTable.Call_by_memoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_personalColumnNull()
            Me(m_Course_search_viewTable.Mail_personalColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(m_Course_search_viewTable.Mail_personal_allowed_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobileColumnNull()
            Me(m_Course_search_viewTable.Mail_mobileColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(m_Course_search_viewTable.Mail_mobile_allowed_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZip_code_homeColumnNull()
            Me(m_Course_search_viewTable.Zip_code_homeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_home1ColumnNull()
            Me(m_Course_search_viewTable.Address_home1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_home2ColumnNull()
            Me(m_Course_search_viewTable.Address_home2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetDm_home_flagColumnNull()
            Me(m_Course_search_viewTable.Dm_home_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_nameColumnNull()
            Me(m_Course_search_viewTable.Other_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZip_code_otherColumnNull()
            Me(m_Course_search_viewTable.Zip_code_otherColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_other1ColumnNull()
            Me(m_Course_search_viewTable.Address_other1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_other2ColumnNull()
            Me(m_Course_search_viewTable.Address_other2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetDm_other_flagColumnNull()
            Me(m_Course_search_viewTable.Dm_other_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFirst_visit_dateColumnNull()
            Me(m_Course_search_viewTable.First_visit_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrecautionsColumnNull()
            Me(m_Course_search_viewTable.PrecautionsColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOccupation_nameColumnNull()
            Me(m_Course_search_viewTable.Occupation_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDeath_flagColumnNull()
            Me(m_Course_search_viewTable.Death_flagColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing the date does not reset Death_flag. Call SetDeath_flagColumnNull, or set the
        ''' flag, separately when both should change.
        ''' </summary>
        Public Sub SetDeath_dateColumnNull()
            Me(m_Course_search_viewTable.Death_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPoint_member_flagColumnNull()
            Me(m_Course_search_viewTable.Point_member_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIntroduce_nameColumnNull()
            Me(m_Course_search_viewTable.Introduce_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name1ColumnNull()
            Me(m_Course_search_viewTable.Special_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name2ColumnNull()
            Me(m_Course_search_viewTable.Special_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name3ColumnNull()
            Me(m_Course_search_viewTable.Special_name3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetHeightColumnNull()
            Me(m_Course_search_viewTable.HeightColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWeightColumnNull()
            Me(m_Course_search_viewTable.WeightColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBlood_rhway_kbnColumnNull()
            Me(m_Course_search_viewTable.Blood_rhway_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBlood_abway_kbnColumnNull()
            Me(m_Course_search_viewTable.Blood_abway_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSmoking_flagColumnNull()
            Me(m_Course_search_viewTable.Smoking_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSmoking_detailColumnNull()
            Me(m_Course_search_viewTable.Smoking_detailColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrinking_flagColumnNull()
            Me(m_Course_search_viewTable.Drinking_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrinking_detailColumnNull()
            Me(m_Course_search_viewTable.Drinking_detailColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name1ColumnNull()
            Me(m_Course_search_viewTable.Infection_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name2ColumnNull()
            Me(m_Course_search_viewTable.Infection_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name3ColumnNull()
            Me(m_Course_search_viewTable.Infection_name3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name1ColumnNull()
            Me(m_Course_search_viewTable.Allergy_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name2ColumnNull()
            Me(m_Course_search_viewTable.Allergy_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name3ColumnNull()
            Me(m_Course_search_viewTable.Allergy_name3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_remarksColumnNull()
            Me(m_Course_search_viewTable.Infection_remarksColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_historyColumnNull()
            Me(m_Course_search_viewTable.Medical_historyColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_time_1ColumnNull()
            Me(m_Course_search_viewTable.Other_clinic_time_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_content_1ColumnNull()
            Me(m_Course_search_viewTable.Other_clinic_content_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_time_2ColumnNull()
            Me(m_Course_search_viewTable.Other_clinic_time_2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_content_2ColumnNull()
            Me(m_Course_search_viewTable.Other_clinic_content_2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_job_name1ColumnNull()
            Me(m_Course_search_viewTable.Staff_job_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_name1ColumnNull()
            Me(m_Course_search_viewTable.Staff_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_job_name2ColumnNull()
            Me(m_Course_search_viewTable.Staff_job_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_name2ColumnNull()
            Me(m_Course_search_viewTable.Staff_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetReception_dateColumnNull()
            Me(m_Course_search_viewTable.Reception_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_pconnect_idColumnNull()
            Me(m_Course_search_viewTable.Patient_pconnect_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_pconnect_create_dateColumnNull()
            Me(m_Course_search_viewTable.Patient_pconnect_create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(m_Course_search_viewTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(m_Course_search_viewTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Course_search_viewTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Course_search_viewTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Course_search_viewTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Data_state is the last of the clearing subs. Like the others, it changes one column
        ''' only, and RowState moves to Modified whatever Data_state held before.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(m_Course_search_viewTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
