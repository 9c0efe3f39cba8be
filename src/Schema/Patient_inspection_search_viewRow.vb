' Wraps one row of a Patient_inspection_search_viewTable so callers read and write its columns as
' typed properties instead of object-indexed cells. The constructor caches the owning typed table
' once, and every accessor passes that table's matching DataColumn object to the inherited DataRow
' indexer. On the way out it converts the stored object with CInt, CStr, CDate, CBool, CDec or an
' enum CType. Those conversions reject DBNull, so each column also has an Is...ColumnNull test to
' call before reading and a Set...ColumnNull method that stores DBNull. All column values live in
' the DataRow itself; the cached table only supplies column objects.
Namespace Schema

    ''' <summary>
    ''' Tells the debugger to step over every member of this class instead of into it, so stepping
    ''' through code that reads many columns stays in the caller rather than entering each one-line
    ''' accessor. Row state, versions, edits, AcceptChanges and change events all come from DataRow,
    ''' and nothing here overrides them, so when a write is accepted is decided by the base class
    ''' and the column settings.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Public Class Patient_inspection_search_viewRow
        Inherits DataRow

        ''' <summary>
        ''' Typed reference to Me.Table, set once in the constructor and never reassigned. Each
        ''' accessor reaches its DataColumn through a property of this table instead of looking a
        ''' column up by name or index.
        ''' </summary>
        Private m_Patient_inspection_search_viewTable As Patient_inspection_search_viewTable

        ''' <summary>
        ''' Friend, so only code in this assembly can call it. A DataRowBuilder is produced by the
        ''' DataTable machinery when a table creates a row, which is how rows of this type come into
        ''' being.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor binds the row to its table and must run before the next line,
            ' because Me.Table is only available once it has.
            MyBase.New(rb)
            ' CType is a checked cast. If the builder came from a table that is not a
            ' Patient_inspection_search_viewTable, construction fails here with
            ' InvalidCastException rather than later inside an accessor.
            m_Patient_inspection_search_viewTable = CType(Me.Table, Patient_inspection_search_viewTable)
        End Sub

        ''' <summary>
        ''' Every property below has the same shape: the getter reads the Default version of one
        ''' cell and converts it, and the setter writes the cell. For an Integer column that holds
        ''' DBNull the getter throws InvalidCastException rather than returning 0, so test first,
        ''' for example If Not r.IsPatient_inspection_idColumnNull() Then id =
        ''' r.Patient_inspection_id.
        ''' </summary>
        Public Property Patient_inspection_id() As Integer
            Get
                ' CInt accepts any numeric or numeric string the cell might hold. A boxed Int32 7
                ' comes back as 7, a Long above Integer.MaxValue raises OverflowException, and a
                ' fractional Double is rounded to even, so 2.5 gives 2 and 3.5 gives 4.
                Return CInt(Me(m_Patient_inspection_search_viewTable.Patient_inspection_idColumn))
            End Get
            Set(ByVal Value As Integer)
                ' The assignment goes through the DataRow indexer, which raises ColumnChanging and
                ' ColumnChanged and turns an Unchanged row into Modified. No range check is made
                ' here, so 0 and negative numbers are stored as given. Inside BeginEdit the value
                ' goes to the Proposed version until EndEdit.
                Me(m_Patient_inspection_search_viewTable.Patient_inspection_idColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Patient_id and Medicalrecord_id are plain stored numbers. Nothing in this row checks
        ''' that they agree with Medical_no, Patient_name or any other column, and writing one does
        ''' not change the others.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                ' Passing the DataColumn object rather than a column name means each read does no
                ' name lookup.
                Return CInt(Me(m_Patient_inspection_search_viewTable.Patient_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Patient_inspection_search_viewTable.Patient_idColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' String getters use CStr, which also throws InvalidCastException on DBNull. An empty cell
        ''' is therefore not read as Nothing or as an empty string, and callers must check
        ''' IsMedical_noColumnNull before reading.
        ''' </summary>
        Public Property Medical_no() As String
            Get
                ' If the cell holds a non-String value, CStr formats it with the current culture,
                ' so the text returned for a number or a date can differ between machines. A
                ' stored String is returned unchanged.
                Return CStr(Me(m_Patient_inspection_search_viewTable.Medical_noColumn))
            End Get
            Set(ByVal Value As String)
                ' A String setter passes Value straight to the indexer with no trimming, length
                ' check or empty-string handling. Any MaxLength set on the column is enforced by
                ' DataRow, not here.
                Me(m_Patient_inspection_search_viewTable.Medical_noColumn) = Value
            End Set
        End Property
        Public Property Patient_name() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Patient_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Patient_nameColumn) = Value
            End Set
        End Property
        Public Property Medicalrecord_id() As Integer
            Get
                Return CInt(Me(m_Patient_inspection_search_viewTable.Medicalrecord_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Patient_inspection_search_viewTable.Medicalrecord_idColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Medical_record_category_name is stored text next to Medicalrecord_id. Changing the id
        ''' through its setter leaves this name as it was, so the two can disagree within one row.
        ''' </summary>
        Public Property Medical_record_category_name() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Medical_record_category_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Medical_record_category_nameColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Inspection_id and Inspection_name are also stored side by side with no link enforced
        ''' here. Setting one does not look up or overwrite the other.
        ''' </summary>
        Public Property Inspection_id() As Integer
            Get
                Return CInt(Me(m_Patient_inspection_search_viewTable.Inspection_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Patient_inspection_search_viewTable.Inspection_idColumn) = Value
            End Set
        End Property
        Public Property Inspection_name() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Inspection_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Inspection_nameColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' CDate returns a stored DateTime unchanged, time of day included, so comparisons against
        ''' Inspection_date compare full timestamps. A stored String would instead be parsed with
        ''' the current culture and throw InvalidCastException if it cannot be read as a date.
        ''' </summary>
        Public Property Inspection_date() As Date
            Get
                Return CDate(Me(m_Patient_inspection_search_viewTable.Inspection_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Patient_inspection_search_viewTable.Inspection_dateColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' CBool returns a stored Boolean as is. If the cell holds a number, any nonzero value such
        ''' as 1 or -1 gives True and 0 gives False, and the text "True" or "False" is parsed.
        ''' DBNull throws rather than giving False, so an unknown state must be detected with
        ''' IsCompletion_flagColumnNull.
        ''' </summary>
        Public Property Completion_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Completion_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Completion_flagColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Remarks is free text. An empty string reads back as an empty string, while a missing
        ''' value is DBNull and throws, so callers see the two cases differently.
        ''' </summary>
        Public Property Remarks() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.RemarksColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.RemarksColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Patient_name_kana, Birth_name, Receipt_name and Other_name are separate cells from
        ''' Patient_name, and none is derived from another here. Code that changes one name must set
        ''' each of the others it wants to keep in step.
        ''' </summary>
        Public Property Patient_name_kana() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Patient_name_kanaColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Patient_name_kanaColumn) = Value
            End Set
        End Property
        Public Property Marriage_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Marriage_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Marriage_flagColumn) = Value
            End Set
        End Property
        Public Property Birth_name() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Birth_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Birth_nameColumn) = Value
            End Set
        End Property
        Public Property Receipt_name() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Receipt_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Receipt_nameColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' CType to an enum does not validate. A stored number that matches no named member of Sex
        ''' comes back as that raw number cast to the enum, and DBNull throws InvalidCastException.
        ''' Code that branches on Sex_kbn should handle an unnamed value in its Case Else.
        ''' </summary>
        Public Property Sex_kbn() As FENDAZA.Common.Enums.Sex
            Get
                Return CType(Me(m_Patient_inspection_search_viewTable.Sex_kbnColumn), FENDAZA.Common.Enums.Sex)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.Sex)
                ' The setter accepts any value of the enum type, including a number cast to it
                ' that names no member, and writes it without checking it against the members of
                ' Sex.
                Me(m_Patient_inspection_search_viewTable.Sex_kbnColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Birth_date and Age are stored in separate cells. Setting Birth_date does not recompute
        ''' Age, and setting Age does not move Birth_date, so a caller that changes one must keep
        ''' the other consistent itself.
        ''' </summary>
        Public Property Birth_date() As Date
            Get
                Return CDate(Me(m_Patient_inspection_search_viewTable.Birth_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Patient_inspection_search_viewTable.Birth_dateColumn) = Value
            End Set
        End Property
        Public Property Age() As Integer
            Get
                Return CInt(Me(m_Patient_inspection_search_viewTable.AgeColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Patient_inspection_search_viewTable.AgeColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Phone and fax numbers are Strings, so leading zeros and separators are kept exactly as
        ''' entered. No normalisation is applied when reading or writing.
        ''' </summary>
        Public Property Home_phone() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Home_phoneColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Home_phoneColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Each Contactable_..._flag is its own cell, not tied to the phone or fax text beside it.
        ''' Clearing Home_phone with SetHome_phoneColumnNull leaves Contactable_home_phone_flag as
        ''' it was.
        ''' </summary>
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Contactable_home_phone_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Contactable_home_phone_flagColumn) = Value
            End Set
        End Property
        Public Property Mobile_phone() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Mobile_phoneColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Mobile_phoneColumn) = Value
            End Set
        End Property
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Contactable_mobile_phone_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Contactable_mobile_phone_flagColumn) = Value
            End Set
        End Property
        Public Property Fax() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.FaxColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.FaxColumn) = Value
            End Set
        End Property
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Contactable_fax_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Contactable_fax_flagColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Call_by_kbn reads through CType to the CallBy enum with the same lack of member checking
        ''' as Sex_kbn. The neighbouring Call_by_memo is a separate free-text cell that is not
        ''' updated when the enum changes.
        ''' </summary>
        Public Property Call_by_kbn() As FENDAZA.Common.Enums.CallBy
            Get
                Return CType(Me(m_Patient_inspection_search_viewTable.Call_by_kbnColumn), FENDAZA.Common.Enums.CallBy)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.CallBy)
                Me(m_Patient_inspection_search_viewTable.Call_by_kbnColumn) = Value
            End Set
        End Property
        Public Property Call_by_memo() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Call_by_memoColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Call_by_memoColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Mail_personal and Mail_mobile are plain strings with no format check on write, so any
        ''' text assigned is stored and returned as given.
        ''' </summary>
        Public Property Mail_personal() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Mail_personalColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Mail_personalColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' The _allowed_flag cells for Mail_personal and Mail_mobile are independent Booleans. This
        ''' class never looks at them before returning or storing an address, so any permission
        ''' check must be made by the caller.
        ''' </summary>
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Mail_personal_allowed_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Mail_personal_allowed_flagColumn) = Value
            End Set
        End Property
        Public Property Mail_mobile() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Mail_mobileColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Mail_mobileColumn) = Value
            End Set
        End Property
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Mail_mobile_allowed_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Mail_mobile_allowed_flagColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Home and other addresses are each split into a zip code and two address lines, all plain
        ''' strings. Nothing here joins the two lines or checks the zip code format.
        ''' </summary>
        Public Property Zip_code_home() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Zip_code_homeColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Zip_code_homeColumn) = Value
            End Set
        End Property
        Public Property Address_home1() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Address_home1Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Address_home1Column) = Value
            End Set
        End Property
        Public Property Address_home2() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Address_home2Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Address_home2Column) = Value
            End Set
        End Property
        ''' <summary>
        ''' Dm_home_flag and Dm_other_flag are separate Booleans. A row can have both True, both
        ''' False, or either one DBNull, and each must be checked on its own.
        ''' </summary>
        Public Property Dm_home_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Dm_home_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Dm_home_flagColumn) = Value
            End Set
        End Property
        Public Property Other_name() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Other_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Other_nameColumn) = Value
            End Set
        End Property
        Public Property Zip_code_other() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Zip_code_otherColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Zip_code_otherColumn) = Value
            End Set
        End Property
        Public Property Address_other1() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Address_other1Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Address_other1Column) = Value
            End Set
        End Property
        Public Property Address_other2() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Address_other2Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Address_other2Column) = Value
            End Set
        End Property
        Public Property Dm_other_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Dm_other_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Dm_other_flagColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' First_visit_date uses the same CDate conversion as the other Date properties. A row with
        ''' no first visit recorded throws here, so check IsFirst_visit_dateColumnNull first.
        ''' </summary>
        Public Property First_visit_date() As Date
            Get
                Return CDate(Me(m_Patient_inspection_search_viewTable.First_visit_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Patient_inspection_search_viewTable.First_visit_dateColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precautions, Occupation_name and the other free-text properties are returned in full,
        ''' because CStr does not truncate or trim. Display code must handle long or multi-line
        ''' text.
        ''' </summary>
        Public Property Precautions() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.PrecautionsColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.PrecautionsColumn) = Value
            End Set
        End Property
        Public Property Occupation_name() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Occupation_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Occupation_nameColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Death_flag and Death_date are not linked by this class. A row may have Death_flag True
        ''' with a null Death_date, or the reverse, so readers should test each column's null state
        ''' before reading it.
        ''' </summary>
        Public Property Death_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Death_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Death_flagColumn) = Value
            End Set
        End Property
        Public Property Death_date() As Date
            Get
                Return CDate(Me(m_Patient_inspection_search_viewTable.Death_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Patient_inspection_search_viewTable.Death_dateColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Point_member_flag follows the Boolean pattern: only a non-null cell can be read, and an
        ''' assigned False is a stored value distinct from DBNull.
        ''' </summary>
        Public Property Point_member_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Point_member_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Point_member_flagColumn) = Value
            End Set
        End Property
        Public Property Introduce_name() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Introduce_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Introduce_nameColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' The numbered Special_name, Infection_name and Allergy_name properties are fixed slots,
        ''' not a list. Each has three cells that are read and written separately, and an empty
        ''' middle slot is possible because nothing compacts them.
        ''' </summary>
        Public Property Special_name1() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Special_name1Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Special_name1Column) = Value
            End Set
        End Property
        Public Property Special_name2() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Special_name2Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Special_name2Column) = Value
            End Set
        End Property
        Public Property Special_name3() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Special_name3Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Special_name3Column) = Value
            End Set
        End Property
        ''' <summary>
        ''' CDec converts the stored object to Decimal. A stored Decimal is returned exactly, a
        ''' Double such as 170.5 becomes 170.5D, and a string is parsed with the current culture.
        ''' DBNull throws, as with the other types.
        ''' </summary>
        Public Property Height() As Decimal
            Get
                Return CDec(Me(m_Patient_inspection_search_viewTable.HeightColumn))
            End Get
            Set(ByVal Value As Decimal)
                Me(m_Patient_inspection_search_viewTable.HeightColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Weight is read and written independently of Height. Nothing here derives a ratio or
        ''' checks units, so both values are exactly what was stored.
        ''' </summary>
        Public Property Weight() As Decimal
            Get
                Return CDec(Me(m_Patient_inspection_search_viewTable.WeightColumn))
            End Get
            Set(ByVal Value As Decimal)
                Me(m_Patient_inspection_search_viewTable.WeightColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Blood_rhway_kbn and Blood_abway_kbn use two different enum types, so a value from one
        ''' cannot be assigned to the other without an explicit conversion. As with Sex_kbn, a
        ''' stored number outside the enum's members is passed through unchanged.
        ''' </summary>
        Public Property Blood_rhway_kbn() As FENDAZA.Common.Enums.BloodRhway
            Get
                Return CType(Me(m_Patient_inspection_search_viewTable.Blood_rhway_kbnColumn), FENDAZA.Common.Enums.BloodRhway)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.BloodRhway)
                Me(m_Patient_inspection_search_viewTable.Blood_rhway_kbnColumn) = Value
            End Set
        End Property
        Public Property Blood_abway_kbn() As FENDAZA.Common.Enums.BloodAbway
            Get
                Return CType(Me(m_Patient_inspection_search_viewTable.Blood_abway_kbnColumn), FENDAZA.Common.Enums.BloodAbway)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.BloodAbway)
                Me(m_Patient_inspection_search_viewTable.Blood_abway_kbnColumn) = Value
            End Set
        End Property
        Public Property Smoking_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Smoking_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Smoking_flagColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Smoking_detail and Drinking_detail are stored apart from their flags. Setting
        ''' Smoking_flag to False leaves any earlier detail text in place unless
        ''' SetSmoking_detailColumnNull is also called.
        ''' </summary>
        Public Property Smoking_detail() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Smoking_detailColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Smoking_detailColumn) = Value
            End Set
        End Property
        Public Property Drinking_flag() As Boolean
            Get
                Return CBool(Me(m_Patient_inspection_search_viewTable.Drinking_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Patient_inspection_search_viewTable.Drinking_flagColumn) = Value
            End Set
        End Property
        Public Property Drinking_detail() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Drinking_detailColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Drinking_detailColumn) = Value
            End Set
        End Property
        Public Property Infection_name1() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Infection_name1Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Infection_name1Column) = Value
            End Set
        End Property
        Public Property Infection_name2() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Infection_name2Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Infection_name2Column) = Value
            End Set
        End Property
        Public Property Infection_name3() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Infection_name3Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Infection_name3Column) = Value
            End Set
        End Property
        Public Property Allergy_name1() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Allergy_name1Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Allergy_name1Column) = Value
            End Set
        End Property
        Public Property Allergy_name2() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Allergy_name2Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Allergy_name2Column) = Value
            End Set
        End Property
        Public Property Allergy_name3() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Allergy_name3Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Allergy_name3Column) = Value
            End Set
        End Property
        ''' <summary>
        ''' Infection_remarks and Medical_history are single free-text cells, separate from the
        ''' three numbered Infection_name slots. Writing a remark does not touch those slots.
        ''' </summary>
        Public Property Infection_remarks() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Infection_remarksColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Infection_remarksColumn) = Value
            End Set
        End Property
        Public Property Medical_history() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Medical_historyColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Medical_historyColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Other_clinic_time_1 is typed String, so whatever the cell holds is returned as text
        ''' without any date or time parsing. Sorting or comparing it orders characters, not times.
        ''' </summary>
        Public Property Other_clinic_time_1() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Other_clinic_time_1Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Other_clinic_time_1Column) = Value
            End Set
        End Property
        ''' <summary>
        ''' Each Other_clinic_content_n matches the Other_clinic_time_n of the same number only by
        ''' name. This class stores them separately, so clearing one does not clear the other.
        ''' </summary>
        Public Property Other_clinic_content_1() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Other_clinic_content_1Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Other_clinic_content_1Column) = Value
            End Set
        End Property
        Public Property Other_clinic_time_2() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Other_clinic_time_2Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Other_clinic_time_2Column) = Value
            End Set
        End Property
        Public Property Other_clinic_content_2() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Other_clinic_content_2Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Other_clinic_content_2Column) = Value
            End Set
        End Property
        ''' <summary>
        ''' Staff_job_name1 goes with Staff_name1, and Staff_job_name2 with Staff_name2, only by
        ''' position. The class stores the four strings separately and never checks that a name has
        ''' a matching job name.
        ''' </summary>
        Public Property Staff_job_name1() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Staff_job_name1Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Staff_job_name1Column) = Value
            End Set
        End Property
        Public Property Staff_name1() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Staff_name1Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Staff_name1Column) = Value
            End Set
        End Property
        Public Property Staff_job_name2() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Staff_job_name2Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Staff_job_name2Column) = Value
            End Set
        End Property
        Public Property Staff_name2() As String
            Get
                Return CStr(Me(m_Patient_inspection_search_viewTable.Staff_name2Column))
            End Get
            Set(ByVal Value As String)
                Me(m_Patient_inspection_search_viewTable.Staff_name2Column) = Value
            End Set
        End Property
        ''' <summary>
        ''' Reception_date, like every property here, reads the Default version. That is the
        ''' Proposed value during an edit and the Current value otherwise. On a Deleted row the read
        ''' throws DeletedRowInaccessibleException.
        ''' </summary>
        Public Property Reception_date() As Date
            Get
                Return CDate(Me(m_Patient_inspection_search_viewTable.Reception_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Patient_inspection_search_viewTable.Reception_dateColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Patient_pconnect_id and Patient_pconnect_create_date are independent cells. Either may
        ''' be DBNull while the other holds a value, so each needs its own null check.
        ''' </summary>
        Public Property Patient_pconnect_id() As Integer
            Get
                Return CInt(Me(m_Patient_inspection_search_viewTable.Patient_pconnect_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Patient_inspection_search_viewTable.Patient_pconnect_idColumn) = Value
            End Set
        End Property
        Public Property Patient_pconnect_create_date() As Date
            Get
                Return CDate(Me(m_Patient_inspection_search_viewTable.Patient_pconnect_create_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Patient_inspection_search_viewTable.Patient_pconnect_create_dateColumn) = Value
            End Set
        End Property
        Public Property Base_id() As Integer
            Get
                Return CInt(Me(m_Patient_inspection_search_viewTable.Base_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Patient_inspection_search_viewTable.Base_idColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Create_date, Create_user_id, Update_date and Update_user_id are ordinary cells. No code
        ''' in this class stamps them when another property is set, so whoever writes the row must
        ''' fill them.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CDate(Me(m_Patient_inspection_search_viewTable.Create_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Patient_inspection_search_viewTable.Create_dateColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' User ids are plain Integers here. No lookup confirms that the number names an existing
        ''' user, and 0 is stored as an ordinary value, not as null.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(m_Patient_inspection_search_viewTable.Create_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Patient_inspection_search_viewTable.Create_user_idColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Update_date reads back exactly what was last assigned. Because no member here refreshes
        ''' it when other columns change, it can be older than the row's latest in-memory edit.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return CDate(Me(m_Patient_inspection_search_viewTable.Update_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Patient_inspection_search_viewTable.Update_dateColumn) = Value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(m_Patient_inspection_search_viewTable.Update_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Patient_inspection_search_viewTable.Update_user_idColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Data_state is a column value and is separate from the inherited RowState. Setting it
        ''' changes RowState only as any other cell write would, and calling Delete on the row does
        ''' not change Data_state.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(m_Patient_inspection_search_viewTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                Me(m_Patient_inspection_search_viewTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' IsNull with a DataColumn checks the Default version of that cell against DBNull. This is
        ''' the only way to test a nullable column without an exception, because every typed getter
        ''' throws on DBNull. It returns False for an empty string or a zero, because those are real
        ''' values.
        ''' </summary>
        Public Function IsPatient_inspection_idColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Patient_inspection_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Patient_idColumn)
        End Function

        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Medical_noColumn)
        End Function

        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Patient_nameColumn)
        End Function

        Public Function IsMedicalrecord_idColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Medicalrecord_idColumn)
        End Function

        Public Function IsMedical_record_category_nameColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Medical_record_category_nameColumn)
        End Function

        Public Function IsInspection_idColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Inspection_idColumn)
        End Function

        Public Function IsInspection_nameColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Inspection_nameColumn)
        End Function

        ''' <summary>
        ''' Date columns have no sentinel for "no date". A missing Inspection_date is DBNull and is
        ''' detected here. The getter returns the minimum DateTime only if that value was actually
        ''' stored.
        ''' </summary>
        Public Function IsInspection_dateColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Inspection_dateColumn)
        End Function

        Public Function IsCompletion_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Completion_flagColumn)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.RemarksColumn)
        End Function

        Public Function IsPatient_name_kanaColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Patient_name_kanaColumn)
        End Function

        Public Function IsMarriage_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Marriage_flagColumn)
        End Function

        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Birth_nameColumn)
        End Function

        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Receipt_nameColumn)
        End Function

        Public Function IsSex_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Sex_kbnColumn)
        End Function

        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Birth_dateColumn)
        End Function

        ''' <summary>
        ''' Worked case: while Age is DBNull, IsAgeColumnNull returns True and reading Age would
        ''' throw InvalidCastException. After Age = 42 it returns False and Age returns 42. After
        ''' SetAgeColumnNull it returns True again.
        ''' </summary>
        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.AgeColumn)
        End Function

        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Home_phoneColumn)
        End Function

        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Contactable_home_phone_flagColumn)
        End Function

        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Mobile_phoneColumn)
        End Function

        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Contactable_mobile_phone_flagColumn)
        End Function

        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.FaxColumn)
        End Function

        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Contactable_fax_flagColumn)
        End Function

        Public Function IsCall_by_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Call_by_kbnColumn)
        End Function

        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Call_by_memoColumn)
        End Function

        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Mail_personalColumn)
        End Function

        ''' <summary>
        ''' A null allowed flag is distinct from False. This check lets a caller tell an unrecorded
        ''' preference apart from an explicit False before reading the Boolean.
        ''' </summary>
        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Mail_personal_allowed_flagColumn)
        End Function

        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Mail_mobileColumn)
        End Function

        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Mail_mobile_allowed_flagColumn)
        End Function

        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Zip_code_homeColumn)
        End Function

        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Address_home1Column)
        End Function

        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Address_home2Column)
        End Function

        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Dm_home_flagColumn)
        End Function

        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Other_nameColumn)
        End Function

        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Zip_code_otherColumn)
        End Function

        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Address_other1Column)
        End Function

        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Address_other2Column)
        End Function

        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Dm_other_flagColumn)
        End Function

        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.First_visit_dateColumn)
        End Function

        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.PrecautionsColumn)
        End Function

        Public Function IsOccupation_nameColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Occupation_nameColumn)
        End Function

        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Death_flagColumn)
        End Function

        Public Function IsDeath_dateColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Death_dateColumn)
        End Function

        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Point_member_flagColumn)
        End Function

        Public Function IsIntroduce_nameColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Introduce_nameColumn)
        End Function

        Public Function IsSpecial_name1ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Special_name1Column)
        End Function

        Public Function IsSpecial_name2ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Special_name2Column)
        End Function

        Public Function IsSpecial_name3ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Special_name3Column)
        End Function

        ''' <summary>
        ''' Height and Weight can each be null on their own, so a calculation using both needs two
        ''' checks. IsHeightColumnNull and IsWeightColumnNull must both be False before the Decimal
        ''' getters are called.
        ''' </summary>
        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.HeightColumn)
        End Function

        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.WeightColumn)
        End Function

        ''' <summary>
        ''' Enum columns need this check too, because CType to the enum throws on DBNull instead of
        ''' returning the enum's zero member.
        ''' </summary>
        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Blood_rhway_kbnColumn)
        End Function

        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Blood_abway_kbnColumn)
        End Function

        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Smoking_flagColumn)
        End Function

        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Smoking_detailColumn)
        End Function

        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Drinking_flagColumn)
        End Function

        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Drinking_detailColumn)
        End Function

        Public Function IsInfection_name1ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Infection_name1Column)
        End Function

        Public Function IsInfection_name2ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Infection_name2Column)
        End Function

        Public Function IsInfection_name3ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Infection_name3Column)
        End Function

        Public Function IsAllergy_name1ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Allergy_name1Column)
        End Function

        Public Function IsAllergy_name2ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Allergy_name2Column)
        End Function

        Public Function IsAllergy_name3ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Allergy_name3Column)
        End Function

        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Infection_remarksColumn)
        End Function

        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Medical_historyColumn)
        End Function

        ''' <summary>
        ''' An empty time string and a null time are different here. An empty string makes this
        ''' return False and the getter return "".
        ''' </summary>
        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Other_clinic_time_1Column)
        End Function

        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Other_clinic_content_1Column)
        End Function

        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Other_clinic_time_2Column)
        End Function

        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Other_clinic_content_2Column)
        End Function

        Public Function IsStaff_job_name1ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Staff_job_name1Column)
        End Function

        Public Function IsStaff_name1ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Staff_name1Column)
        End Function

        Public Function IsStaff_job_name2ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Staff_job_name2Column)
        End Function

        Public Function IsStaff_name2ColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Staff_name2Column)
        End Function

        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Reception_dateColumn)
        End Function

        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Patient_pconnect_idColumn)
        End Function

        Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Patient_pconnect_create_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' On a Deleted row this check itself throws DeletedRowInaccessibleException, because
        ''' IsNull reads the Default version, which such a row no longer has.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_Patient_inspection_search_viewTable.Data_stateColumn)
        End Function

        Public Sub SetPatient_inspection_idColumnNull()
            ' System.Convert.DBNull is the same object as DBNull.Value. The write goes through the
            ' indexer like any setter, so it raises the column-change events and marks the row
            ' Modified. If the column's AllowDBNull is False, DataRow rejects the value.
            Me(m_Patient_inspection_search_viewTable.Patient_inspection_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Because Patient_id is only a stored number, nulling it does not remove the row from its
        ''' table or detach it from anything. The row stays, with this one cell empty.
        ''' </summary>
        Public Sub SetPatient_idColumnNull()
            Me(m_Patient_inspection_search_viewTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_noColumnNull()
            Me(m_Patient_inspection_search_viewTable.Medical_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_nameColumnNull()
            Me(m_Patient_inspection_search_viewTable.Patient_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedicalrecord_idColumnNull()
            Me(m_Patient_inspection_search_viewTable.Medicalrecord_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_record_category_nameColumnNull()
            Me(m_Patient_inspection_search_viewTable.Medical_record_category_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_idColumnNull()
            Me(m_Patient_inspection_search_viewTable.Inspection_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_nameColumnNull()
            Me(m_Patient_inspection_search_viewTable.Inspection_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears only Inspection_date. Completion_flag and the other inspection columns keep their
        ''' values, so callers that want several columns empty must clear each one.
        ''' </summary>
        Public Sub SetInspection_dateColumnNull()
            Me(m_Patient_inspection_search_viewTable.Inspection_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCompletion_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Completion_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(m_Patient_inspection_search_viewTable.RemarksColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_name_kanaColumnNull()
            Me(m_Patient_inspection_search_viewTable.Patient_name_kanaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMarriage_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Marriage_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBirth_nameColumnNull()
            Me(m_Patient_inspection_search_viewTable.Birth_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_nameColumnNull()
            Me(m_Patient_inspection_search_viewTable.Receipt_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call the Sex_kbn getter throws until a value is assigned again, so code that
        ''' reads Sex_kbn without checking will fail on rows cleared here.
        ''' </summary>
        Public Sub SetSex_kbnColumnNull()
            Me(m_Patient_inspection_search_viewTable.Sex_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBirth_dateColumnNull()
            Me(m_Patient_inspection_search_viewTable.Birth_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAgeColumnNull()
            Me(m_Patient_inspection_search_viewTable.AgeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_phoneColumnNull()
            Me(m_Patient_inspection_search_viewTable.Home_phoneColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_home_phone_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Contactable_home_phone_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMobile_phoneColumnNull()
            Me(m_Patient_inspection_search_viewTable.Mobile_phoneColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Contactable_mobile_phone_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFaxColumnNull()
            Me(m_Patient_inspection_search_viewTable.FaxColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_fax_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Contactable_fax_flagColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing the enum leaves Call_by_memo untouched, because the two columns are written
        ''' independently.
        ''' </summary>
        Public Sub SetCall_by_kbnColumnNull()
            Me(m_Patient_inspection_search_viewTable.Call_by_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCall_by_memoColumnNull()
            Me(m_Patient_inspection_search_viewTable.Call_by_memoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_personalColumnNull()
            Me(m_Patient_inspection_search_viewTable.Mail_personalColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Mail_personal_allowed_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobileColumnNull()
            Me(m_Patient_inspection_search_viewTable.Mail_mobileColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Mail_mobile_allowed_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZip_code_homeColumnNull()
            Me(m_Patient_inspection_search_viewTable.Zip_code_homeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_home1ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Address_home1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_home2ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Address_home2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetDm_home_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Dm_home_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_nameColumnNull()
            Me(m_Patient_inspection_search_viewTable.Other_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZip_code_otherColumnNull()
            Me(m_Patient_inspection_search_viewTable.Zip_code_otherColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_other1ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Address_other1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_other2ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Address_other2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetDm_other_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Dm_other_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFirst_visit_dateColumnNull()
            Me(m_Patient_inspection_search_viewTable.First_visit_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrecautionsColumnNull()
            Me(m_Patient_inspection_search_viewTable.PrecautionsColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOccupation_nameColumnNull()
            Me(m_Patient_inspection_search_viewTable.Occupation_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulling Death_flag leaves Death_date untouched. Call SetDeath_dateColumnNull as well
        ''' when both should read as unknown.
        ''' </summary>
        Public Sub SetDeath_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Death_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDeath_dateColumnNull()
            Me(m_Patient_inspection_search_viewTable.Death_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPoint_member_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Point_member_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIntroduce_nameColumnNull()
            Me(m_Patient_inspection_search_viewTable.Introduce_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name1ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Special_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name2ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Special_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name3ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Special_name3Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Setting Height to DBNull is different from setting it to 0D. IsHeightColumnNull reports
        ''' True, and the Height getter throws, only in the DBNull case.
        ''' </summary>
        Public Sub SetHeightColumnNull()
            Me(m_Patient_inspection_search_viewTable.HeightColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWeightColumnNull()
            Me(m_Patient_inspection_search_viewTable.WeightColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBlood_rhway_kbnColumnNull()
            Me(m_Patient_inspection_search_viewTable.Blood_rhway_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBlood_abway_kbnColumnNull()
            Me(m_Patient_inspection_search_viewTable.Blood_abway_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSmoking_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Smoking_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSmoking_detailColumnNull()
            Me(m_Patient_inspection_search_viewTable.Smoking_detailColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrinking_flagColumnNull()
            Me(m_Patient_inspection_search_viewTable.Drinking_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrinking_detailColumnNull()
            Me(m_Patient_inspection_search_viewTable.Drinking_detailColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing slot 1 does not shift Infection_name2 or Infection_name3 down; the remaining
        ''' slots keep their positions.
        ''' </summary>
        Public Sub SetInfection_name1ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Infection_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name2ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Infection_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name3ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Infection_name3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name1ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Allergy_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name2ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Allergy_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name3ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Allergy_name3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_remarksColumnNull()
            Me(m_Patient_inspection_search_viewTable.Infection_remarksColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The DBNull written here is distinct from an empty string. Afterwards
        ''' IsMedical_historyColumnNull returns True and the getter throws, whereas assigning ""
        ''' leaves a readable empty value.
        ''' </summary>
        Public Sub SetMedical_historyColumnNull()
            Me(m_Patient_inspection_search_viewTable.Medical_historyColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_time_1ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Other_clinic_time_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_content_1ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Other_clinic_content_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_time_2ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Other_clinic_time_2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_content_2ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Other_clinic_content_2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_job_name1ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Staff_job_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_name1ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Staff_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_job_name2ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Staff_job_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_name2ColumnNull()
            Me(m_Patient_inspection_search_viewTable.Staff_name2Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Inside BeginEdit the DBNull goes to the Proposed version, so CancelEdit restores the
        ''' earlier Reception_date. Outside an edit, on a row that was Unchanged before the write,
        ''' RejectChanges restores it as long as AcceptChanges has not yet been called.
        ''' </summary>
        Public Sub SetReception_dateColumnNull()
            Me(m_Patient_inspection_search_viewTable.Reception_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_pconnect_idColumnNull()
            Me(m_Patient_inspection_search_viewTable.Patient_pconnect_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_pconnect_create_dateColumnNull()
            Me(m_Patient_inspection_search_viewTable.Patient_pconnect_create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(m_Patient_inspection_search_viewTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nothing here prevents clearing Create_date or Create_user_id on a row that already has
        ''' them. Whether the stored data may lose these values is decided by the column settings,
        ''' not by this class.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(m_Patient_inspection_search_viewTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Patient_inspection_search_viewTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Patient_inspection_search_viewTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Update_user_id leaves Update_date as it was, and this class restamps neither of
        ''' them.
        ''' </summary>
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Patient_inspection_search_viewTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Data_state affects only that cell. RowState follows the usual write rules: an
        ''' Unchanged row becomes Modified and an Added row stays Added. Nulling this column never
        ''' makes the row Deleted.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(m_Patient_inspection_search_viewTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

    End Class

End Namespace
