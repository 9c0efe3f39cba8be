Option Strict Off
Option Explicit On

Namespace Schema
    ''' <summary>
    ''' Typed wrapper over one row of Medicalrecord_search_viewTable. Each field has a property, an
    ''' IsXColumnNull test and a SetXColumnNull clear, and all three must name the same column.
    ''' Adding a column therefore means adding all three members. DebuggerStepThrough makes the
    ''' debugger step over these accessors when stepping in.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Class Medicalrecord_search_viewRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed view of the owning table. It is cast once in the constructor so every accessor
        ''' reaches its DataColumn without a further cast. A row never moves to another table, so
        ''' this reference stays valid for the row's whole life.
        ''' </summary>
        Private m_Medicalrecord_search_viewTable As Medicalrecord_search_viewTable

        ''' <summary>
        ''' Friend because only DataTable hands out a DataRowBuilder when it creates rows. Code
        ''' outside the assembly cannot build one of these rows apart from a typed table.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' The base constructor binds the row to its table. Me.Table is not available before
            ' this call, so the cast below must come after it.
            MyBase.New(rb)
            ' Throws InvalidCastException if the builder comes from a table of any other type.
            ' This row class only works inside Medicalrecord_search_viewTable or a class derived
            ' from it.
            Me.m_Medicalrecord_search_viewTable = CType(Me.Table, Medicalrecord_search_viewTable)
        End Sub

        ''' <summary>
        ''' Every getter below converts with CType. A DBNull in the column throws
        ''' InvalidCastException instead of returning a default. Call the matching IsXColumnNull
        ''' test first whenever a column may be empty.
        ''' </summary>
        Public Property Medicalrecord_id() As Integer
            Get
                ' Under Option Strict Off, CType from Object converts rather than only unboxing. A
                ' Long outside Integer range throws OverflowException. A fractional value rounds
                ' to even, so 2.5 reads as 2 and 3.5 as 4.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Medicalrecord_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Writing through the row indexer raises the table's ColumnChanging and
                ' ColumnChanged events. On an Unchanged row it moves RowState to Modified. A
                ' read-only column, or a value the column's type cannot take, throws here.
                Me(Me.m_Medicalrecord_search_viewTable.Medicalrecord_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Setting a patient field changes only this row. Other rows that carry the same Patient_id
        ''' keep their own copies.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                ' While the row is inside BeginEdit, the indexer reads the proposed value, so this
                ' getter returns an edit that is still in progress before EndEdit or CancelEdit
                ' decides whether it stays.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Inside BeginEdit the new value goes to the proposed version, and RowState stays
                ' as it was until EndEdit; CancelEdit then drops the value and the earlier one
                ' reads back again.
                Me(Me.m_Medicalrecord_search_viewTable.Patient_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Medical_no is held as text rather than a number, so a value such as 007 keeps its
        ''' leading zeros and is compared and sorted as a string, where 10 comes before 9.
        ''' </summary>
        Public Property Medical_no() As String
            Get
                ' A stored empty string comes back as an empty string; only DBNull throws. Empty
                ' and missing are two separate states for every String column in this row.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Medical_noColumn), String)
            End Get
            Set(ByVal value As String)
                ' If the column has a MaxLength, a longer string is refused with ArgumentException
                ' rather than being cut short.
                Me(Me.m_Medicalrecord_search_viewTable.Medical_noColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_name, Patient_name_kana, Birth_name, Receipt_name and Other_name are five
        ''' separate String columns. Setting one copies nothing into the others, so a renamed
        ''' patient needs each relevant column set by the caller.
        ''' </summary>
        Public Property Patient_name() As String
            Get
                ' Under Option Strict Off, CType to String also formats a non-string value instead
                ' of failing, so if this column held a number it would read back as its text, such
                ' as 12 as "12".
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Patient_nameColumn), String)
            End Get
            Set(ByVal value As String)
                ' The setter hands Nothing straight to the indexer without special handling; when
                ' the intent is to empty the column, SetPatient_nameColumnNull is the call whose
                ' effect IsPatient_nameColumnNull then reports.
                Me(Me.m_Medicalrecord_search_viewTable.Patient_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Medicalrecord_category_id and Medicalrecord_category_name sit side by side in the row.
        ''' Changing the id here does not look up or refresh the name, so the two can disagree until
        ''' the caller sets both.
        ''' </summary>
        Public Property Medicalrecord_category_id() As Integer
            Get
                ' A category id stored as text is parsed by CType, so "3" reads as 3; text that is
                ' not a number, such as "x", throws InvalidCastException.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Medicalrecord_category_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' If a ForeignKeyConstraint in the owning DataSet covers this column and
                ' constraints are enforced, an id with no matching parent row is refused here with
                ' InvalidConstraintException.
                Me(Me.m_Medicalrecord_search_viewTable.Medicalrecord_category_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The name is held in this row's own column and reads back as it was loaded or last set;
        ''' nothing in this class re-reads it from Medicalrecord_category_id.
        ''' </summary>
        Public Property Medicalrecord_category_name() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Medicalrecord_category_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Medicalrecord_category_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Seq is a plain Integer column. This class assigns no numbers and checks neither order
        ''' nor gaps, so two rows can hold the same Seq unless the table itself adds a unique
        ''' constraint.
        ''' </summary>
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Writing Seq on a row that a DataView sorts by this column moves the row to its
                ' new position in that view straight away, which can shift the index of the rows
                ' around it.
                Me(Me.m_Medicalrecord_search_viewTable.SeqColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' File_id is stored as an Integer with no link checked in this class. A value of 0 is
        ''' ordinary data and is not treated as empty; only DBNull is.
        ''' </summary>
        Public Property File_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.File_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalrecord_search_viewTable.File_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The kana reading is independent of Patient_name. Setting the name leaves the reading
        ''' unchanged, so the two can describe different names until both are set.
        ''' </summary>
        Public Property Patient_name_kana() As String
            Get
                ' Text comes back exactly as stored, with no width or case folding, so full-width
                ' and half-width forms of the same reading read back as different strings.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Patient_name_kanaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Patient_name_kanaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Marriage_flag and Birth_name are separate columns. Nothing in this class keeps them
        ''' consistent, so setting or clearing one leaves the other unchanged.
        ''' </summary>
        Public Property Marriage_flag() As Boolean
            Get
                ' If the column holds a number rather than a Boolean, CType treats any nonzero
                ' value as True: 0 reads as False and 2 reads as True. DBNull still throws, so an
                ' unknown flag never reads as False.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Marriage_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                ' False is a stored value, not an empty one: after this write
                ' IsMarriage_flagColumnNull returns False whichever Boolean was given.
                Me(Me.m_Medicalrecord_search_viewTable.Marriage_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Birth_name may stay filled after Marriage_flag is set to False, and may be DBNull while
        ''' the flag is True; readers must test each of the two columns on its own.
        ''' </summary>
        Public Property Birth_name() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Birth_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Birth_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Receipt_name does not fall back to Patient_name when it is empty. A caller that wants
        ''' that fallback must test IsReceipt_nameColumnNull and choose between the two itself.
        ''' </summary>
        Public Property Receipt_name() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Receipt_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Receipt_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The column holds a numeric code and this property exposes it as the Sex enum; the two
        ''' meet only through the CType conversion in each accessor.
        ''' </summary>
        Public Property Sex_kbn() As FENDAZA.Common.Enums.Sex
            Get
                ' The stored number is cast to the Sex enum with no check that it names a defined
                ' member. An unexpected code reads back as a bare enum value instead of failing.
                ' The same holds for every enum property in this row.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Sex_kbnColumn), FENDAZA.Common.Enums.Sex)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.Sex)
                ' A Sex value outside the defined members, such as CType(99, Sex), is passed on as
                ' given; nothing in this setter rejects it.
                Me(Me.m_Medicalrecord_search_viewTable.Sex_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Birth_date and Age are independent columns. Setting one does not recompute the other, so
        ''' a caller that changes Birth_date must also set Age if the two have to agree.
        ''' </summary>
        Public Property Birth_date() As Date
            Get
                ' If the column holds text, CType parses it with the current culture, so the same
                ' text can give different dates on different locales. A DateTime value is returned
                ' as stored.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Birth_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                ' The whole Date value is stored, time of day included. Nothing here truncates it
                ' to midnight, so a value taken from Now keeps its clock time and reads back with
                ' it.
                Me(Me.m_Medicalrecord_search_viewTable.Birth_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Age is a stored Integer, not worked out from Birth_date on each read. A row keeps
        ''' reporting the age it was loaded or set with, however much time passes, until someone
        ''' sets it again.
        ''' </summary>
        Public Property Age() As Integer
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.AgeColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' No range is checked here, so a negative age or one such as 500 is stored as
                ' given whenever the column type can hold it.
                Me(Me.m_Medicalrecord_search_viewTable.AgeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Phone numbers are kept as text, so hyphens, spaces and leading zeros are stored and
        ''' returned unchanged; no format is checked.
        ''' </summary>
        Public Property Home_phone() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Home_phoneColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Home_phoneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each contact value has its own flag column. The flag can be True while the matching
        ''' number is DBNull, and this class does not prevent that.
        ''' </summary>
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                ' A flag stored as text is parsed by CType: "True" and "1" read as True, "False"
                ' and "0" as False, and other text throws InvalidCastException.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Contactable_home_phone_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Contactable_home_phone_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Mobile_phone and Home_phone are separate columns and neither is copied to the other; a
        ''' caller choosing a number to dial must test each with its own null test.
        ''' </summary>
        Public Property Mobile_phone() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Mobile_phoneColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Mobile_phoneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This flag is tied to Mobile_phone only by its name. Clearing Mobile_phone does not clear
        ''' the flag, and setting the flag does not require a number.
        ''' </summary>
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Contactable_mobile_phone_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Contactable_mobile_phone_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Fax is held as text like the phone columns, with no format check, and is independent of
        ''' Contactable_fax_flag.
        ''' </summary>
        Public Property Fax() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.FaxColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.FaxColumn) = value
            End Set
        End Property

        Public Property Contactable_fax_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Contactable_fax_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Contactable_fax_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Call_by_kbn and Call_by_memo are independent. Setting the code neither clears nor fills
        ''' the memo, so a memo written for an earlier code can remain.
        ''' </summary>
        Public Property Call_by_kbn() As FENDAZA.Common.Enums.CallBy
            Get
                ' The stored code is converted through the enum's underlying numeric type, so a
                ' stored string such as "2" is parsed; text that is not a number throws
                ' InvalidCastException.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Call_by_kbnColumn), FENDAZA.Common.Enums.CallBy)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.CallBy)
                Me(Me.m_Medicalrecord_search_viewTable.Call_by_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Free text returned exactly as stored, line breaks included; nothing here trims it or
        ''' ties it to the current Call_by_kbn.
        ''' </summary>
        Public Property Call_by_memo() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Call_by_memoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Call_by_memoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' No address format is checked, so any text the column accepts is stored, including text
        ''' that is not a usable mail address.
        ''' </summary>
        Public Property Mail_personal() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Mail_personalColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Mail_personalColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This permission flag and Mail_personal are set apart. Revoking permission leaves the
        ''' address in place, and clearing the address leaves the flag as it was.
        ''' </summary>
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Mail_personal_allowed_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Mail_personal_allowed_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Mail_mobile is a second address column with its own flag and null test; it is not a
        ''' fallback for Mail_personal or the other way round.
        ''' </summary>
        Public Property Mail_mobile() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Mail_mobileColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Mail_mobileColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' As with Mail_personal_allowed_flag, the value here is not checked against whether
        ''' Mail_mobile holds an address.
        ''' </summary>
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Mail_mobile_allowed_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Mail_mobile_allowed_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Postal codes are text, so a code keeps its leading zeros and any hyphen exactly as
        ''' stored; nothing here checks the length or splits the code.
        ''' </summary>
        Public Property Zip_code_home() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Zip_code_homeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Zip_code_homeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The home address is split across Address_home1 and Address_home2, and this class never
        ''' joins them. A display of the full address must concatenate both and handle either one
        ''' being DBNull.
        ''' </summary>
        Public Property Address_home1() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Address_home1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Address_home1Column) = value
            End Set
        End Property

        Public Property Address_home2() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Address_home2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Address_home2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Dm_home_flag is stored apart from the home address columns. Nothing here requires the
        ''' address to be filled when the flag is set; Dm_other_flag and the other address behave
        ''' the same way.
        ''' </summary>
        Public Property Dm_home_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Dm_home_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Dm_home_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Other_name, Zip_code_other, Address_other1 and Address_other2 form a second
        ''' name-and-address set, each set and cleared on its own; filling Other_name does not
        ''' require the others.
        ''' </summary>
        Public Property Other_name() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Other_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Other_nameColumn) = value
            End Set
        End Property

        Public Property Zip_code_other() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Zip_code_otherColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Zip_code_otherColumn) = value
            End Set
        End Property

        Public Property Address_other1() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Address_other1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Address_other1Column) = value
            End Set
        End Property

        Public Property Address_other2() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Address_other2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Address_other2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Like Dm_home_flag, this is read and written with no look at the address columns it sits
        ''' beside.
        ''' </summary>
        Public Property Dm_other_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Dm_other_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Dm_other_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' First_visit_date is not compared with Birth_date or Reception_date here, so a first
        ''' visit earlier than the birth date is stored without complaint.
        ''' </summary>
        Public Property First_visit_date() As Date
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.First_visit_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalrecord_search_viewTable.First_visit_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Precautions is free text returned exactly as stored, line breaks included; nothing here
        ''' trims or limits it beyond what the column itself enforces.
        ''' </summary>
        Public Property Precautions() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.PrecautionsColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.PrecautionsColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The occupation is held as a name, not as an id, so this row keeps the text it was loaded
        ''' or last set with.
        ''' </summary>
        Public Property Occupation_name() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Occupation_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Occupation_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Death_flag and Death_date are separate columns. Setting the flag does not stamp a date,
        ''' and clearing the date leaves the flag as it was.
        ''' </summary>
        Public Property Death_flag() As Boolean
            Get
                ' A row whose flag is False may still hold a Death_date. Code that shows a date
                ' must decide from the flag, the date's null test, or both, since this class
                ' enforces neither.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Death_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Death_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' An empty date throws rather than returning Date.MinValue. Test IsDeath_dateColumnNull
        ''' before reading whenever the flag may be set without a date.
        ''' </summary>
        Public Property Death_date() As Date
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Death_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                ' Setting a date does not set Death_flag to True; a caller recording a death must
                ' set both properties.
                Me(Me.m_Medicalrecord_search_viewTable.Death_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Point membership is a lone Boolean column; no other column in this row is read or
        ''' written when it changes.
        ''' </summary>
        Public Property Point_member_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Point_member_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Point_member_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Free text with no link to another row checked here; a DBNull here reads as a throw, not
        ''' as an empty name.
        ''' </summary>
        Public Property Introduce_name() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Introduce_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Introduce_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Special_name1 to 3 are filled independently. A gap is allowed, such as slots 1 and 3 set
        ''' with 2 DBNull, so readers must test every slot instead of stopping at the first empty
        ''' one.
        ''' </summary>
        Public Property Special_name1() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Special_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Special_name1Column) = value
            End Set
        End Property

        Public Property Special_name2() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Special_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Special_name2Column) = value
            End Set
        End Property

        Public Property Special_name3() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Special_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Special_name3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Height and Weight are Decimal with no unit or range check in this class. Any Decimal the
        ''' column accepts is stored, including zero or a negative value.
        ''' </summary>
        Public Property Height() As Decimal
            Get
                ' Decimal keeps a fraction exactly, so 170.5 reads back as 170.5. If the column's
                ' type is Double, CType converts it, and a stored NaN or infinity throws
                ' OverflowException.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.HeightColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Medicalrecord_search_viewTable.HeightColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Weight follows the same rules as Height. Neither is derived from the other, and nothing
        ''' in this class computes a figure from the pair.
        ''' </summary>
        Public Property Weight() As Decimal
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.WeightColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Medicalrecord_search_viewTable.WeightColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The Rh and ABO types are two separate enum columns. Either can be set or cleared without
        ''' the other, so a full blood type needs both null tests.
        ''' </summary>
        Public Property Blood_rhway_kbn() As FENDAZA.Common.Enums.BloodRhway
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Blood_rhway_kbnColumn), FENDAZA.Common.Enums.BloodRhway)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.BloodRhway)
                Me(Me.m_Medicalrecord_search_viewTable.Blood_rhway_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Clearing or setting Blood_abway_kbn leaves Blood_rhway_kbn as it was.
        ''' </summary>
        Public Property Blood_abway_kbn() As FENDAZA.Common.Enums.BloodAbway
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Blood_abway_kbnColumn), FENDAZA.Common.Enums.BloodAbway)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.BloodAbway)
                Me(Me.m_Medicalrecord_search_viewTable.Blood_abway_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Smoking_flag and Smoking_detail are independent: a detail can remain after the flag is
        ''' set to False, and the flag can be True with no detail.
        ''' </summary>
        Public Property Smoking_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Smoking_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Smoking_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Free text read with no look at Smoking_flag; test IsSmoking_detailColumnNull before
        ''' reading.
        ''' </summary>
        Public Property Smoking_detail() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Smoking_detailColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Smoking_detailColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Drinking_flag and Drinking_detail follow the same independent pairing as the smoking
        ''' columns.
        ''' </summary>
        Public Property Drinking_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Drinking_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Medicalrecord_search_viewTable.Drinking_flagColumn) = value
            End Set
        End Property

        Public Property Drinking_detail() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Drinking_detailColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Drinking_detailColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The numbered fields are fixed slots, not a list. This covers Infection_name1 to 3,
        ''' Allergy_name1 to 3, Special_name1 to 3 and the two staff pairs. A fourth entry needs a
        ''' new column plus its property, null test and clear.
        ''' </summary>
        Public Property Infection_name1() As String
            Get
                ' Each slot is read alone; an empty Infection_name1 does not mean slots 2 and 3
                ' are empty.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Infection_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Infection_name1Column) = value
            End Set
        End Property

        Public Property Infection_name2() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Infection_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Infection_name2Column) = value
            End Set
        End Property

        Public Property Infection_name3() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Infection_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Infection_name3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Allergy slots follow the same rule as the infection slots: each has its own null test,
        ''' and writing one never shifts values between slots.
        ''' </summary>
        Public Property Allergy_name1() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Allergy_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Allergy_name1Column) = value
            End Set
        End Property

        Public Property Allergy_name2() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Allergy_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Allergy_name2Column) = value
            End Set
        End Property

        Public Property Allergy_name3() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Allergy_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Allergy_name3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Infection_remarks is free text kept beside the three infection slots; it is not built
        ''' from them and is not cleared with them.
        ''' </summary>
        Public Property Infection_remarks() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Infection_remarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Infection_remarksColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Free text returned as stored; no history is appended here, so setting this replaces the
        ''' whole previous text.
        ''' </summary>
        Public Property Medical_history() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Medical_historyColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Medical_historyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The other-clinic time fields are String, not Date, so no date parsing or ordering
        ''' applies to them. time_1 goes with content_1 and time_2 with content_2, and either half
        ''' can be DBNull alone.
        ''' </summary>
        Public Property Other_clinic_time_1() As String
            Get
                ' Because the column is text, whatever was typed is returned as is and never
                ' parsed, so it cannot fail on the current culture the way Birth_date can.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_time_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_time_1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Content is read without checking Other_clinic_time_1, so a content can exist for a time
        ''' that is DBNull.
        ''' </summary>
        Public Property Other_clinic_content_1() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_content_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_content_1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' The second pair is separate from the first; filling time_2 does not require time_1 or
        ''' content_1 to be set.
        ''' </summary>
        Public Property Other_clinic_time_2() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_time_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_time_2Column) = value
            End Set
        End Property

        Public Property Other_clinic_content_2() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_content_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_content_2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Staff_job_name1 pairs with Staff_name1, and Staff_job_name2 with Staff_name2. Clearing
        ''' one half of a pair leaves the other half as it was.
        ''' </summary>
        Public Property Staff_job_name1() As String
            Get
                ' The job name is text, not a code, so nothing here checks it against a list of
                ' jobs.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Staff_job_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Staff_job_name1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Setting Staff_name1 does not set Staff_job_name1; the caller fills both halves of the
        ''' pair.
        ''' </summary>
        Public Property Staff_name1() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Staff_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Staff_name1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' The second staff pair is not a fallback for the first; each of the four columns has its
        ''' own null test.
        ''' </summary>
        Public Property Staff_job_name2() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Staff_job_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Staff_job_name2Column) = value
            End Set
        End Property

        Public Property Staff_name2() As String
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Staff_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Medicalrecord_search_viewTable.Staff_name2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Reception_date is a stored Date and is not stamped from the clock by this class. A new
        ''' row holds the column's DefaultValue, which is DBNull unless the column sets another
        ''' default.
        ''' </summary>
        Public Property Reception_date() As Date
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Reception_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalrecord_search_viewTable.Reception_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_pconnect_id and Patient_pconnect_create_date are separate columns. Either one
        ''' can be DBNull while the other holds a value.
        ''' </summary>
        Public Property Patient_pconnect_id() As Integer
            Get
                ' An id of 0 is stored and read as 0 and is not taken as missing; only DBNull
                ' makes IsPatient_pconnect_idColumnNull return True.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Patient_pconnect_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalrecord_search_viewTable.Patient_pconnect_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this date does not require Patient_pconnect_id to hold a value, and setting the
        ''' id does not stamp this date.
        ''' </summary>
        Public Property Patient_pconnect_create_date() As Date
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Patient_pconnect_create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalrecord_search_viewTable.Patient_pconnect_create_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Base_id is a plain Integer; this row does not check it against any other table.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalrecord_search_viewTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Create_date, Create_user_id, Update_date and Update_user_id are plain columns that this
        ''' class never fills. Editing other fields leaves Update_date and Update_user_id unchanged
        ''' unless the caller sets them.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                ' Create_date is a stored value and does not change when RowState moves to Added
                ' or Modified.
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Medicalrecord_search_viewTable.Create_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Create_user_id is never filled from the current user by this class; it holds only what
        ''' was loaded or set.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalrecord_search_viewTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                ' Setting Update_date is itself a change, so on its own it moves an Unchanged row
                ' to Modified even when no other column was touched.
                Me(Me.m_Medicalrecord_search_viewTable.Update_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' As with Update_date, nothing here fills this id when other columns are edited.
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Medicalrecord_search_viewTable.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Data_state is a stored column, not the DataRow's RowState. Changing it moves RowState to
        ''' Modified like any other field, and AcceptChanges and RejectChanges do not read it.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Medicalrecord_search_viewTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                ' AcceptChanges after this write returns RowState to Unchanged but keeps the new
                ' Data_state, so the two states can diverge freely.
                Me(Me.m_Medicalrecord_search_viewTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' These tests read the row's current version and are the guard for the getters above,
        ''' which throw on DBNull. On a Deleted row they throw DeletedRowInaccessibleException, as
        ''' the getters do.
        ''' </summary>
        Public Function IsMedicalrecord_idColumnNull() As Boolean
            ' Only DBNull counts as null here. An empty string, a zero or a False value returns
            ' False.
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Medicalrecord_idColumn)
        End Function

        ''' <summary>
        ''' Call this before Patient_id whenever the row may be new: a fresh row starts with each
        ''' column's DefaultValue, which is DBNull unless the column sets another, so the getter
        ''' would throw.
        ''' </summary>
        Public Function IsPatient_idColumnNull() As Boolean
            ' IsNull with a DataColumn reads the default version, so inside BeginEdit it reports
            ' the proposed value, matching what the getter would read at that moment.
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Patient_idColumn)
        End Function

        ''' <summary>
        ''' A caller that treats a blank number as missing must also check for an empty string after
        ''' this returns False.
        ''' </summary>
        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Medical_noColumn)
        End Function

        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Patient_nameColumn)
        End Function

        Public Function IsMedicalrecord_category_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Medicalrecord_category_idColumn)
        End Function

        Public Function IsMedicalrecord_category_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Medicalrecord_category_nameColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.SeqColumn)
        End Function

        Public Function IsFile_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.File_idColumn)
        End Function

        Public Function IsPatient_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Patient_name_kanaColumn)
        End Function

        ''' <summary>
        ''' This is the only way to tell an unknown marriage state from False, since the Boolean
        ''' getter has no third value to return.
        ''' </summary>
        Public Function IsMarriage_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Marriage_flagColumn)
        End Function

        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Birth_nameColumn)
        End Function

        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Receipt_nameColumn)
        End Function

        ''' <summary>
        ''' Test this before Sex_kbn; for an empty column the getter throws rather than falling back
        ''' to any enum member.
        ''' </summary>
        Public Function IsSex_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Sex_kbnColumn)
        End Function

        ''' <summary>
        ''' A caller working out an age from Birth_date must check this first; its result says
        ''' nothing about IsAgeColumnNull, which is tested separately.
        ''' </summary>
        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Birth_dateColumn)
        End Function

        ''' <summary>
        ''' Age can be present while Birth_date is DBNull and the other way round, so each column
        ''' needs its own test.
        ''' </summary>
        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.AgeColumn)
        End Function

        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Home_phoneColumn)
        End Function

        ''' <summary>
        ''' A True from this test means the flag is unknown, which is a third state beside True and
        ''' False.
        ''' </summary>
        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Contactable_home_phone_flagColumn)
        End Function

        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Mobile_phoneColumn)
        End Function

        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Contactable_mobile_phone_flagColumn)
        End Function

        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.FaxColumn)
        End Function

        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Contactable_fax_flagColumn)
        End Function

        Public Function IsCall_by_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Call_by_kbnColumn)
        End Function

        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Call_by_memoColumn)
        End Function

        ''' <summary>
        ''' Returns False for an address that is an empty string; a caller that must have a usable
        ''' address checks the text as well.
        ''' </summary>
        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Mail_personalColumn)
        End Function

        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Mail_personal_allowed_flagColumn)
        End Function

        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Mail_mobileColumn)
        End Function

        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Mail_mobile_allowed_flagColumn)
        End Function

        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Zip_code_homeColumn)
        End Function

        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Address_home1Column)
        End Function

        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Address_home2Column)
        End Function

        ''' <summary>
        ''' A DBNull flag is neither True nor False; test this before reading Dm_home_flag.
        ''' </summary>
        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Dm_home_flagColumn)
        End Function

        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Other_nameColumn)
        End Function

        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Zip_code_otherColumn)
        End Function

        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Address_other1Column)
        End Function

        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Address_other2Column)
        End Function

        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Dm_other_flagColumn)
        End Function

        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.First_visit_dateColumn)
        End Function

        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.PrecautionsColumn)
        End Function

        Public Function IsOccupation_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Occupation_nameColumn)
        End Function

        ''' <summary>
        ''' This and IsDeath_dateColumnNull are independent, so any of the four combinations of
        ''' their results is a state this class allows.
        ''' </summary>
        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Death_flagColumn)
        End Function

        ''' <summary>
        ''' Test this before Death_date even when Death_flag reads True, since the flag does not
        ''' guarantee a date.
        ''' </summary>
        Public Function IsDeath_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Death_dateColumn)
        End Function

        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Point_member_flagColumn)
        End Function

        Public Function IsIntroduce_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Introduce_nameColumn)
        End Function

        Public Function IsSpecial_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Special_name1Column)
        End Function

        Public Function IsSpecial_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Special_name2Column)
        End Function

        Public Function IsSpecial_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Special_name3Column)
        End Function

        ''' <summary>
        ''' A Height of 0 returns False here; only DBNull marks a missing measurement.
        ''' </summary>
        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.HeightColumn)
        End Function

        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.WeightColumn)
        End Function

        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Blood_rhway_kbnColumn)
        End Function

        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Blood_abway_kbnColumn)
        End Function

        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Smoking_flagColumn)
        End Function

        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Smoking_detailColumn)
        End Function

        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Drinking_flagColumn)
        End Function

        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Drinking_detailColumn)
        End Function

        ''' <summary>
        ''' Each infection slot has its own test; a True here says nothing about slots 2 and 3.
        ''' </summary>
        Public Function IsInfection_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Infection_name1Column)
        End Function

        Public Function IsInfection_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Infection_name2Column)
        End Function

        Public Function IsInfection_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Infection_name3Column)
        End Function

        Public Function IsAllergy_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Allergy_name1Column)
        End Function

        Public Function IsAllergy_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Allergy_name2Column)
        End Function

        Public Function IsAllergy_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Allergy_name3Column)
        End Function

        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Infection_remarksColumn)
        End Function

        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Medical_historyColumn)
        End Function

        ''' <summary>
        ''' Tests only the time half of the first pair; the content half has its own test.
        ''' </summary>
        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Other_clinic_time_1Column)
        End Function

        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Other_clinic_content_1Column)
        End Function

        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Other_clinic_time_2Column)
        End Function

        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Other_clinic_content_2Column)
        End Function

        ''' <summary>
        ''' Tests only the job half of the first staff pair; Staff_name1 has its own test.
        ''' </summary>
        Public Function IsStaff_job_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Staff_job_name1Column)
        End Function

        Public Function IsStaff_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Staff_name1Column)
        End Function

        Public Function IsStaff_job_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Staff_job_name2Column)
        End Function

        Public Function IsStaff_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Staff_name2Column)
        End Function

        ''' <summary>
        ''' Returns True for a new row until a reception date is set, unless the column sets a
        ''' default.
        ''' </summary>
        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Reception_dateColumn)
        End Function

        ''' <summary>
        ''' A stored 0 returns False here, since only DBNull counts as null.
        ''' </summary>
        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Patient_pconnect_idColumn)
        End Function

        Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Patient_pconnect_create_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Create_user_idColumn)
        End Function

        ''' <summary>
        ''' Can return True on any row, since this class never stamps an update date of its own.
        ''' </summary>
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Tests the stored Data_state column only; RowState is read from the row's RowState
        ''' property, not from this.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_search_viewTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' These clears store DBNull.Value. For the Integer, Boolean, Date, Decimal and enum
        ''' columns this is the only way to empty a value through this class, because their setters
        ''' cannot take Nothing. If the column has AllowDBNull set to False, the write is rejected
        ''' with NoNullAllowedException.
        ''' </summary>
        Public Sub SetMedicalrecord_idColumnNull()
            ' Like a setter, this raises the column-change events and marks an Unchanged row
            ' Modified, even when the column already held DBNull.
            Me(Me.m_Medicalrecord_search_viewTable.Medicalrecord_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call Patient_id throws on read until a value is set again, and
        ''' IsPatient_idColumnNull returns True.
        ''' </summary>
        Public Sub SetPatient_idColumnNull()
            ' On a Detached row the DBNull is stored but RowState stays Detached; the row becomes
            ' Added only when it is put into the table's Rows.
            Me(Me.m_Medicalrecord_search_viewTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' For a String column this is the way to make IsMedical_noColumnNull return True; setting
        ''' an empty string instead leaves that test False.
        ''' </summary>
        Public Sub SetMedical_noColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Medical_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_nameColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Patient_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedicalrecord_category_idColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Medicalrecord_category_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedicalrecord_category_nameColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Medicalrecord_category_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Seq on a row that a DataView sorts by this column moves the row to where DBNull
        ''' sorts, which is ahead of every number.
        ''' </summary>
        Public Sub SetSeqColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.SeqColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFile_idColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.File_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_name_kanaColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Patient_name_kanaColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This puts the flag into its third state, which neither True nor False can express
        ''' through the Boolean setter.
        ''' </summary>
        Public Sub SetMarriage_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Marriage_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBirth_nameColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Birth_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_nameColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Receipt_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing an enum column leaves DBNull, not the enum's zero member. Sex_kbn then throws
        ''' on read until a value is set again.
        ''' </summary>
        Public Sub SetSex_kbnColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Sex_kbnColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Birth_date does not clear Age; call SetAgeColumnNull as well when both must be
        ''' emptied.
        ''' </summary>
        Public Sub SetBirth_dateColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Birth_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Age leaves Birth_date in place, so an age can still be worked out from it by
        ''' the caller.
        ''' </summary>
        Public Sub SetAgeColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.AgeColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing the number leaves Contactable_home_phone_flag as it was.
        ''' </summary>
        Public Sub SetHome_phoneColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Home_phoneColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_home_phone_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Contactable_home_phone_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMobile_phoneColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Mobile_phoneColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Contactable_mobile_phone_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFaxColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.FaxColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_fax_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Contactable_fax_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCall_by_kbnColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Call_by_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCall_by_memoColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Call_by_memoColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing the address leaves Mail_personal_allowed_flag as it was.
        ''' </summary>
        Public Sub SetMail_personalColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Mail_personalColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Mail_personal_allowed_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobileColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Mail_mobileColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Mail_mobile_allowed_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZip_code_homeColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Zip_code_homeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_home1ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Address_home1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_home2ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Address_home2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetDm_home_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Dm_home_flagColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Other_name leaves the other address columns and Dm_other_flag unchanged.
        ''' </summary>
        Public Sub SetOther_nameColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Other_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZip_code_otherColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Zip_code_otherColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_other1ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Address_other1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_other2ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Address_other2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetDm_other_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Dm_other_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFirst_visit_dateColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.First_visit_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrecautionsColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.PrecautionsColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOccupation_nameColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Occupation_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing the flag leaves any Death_date in place.
        ''' </summary>
        Public Sub SetDeath_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Death_flagColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing the date leaves Death_flag as it was; call SetDeath_flagColumnNull too if both
        ''' must go.
        ''' </summary>
        Public Sub SetDeath_dateColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Death_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPoint_member_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Point_member_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIntroduce_nameColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Introduce_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name1ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Special_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name2ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Special_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name3ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Special_name3Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This empties Height; setting 0 instead would leave IsHeightColumnNull False.
        ''' </summary>
        Public Sub SetHeightColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.HeightColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWeightColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.WeightColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBlood_rhway_kbnColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Blood_rhway_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBlood_abway_kbnColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Blood_abway_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSmoking_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Smoking_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSmoking_detailColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Smoking_detailColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrinking_flagColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Drinking_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrinking_detailColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Drinking_detailColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing slot 1 does not move slots 2 and 3 up; the remaining entries stay in their own
        ''' columns.
        ''' </summary>
        Public Sub SetInfection_name1ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Infection_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name2ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Infection_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name3ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Infection_name3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name1ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Allergy_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name2ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Allergy_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name3ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Allergy_name3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_remarksColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Infection_remarksColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_historyColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Medical_historyColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_time_1ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_time_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_content_1ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_content_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_time_2ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_time_2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_content_2ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Other_clinic_content_2Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears only the job half of the pair; Staff_name1 keeps its value.
        ''' </summary>
        Public Sub SetStaff_job_name1ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Staff_job_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_name1ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Staff_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_job_name2ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Staff_job_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_name2ColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Staff_name2Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Reception_date leaves First_visit_date untouched; the two are never tied.
        ''' </summary>
        Public Sub SetReception_dateColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Reception_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_pconnect_idColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Patient_pconnect_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing the create date leaves Patient_pconnect_id in place.
        ''' </summary>
        Public Sub SetPatient_pconnect_create_dateColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Patient_pconnect_create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Create_date is a change like any other and moves an Unchanged row to Modified.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Update_date is itself a change, so it moves an Unchanged row to Modified.
        ''' </summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Medicalrecord_search_viewTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This empties only the Data_state column. The row's RowState is still moved to Modified
        ''' by the write itself.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            ' Inside BeginEdit the DBNull goes to the proposed version, and CancelEdit brings back
            ' the earlier Data_state.
            Me(Me.m_Medicalrecord_search_viewTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

    End Class
End Namespace
