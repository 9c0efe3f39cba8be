' Wraps one DataRow of a Patient_disease_search_viewTable in typed members: each column has a
' property that converts the boxed cell to a .NET type, plus an IsXxxColumnNull query and a
' SetXxxColumnNull writer. The table creates rows through the Friend constructor. That constructor
' caches the owning table, so every accessor reaches its DataColumn object directly instead of
' looking the column up by name. Reads go through the DataRow indexer and VB CType, so a DBNull
' cell makes a getter throw; ask the matching IsXxxColumnNull function first. Writes use the same
' indexer and follow the normal DataRow rules for column events, row state and the table's
' constraints.
Imports Common = FENDAZA.Common

Namespace Schema

    ''' <summary>
    ''' The attribute makes the debugger step over every member of the class, so stepping into a
    ''' property from calling code returns straight to the caller instead of entering these one-line
    ''' accessors.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Patient_disease_search_viewRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table. It is set once in the constructor and never
        ''' reassigned here. The accessors read its column properties, so each cell access uses a
        ''' DataColumn object rather than a string name.
        ''' </summary>
        Private m_Patient_disease_search_viewTable As Patient_disease_search_viewTable

        ''' <summary>
        ''' Friend, so only code in the same assembly can construct a row. A DataRowBuilder is
        ''' supplied by the owning DataTable when it builds a new row, so callers obtain rows
        ''' through the table rather than with New.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor attaches the row to the table carried by the builder. That is
            ' why Me.Table is already set when the next statement reads it.
            MyBase.New(rb)
            ' CType throws InvalidCastException if the builder came from a table of any other
            ' type. An instance of this class therefore always sits in a
            ' Patient_disease_search_viewTable, and the field below is never Nothing after
            ' construction.
            Me.m_Patient_disease_search_viewTable = CType(Me.Table, Patient_disease_search_viewTable)
        End Sub

        ''' <summary>
        ''' Integer view of the Patient_disease_id column. This getter, like every getter here,
        ''' reads the Default version of the cell: the Proposed value while the row is between
        ''' BeginEdit and EndEdit, otherwise the Current value.
        ''' </summary>
        Public Property Patient_disease_id() As Integer
            Get
                ' The indexer returns Object, and CType unboxes it to Integer under VB conversion
                ' rules. A DBNull cell throws InvalidCastException rather than returning 0, so
                ' call IsPatient_disease_idColumnNull first when the value may be missing. On a
                ' Deleted row the read throws DeletedRowInaccessibleException before any cast.
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Patient_disease_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' The write passes through DataRow handling: the table raises ColumnChanging and
                ' ColumnChanged, and an attached Unchanged row becomes Modified. If the table
                ' defines a primary key or unique constraint on this column and enforces
                ' constraints, a duplicate value throws ConstraintException.
                Me(Me.m_Patient_disease_search_viewTable.Patient_disease_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_id is stored independently of Patient_disease_id. Nothing in this class checks
        ''' that the two belong together or that either is positive, so any Integer, including 0 or
        ''' a negative number, is passed on to the table's own rules.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_disease_search_viewTable.Patient_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter converts the cell to String; a cell that already holds a String comes back
        ''' unchanged. For example, "000123" keeps its leading zeros, because no numeric parsing
        ''' happens on read or write.
        ''' </summary>
        Public Property Medical_no() As String
            Get
                ' String getters fail the same way as the value-type ones. VB's conversion of
                ' DBNull to String throws InvalidCastException; it does not return Nothing or an
                ' empty string. IsMedical_noColumnNull is the way to test for a missing value
                ' without catching an exception.
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Medical_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Medical_noColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_name, Patient_name_kana, Birth_name, Receipt_name and Other_name are separate
        ''' columns. Writing one never updates another, so code that must keep them consistent has
        ''' to assign each one explicitly.
        ''' </summary>
        Public Property Patient_name() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Patient_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Patient_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_disease_name and Disease_code are separate columns. Setting the name does not
        ''' look up or change the code, and setting the code leaves the name as it was.
        ''' </summary>
        Public Property Patient_disease_name() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Patient_disease_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Patient_disease_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Start_date and End_date each return a Date built from their own cell. Nothing here
        ''' compares them, so a row can hold an End_date earlier than its Start_date unless the
        ''' table or its data source rejects it.
        ''' </summary>
        Public Property Start_date() As Date
            Get
                ' CType to Date returns a boxed DateTime as it is. There is no sentinel such as
                ' Date.MinValue for a missing date: a DBNull cell throws InvalidCastException.
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Start_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_disease_search_viewTable.Start_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The property cannot store a null, because its parameter is a non-nullable Date. Passing
        ''' Nothing gives the Date default, midnight on 1 January of year 1, and that date is what
        ''' gets written. Use SetEnd_dateColumnNull to clear the value.
        ''' </summary>
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.End_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_disease_search_viewTable.End_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Syu_flag is one of several Boolean flag columns. Each has its own Is…Null and Set…Null
        ''' pair, so every flag has three states: True, False or missing.
        ''' </summary>
        Public Property Syu_flag() As Boolean
            Get
                ' CType to Boolean uses VB conversion: a boxed Boolean is returned as is. If the
                ' cell held a number, 0 would give False and any other value, such as 1 or -1,
                ' would give True. A DBNull cell throws InvalidCastException.
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Syu_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Syu_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter applies no trimming or case change. Code that compares Disease_code elsewhere
        ''' sees exactly the characters that were stored, trailing spaces included.
        ''' </summary>
        Public Property Disease_code() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Disease_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Disease_codeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Tokuteitaisyo_kbn and Tenki_kbn are exposed as plain String, while several other _kbn
        ''' columns here are mapped to enums. Their values are therefore not converted or
        ''' range-checked by this class on read or write.
        ''' </summary>
        Public Property Tokuteitaisyo_kbn() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Tokuteitaisyo_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Tokuteitaisyo_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' On a new row where Tenki_kbn was never assigned, the cell holds the column's
        ''' DefaultValue. A DataColumn's DefaultValue is DBNull unless the table sets another, and
        ''' in that case this getter throws.
        ''' </summary>
        Public Property Tenki_kbn() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Tenki_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Tenki_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Utagai_flag and Kyuusei_flag are stored in separate Boolean columns. This class does
        ''' nothing to keep them mutually exclusive, so any combination of True, False and missing
        ''' can be written.
        ''' </summary>
        Public Property Utagai_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Utagai_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Utagai_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning False differs from calling SetKyuusei_flagColumnNull. False is a stored value
        ''' that IsKyuusei_flagColumnNull reports as present; the Set…Null sub stores DBNull, which
        ''' it reports as missing.
        ''' </summary>
        Public Property Kyuusei_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Kyuusei_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Kyuusei_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The stored string is returned unchanged. No character-width or script conversion happens
        ''' here, so searches that compare this value must normalise both sides themselves.
        ''' </summary>
        Public Property Patient_name_kana() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Patient_name_kanaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Patient_name_kanaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Reading a missing Marriage_flag throws; it does not default to False. Code that wants to
        ''' treat missing as False must check IsMarriage_flagColumnNull and choose the value itself.
        ''' </summary>
        Public Property Marriage_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Marriage_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Marriage_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Setting Birth_name to an empty string stores an empty string, which
        ''' IsBirth_nameColumnNull reports as not null. Only SetBirth_nameColumnNull stores DBNull.
        ''' </summary>
        Public Property Birth_name() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Birth_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Birth_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A value passed to this setter is handed to the DataRow indexer as it is, so what gets
        ''' stored depends on the column definition in the table. SetReceipt_nameColumnNull is the
        ''' explicit way to record that the value is missing.
        ''' </summary>
        Public Property Receipt_name() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Receipt_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Receipt_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Maps the column to Common.Enums.Sex through the namespace alias imported at the top of
        ''' the file.
        ''' </summary>
        Public Property Sex_kbn() As Common.Enums.Sex
            Get
                ' CType from the boxed cell to the enum converts through the enum's underlying
                ' numeric type and does not check that the number is a defined member. A stored 9
                ' comes back as Sex value 9 even if no member has that value. A DBNull cell throws
                ' InvalidCastException.
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Sex_kbnColumn), Common.Enums.Sex)
            End Get
            Set(ByVal value As Common.Enums.Sex)
                ' The enum value is boxed and given to the DataRow, which converts it to the
                ' column's DataType as the table defines it. Any value of the Sex type is accepted
                ' here, including undefined numbers.
                Me(Me.m_Patient_disease_search_viewTable.Sex_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Birth_date and Age are separate columns, and nothing in this class computes Age from
        ''' Birth_date. After Birth_date changes, Age keeps its old value until it is written too.
        ''' </summary>
        Public Property Birth_date() As Date
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Birth_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_disease_search_viewTable.Birth_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' CType to Integer is checked. If the cell held a wider numeric type with a value beyond
        ''' the Integer range, such as 3000000000, the read would throw OverflowException instead of
        ''' wrapping.
        ''' </summary>
        Public Property Age() As Integer
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.AgeColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_disease_search_viewTable.AgeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Home_phone and Contactable_home_phone_flag are independent. Clearing the phone leaves
        ''' the flag unchanged, and nothing here prevents a True flag next to a null phone.
        ''' </summary>
        Public Property Home_phone() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Home_phoneColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Home_phoneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each of the three contact channels (home phone, mobile phone and fax) pairs a String
        ''' value column with a Boolean flag column. All six columns follow the same read, write and
        ''' null rules.
        ''' </summary>
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Contactable_home_phone_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Contactable_home_phone_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as String, so formatting such as hyphens, spaces or a leading plus sign is kept
        ''' and returned exactly as written.
        ''' </summary>
        Public Property Mobile_phone() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Mobile_phoneColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Mobile_phoneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' When several flags are updated together, wrapping the writes in BeginEdit and EndEdit
        ''' defers the row's change events and validation. Until EndEdit or CancelEdit runs, these
        ''' getters return the proposed values.
        ''' </summary>
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Contactable_mobile_phone_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Contactable_mobile_phone_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' To decide whether a fax can be sent, code must read both Fax and Contactable_fax_flag.
        ''' Either read can throw on DBNull, so check each one's Is…Null function first.
        ''' </summary>
        Public Property Fax() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.FaxColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.FaxColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The setter takes a non-nullable Boolean, so passing Nothing stores False, not DBNull.
        ''' Use SetContactable_fax_flagColumnNull to record a missing value.
        ''' </summary>
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Contactable_fax_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Contactable_fax_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Maps to Common.Enums.CallBy with the same unchecked enum conversion as Sex_kbn.
        ''' Call_by_memo is a separate free-text String column and is not tied to the enum value.
        ''' </summary>
        Public Property Call_by_kbn() As Common.Enums.CallBy
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Call_by_kbnColumn), Common.Enums.CallBy)
            End Get
            Set(ByVal value As Common.Enums.CallBy)
                Me(Me.m_Patient_disease_search_viewTable.Call_by_kbnColumn) = value
            End Set
        End Property

        Public Property Call_by_memo() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Call_by_memoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Call_by_memoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Mail_personal and Mail_personal_allowed_flag, like Mail_mobile and its flag, are stored
        ''' separately. The getter returns the address string without any format check, and the
        ''' setter writes whatever string it is given.
        ''' </summary>
        Public Property Mail_personal() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Mail_personalColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Mail_personalColumn) = value
            End Set
        End Property

        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Mail_personal_allowed_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Mail_personal_allowed_flagColumn) = value
            End Set
        End Property

        Public Property Mail_mobile() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Mail_mobileColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Mail_mobileColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Like the contact-phone flags, this is a Boolean that can also be DBNull. A row can
        ''' therefore hold a mail address with this flag missing, and reading the flag in that state
        ''' throws.
        ''' </summary>
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Mail_mobile_allowed_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Mail_mobile_allowed_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Zip_code_home, Address_home1 and Address_home2 form the home group, with Dm_home_flag
        ''' beside them. The other group mirrors it with Other_name, Zip_code_other, Address_other1,
        ''' Address_other2 and Dm_other_flag. Each column is read and written on its own.
        ''' </summary>
        Public Property Zip_code_home() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Zip_code_homeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Zip_code_homeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each address line is a separate column, so building a full address means reading several
        ''' properties. Any one of them can throw on DBNull, so check the Is…Null function for each
        ''' line before reading it.
        ''' </summary>
        Public Property Address_home1() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Address_home1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Address_home1Column) = value
            End Set
        End Property

        Public Property Address_home2() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Address_home2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Address_home2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Dm_home_flag belongs to the home group only. Dm_other_flag is a separate column for the
        ''' other group, and setting one leaves the other unchanged.
        ''' </summary>
        Public Property Dm_home_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Dm_home_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Dm_home_flagColumn) = value
            End Set
        End Property

        Public Property Other_name() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Other_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Other_nameColumn) = value
            End Set
        End Property

        Public Property Zip_code_other() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Zip_code_otherColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Zip_code_otherColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Address_other1 and Address_other2 are filled independently of the home lines. Nothing
        ''' copies home values into the other group or the reverse.
        ''' </summary>
        Public Property Address_other1() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Address_other1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Address_other1Column) = value
            End Set
        End Property

        Public Property Address_other2() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Address_other2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Address_other2Column) = value
            End Set
        End Property

        Public Property Dm_other_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Dm_other_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Dm_other_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' First_visit_date is a plain Date column with no link to Reception_date or Create_date.
        ''' Each of these columns changes only when its own property or Set…Null sub is called.
        ''' </summary>
        Public Property First_visit_date() As Date
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.First_visit_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_disease_search_viewTable.First_visit_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Free text, returned in full. No length limit is applied by this class; if the table
        ''' gives the column a MaxLength, a longer value is rejected by the DataRow when it is
        ''' written.
        ''' </summary>
        Public Property Precautions() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.PrecautionsColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.PrecautionsColumn) = value
            End Set
        End Property

        Public Property Occupation_name() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Occupation_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Occupation_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Death_flag and Death_date are independent. A True Death_flag can sit next to a DBNull
        ''' Death_date, and reading Death_date in that state throws, so check IsDeath_dateColumnNull
        ''' even when the flag is True.
        ''' </summary>
        Public Property Death_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Death_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Death_flagColumn) = value
            End Set
        End Property

        Public Property Death_date() As Date
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Death_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_disease_search_viewTable.Death_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Point_member_flag follows the same three-state rule as the other Boolean flags: True,
        ''' False or DBNull, and the getter throws on DBNull.
        ''' </summary>
        Public Property Point_member_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Point_member_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Point_member_flagColumn) = value
            End Set
        End Property

        Public Property Introduce_name() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Introduce_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Introduce_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Special_name1 to Special_name3 are three parallel String columns. No indexed accessor is
        ''' provided, so code that handles all three must call each numbered property in turn and
        ''' null-check each one.
        ''' </summary>
        Public Property Special_name1() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Special_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Special_name1Column) = value
            End Set
        End Property

        Public Property Special_name2() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Special_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Special_name2Column) = value
            End Set
        End Property

        Public Property Special_name3() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Special_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Special_name3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Height and Weight are Decimal, so a value such as 170.5 is returned without binary
        ''' rounding. Nothing here converts units or derives any figure from the two columns.
        ''' </summary>
        Public Property Height() As Decimal
            Get
                ' A DBNull cell throws InvalidCastException. If the cell held another numeric
                ' type, VB conversion would turn it into a Decimal, so 170 stored as Integer would
                ' read back as 170D.
                Return CType(Me(Me.m_Patient_disease_search_viewTable.HeightColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Patient_disease_search_viewTable.HeightColumn) = value
            End Set
        End Property

        Public Property Weight() As Decimal
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.WeightColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Patient_disease_search_viewTable.WeightColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Blood_rhway_kbn and Blood_abway_kbn map to two separate enums, BloodRhway and
        ''' BloodAbway. Neither conversion checks that the stored number is a defined member of its
        ''' enum.
        ''' </summary>
        Public Property Blood_rhway_kbn() As Common.Enums.BloodRhway
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Blood_rhway_kbnColumn), Common.Enums.BloodRhway)
            End Get
            Set(ByVal value As Common.Enums.BloodRhway)
                Me(Me.m_Patient_disease_search_viewTable.Blood_rhway_kbnColumn) = value
            End Set
        End Property

        Public Property Blood_abway_kbn() As Common.Enums.BloodAbway
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Blood_abway_kbnColumn), Common.Enums.BloodAbway)
            End Get
            Set(ByVal value As Common.Enums.BloodAbway)
                Me(Me.m_Patient_disease_search_viewTable.Blood_abway_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Smoking_flag and Smoking_detail, like Drinking_flag and Drinking_detail, are independent
        ''' columns. Detail text can be stored while the flag is False or missing, and clearing one
        ''' does not clear the other.
        ''' </summary>
        Public Property Smoking_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Smoking_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Smoking_flagColumn) = value
            End Set
        End Property

        Public Property Smoking_detail() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Smoking_detailColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Smoking_detailColumn) = value
            End Set
        End Property

        Public Property Drinking_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Drinking_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_disease_search_viewTable.Drinking_flagColumn) = value
            End Set
        End Property

        Public Property Drinking_detail() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Drinking_detailColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Drinking_detailColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Infection_name1 to Infection_name3 are three parallel String columns. Infection_remarks
        ''' is a fourth, separate column; nothing here merges or orders the names.
        ''' </summary>
        Public Property Infection_name1() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Infection_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Infection_name1Column) = value
            End Set
        End Property

        Public Property Infection_name2() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Infection_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Infection_name2Column) = value
            End Set
        End Property

        Public Property Infection_name3() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Infection_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Infection_name3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Allergy_name1 to Allergy_name3 follow the same numbered pattern. Setting one slot never
        ''' shifts values between slots, so a gap, such as slot 2 holding DBNull between two filled
        ''' slots, is possible.
        ''' </summary>
        Public Property Allergy_name1() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Allergy_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Allergy_name1Column) = value
            End Set
        End Property

        Public Property Allergy_name2() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Allergy_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Allergy_name2Column) = value
            End Set
        End Property

        Public Property Allergy_name3() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Allergy_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Allergy_name3Column) = value
            End Set
        End Property

        Public Property Infection_remarks() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Infection_remarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Infection_remarksColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Free-text String with the same DBNull rule as every other getter here. An empty string
        ''' stored here is reported as present by IsMedical_historyColumnNull.
        ''' </summary>
        Public Property Medical_history() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Medical_historyColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Medical_historyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Other_clinic_time_1 is a String, not a Date, so the stored text is returned without
        ''' parsing. The _1 and _2 time and content columns form two pairs that are read and written
        ''' independently.
        ''' </summary>
        Public Property Other_clinic_time_1() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Other_clinic_time_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Other_clinic_time_1Column) = value
            End Set
        End Property

        Public Property Other_clinic_content_1() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Other_clinic_content_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Other_clinic_content_1Column) = value
            End Set
        End Property

        Public Property Other_clinic_time_2() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Other_clinic_time_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Other_clinic_time_2Column) = value
            End Set
        End Property

        Public Property Other_clinic_content_2() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Other_clinic_content_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Other_clinic_content_2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Staff_job_name1 with Staff_name1, and Staff_job_name2 with Staff_name2, are pairs of
        ''' independent String columns. Setting a name does not set or check its job name.
        ''' </summary>
        Public Property Staff_job_name1() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Staff_job_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Staff_job_name1Column) = value
            End Set
        End Property

        Public Property Staff_name1() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Staff_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Staff_name1Column) = value
            End Set
        End Property

        Public Property Staff_job_name2() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Staff_job_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Staff_job_name2Column) = value
            End Set
        End Property

        Public Property Staff_name2() As String
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Staff_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_disease_search_viewTable.Staff_name2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Reception_date is an independent Date column. Like the other Date properties, it cannot
        ''' be cleared through its setter, only through SetReception_dateColumnNull.
        ''' </summary>
        Public Property Reception_date() As Date
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Reception_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_disease_search_viewTable.Reception_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_pconnect_id and Patient_pconnect_create_date are separate columns. Setting the
        ''' id does not touch the date, and nothing here checks that the two are filled together.
        ''' </summary>
        Public Property Patient_pconnect_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Patient_pconnect_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_disease_search_viewTable.Patient_pconnect_idColumn) = value
            End Set
        End Property

        Public Property Patient_pconnect_create_date() As Date
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Patient_pconnect_create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_disease_search_viewTable.Patient_pconnect_create_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Base_id is a plain Integer column with the same checked conversion and DBNull rule as
        ''' the other Integer properties.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_disease_search_viewTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Create_date, Create_user_id, Update_date and Update_user_id are ordinary read/write
        ''' columns. Nothing in this class stamps them when other columns change, so code that saves
        ''' an edit must assign them itself for them to reflect it.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_disease_search_viewTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_disease_search_viewTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_disease_search_viewTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_disease_search_viewTable.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Maps to Common.Enums.DataState. This column is separate from DataRow.RowState. Writing
        ''' Data_state changes a cell like any other column, so an Unchanged row becomes Modified,
        ''' while writing other columns leaves Data_state as it was.
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
            Get
                ' The stored number is converted to DataState without checking that it is a
                ' defined member. A DBNull cell throws InvalidCastException.
                Return CType(Me(Me.m_Patient_disease_search_viewTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal value As Common.Enums.DataState)
                Me(Me.m_Patient_disease_search_viewTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The Is…Null functions that follow each return DataRow.IsNull for one cached column. They
        ''' report DBNull without throwing, and each one is the guard to call before its matching
        ''' getter.
        ''' </summary>
        Public Function IsPatient_disease_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Patient_disease_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Patient_idColumn)
        End Function

        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Medical_noColumn)
        End Function

        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Patient_nameColumn)
        End Function

        Public Function IsPatient_disease_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Patient_disease_nameColumn)
        End Function

        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Start_dateColumn)
        End Function

        ''' <summary>
        ''' When this returns True, reading End_date throws InvalidCastException. When it returns
        ''' False, the getter returns the stored Date.
        ''' </summary>
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.End_dateColumn)
        End Function

        Public Function IsSyu_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Syu_flagColumn)
        End Function

        Public Function IsDisease_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Disease_codeColumn)
        End Function

        Public Function IsTokuteitaisyo_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Tokuteitaisyo_kbnColumn)
        End Function

        Public Function IsTenki_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Tenki_kbnColumn)
        End Function

        Public Function IsUtagai_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Utagai_flagColumn)
        End Function

        Public Function IsKyuusei_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Kyuusei_flagColumn)
        End Function

        Public Function IsPatient_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Patient_name_kanaColumn)
        End Function

        Public Function IsMarriage_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Marriage_flagColumn)
        End Function

        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Birth_nameColumn)
        End Function

        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Receipt_nameColumn)
        End Function

        ''' <summary>
        ''' This returns False for any stored number, including one that is not a defined Sex
        ''' member. A False result only means that Sex_kbn will not throw on DBNull, not that it
        ''' returns a named value.
        ''' </summary>
        Public Function IsSex_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Sex_kbnColumn)
        End Function

        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Birth_dateColumn)
        End Function

        ''' <summary>
        ''' A stored 0 counts as present: this returns False and Age returns 0. Only DBNull makes it
        ''' return True.
        ''' </summary>
        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.AgeColumn)
        End Function

        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Home_phoneColumn)
        End Function

        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Contactable_home_phone_flagColumn)
        End Function

        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Mobile_phoneColumn)
        End Function

        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Contactable_mobile_phone_flagColumn)
        End Function

        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.FaxColumn)
        End Function

        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Contactable_fax_flagColumn)
        End Function

        Public Function IsCall_by_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Call_by_kbnColumn)
        End Function

        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Call_by_memoColumn)
        End Function

        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Mail_personalColumn)
        End Function

        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Mail_personal_allowed_flagColumn)
        End Function

        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Mail_mobileColumn)
        End Function

        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Mail_mobile_allowed_flagColumn)
        End Function

        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Zip_code_homeColumn)
        End Function

        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Address_home1Column)
        End Function

        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Address_home2Column)
        End Function

        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Dm_home_flagColumn)
        End Function

        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Other_nameColumn)
        End Function

        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Zip_code_otherColumn)
        End Function

        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Address_other1Column)
        End Function

        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Address_other2Column)
        End Function

        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Dm_other_flagColumn)
        End Function

        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.First_visit_dateColumn)
        End Function

        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.PrecautionsColumn)
        End Function

        Public Function IsOccupation_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Occupation_nameColumn)
        End Function

        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Death_flagColumn)
        End Function

        ''' <summary>
        ''' This is the check to make before reading Death_date, whatever Death_flag holds, because
        ''' the two columns are not kept in step.
        ''' </summary>
        Public Function IsDeath_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Death_dateColumn)
        End Function

        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Point_member_flagColumn)
        End Function

        Public Function IsIntroduce_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Introduce_nameColumn)
        End Function

        Public Function IsSpecial_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Special_name1Column)
        End Function

        Public Function IsSpecial_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Special_name2Column)
        End Function

        Public Function IsSpecial_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Special_name3Column)
        End Function

        ''' <summary>
        ''' A stored 0 counts as present here, the same as for Age. A stored 0D returns False, and
        ''' Height then returns 0D.
        ''' </summary>
        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.HeightColumn)
        End Function

        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.WeightColumn)
        End Function

        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Blood_rhway_kbnColumn)
        End Function

        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Blood_abway_kbnColumn)
        End Function

        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Smoking_flagColumn)
        End Function

        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Smoking_detailColumn)
        End Function

        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Drinking_flagColumn)
        End Function

        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Drinking_detailColumn)
        End Function

        Public Function IsInfection_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Infection_name1Column)
        End Function

        Public Function IsInfection_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Infection_name2Column)
        End Function

        Public Function IsInfection_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Infection_name3Column)
        End Function

        Public Function IsAllergy_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Allergy_name1Column)
        End Function

        Public Function IsAllergy_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Allergy_name2Column)
        End Function

        Public Function IsAllergy_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Allergy_name3Column)
        End Function

        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Infection_remarksColumn)
        End Function

        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Medical_historyColumn)
        End Function

        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Other_clinic_time_1Column)
        End Function

        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Other_clinic_content_1Column)
        End Function

        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Other_clinic_time_2Column)
        End Function

        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Other_clinic_content_2Column)
        End Function

        Public Function IsStaff_job_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Staff_job_name1Column)
        End Function

        Public Function IsStaff_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Staff_name1Column)
        End Function

        Public Function IsStaff_job_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Staff_job_name2Column)
        End Function

        Public Function IsStaff_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Staff_name2Column)
        End Function

        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Reception_dateColumn)
        End Function

        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Patient_pconnect_idColumn)
        End Function

        Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Patient_pconnect_create_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Returns True only for DBNull. Any stored number, defined in DataState or not, counts as
        ''' present.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_disease_search_viewTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' The Set…ColumnNull subs that follow each write DBNull into one column through the same
        ''' indexer as the setters. They raise the same column events and mark an Unchanged row
        ''' Modified. If the table's column has AllowDBNull set to False, the write throws
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetPatient_disease_idColumnNull()
            ' Convert.DBNull is the same object as DBNull.Value. After this write,
            ' IsPatient_disease_idColumnNull returns True and the getter throws until a new value
            ' is assigned.
            Me(Me.m_Patient_disease_search_viewTable.Patient_disease_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMedical_noColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Medical_noColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_nameColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Patient_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_disease_nameColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Patient_disease_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Start_dateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' On a row that was Unchanged with a date in End_date, this makes RowState Modified.
        ''' RejectChanges then restores the old date, while AcceptChanges makes the DBNull the
        ''' current value.
        ''' </summary>
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.End_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSyu_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Syu_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDisease_codeColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Disease_codeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTokuteitaisyo_kbnColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Tokuteitaisyo_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTenki_kbnColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Tenki_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUtagai_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Utagai_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetKyuusei_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Kyuusei_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_name_kanaColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Patient_name_kanaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMarriage_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Marriage_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBirth_nameColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Birth_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_nameColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Receipt_nameColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Stores DBNull, which is distinct from storing any Sex member, including one whose
        ''' underlying value is 0.
        ''' </summary>
        Public Sub SetSex_kbnColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Sex_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBirth_dateColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Birth_dateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears Age only; Birth_date keeps its value, because the two columns are never linked
        ''' here.
        ''' </summary>
        Public Sub SetAgeColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.AgeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetHome_phoneColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Home_phoneColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetContactable_home_phone_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Contactable_home_phone_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMobile_phoneColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Mobile_phoneColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Contactable_mobile_phone_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetFaxColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.FaxColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetContactable_fax_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Contactable_fax_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCall_by_kbnColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Call_by_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCall_by_memoColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Call_by_memoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMail_personalColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Mail_personalColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Mail_personal_allowed_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobileColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Mail_mobileColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Mail_mobile_allowed_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetZip_code_homeColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Zip_code_homeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAddress_home1ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Address_home1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAddress_home2ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Address_home2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDm_home_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Dm_home_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOther_nameColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Other_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetZip_code_otherColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Zip_code_otherColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAddress_other1ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Address_other1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAddress_other2ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Address_other2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDm_other_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Dm_other_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetFirst_visit_dateColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.First_visit_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPrecautionsColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.PrecautionsColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOccupation_nameColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Occupation_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDeath_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Death_flagColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears only the date; Death_flag keeps whatever it held.
        ''' </summary>
        Public Sub SetDeath_dateColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Death_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPoint_member_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Point_member_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetIntroduce_nameColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Introduce_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name1ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Special_name1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name2ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Special_name2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name3ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Special_name3Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears Height only; Weight is left as it was.
        ''' </summary>
        Public Sub SetHeightColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.HeightColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetWeightColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.WeightColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBlood_rhway_kbnColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Blood_rhway_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBlood_abway_kbnColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Blood_abway_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSmoking_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Smoking_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSmoking_detailColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Smoking_detailColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDrinking_flagColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Drinking_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDrinking_detailColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Drinking_detailColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name1ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Infection_name1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name2ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Infection_name2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name3ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Infection_name3Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name1ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Allergy_name1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name2ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Allergy_name2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name3ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Allergy_name3Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetInfection_remarksColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Infection_remarksColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMedical_historyColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Medical_historyColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_time_1ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Other_clinic_time_1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_content_1ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Other_clinic_content_1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_time_2ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Other_clinic_time_2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_content_2ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Other_clinic_content_2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetStaff_job_name1ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Staff_job_name1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetStaff_name1ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Staff_name1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetStaff_job_name2ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Staff_job_name2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetStaff_name2ColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Staff_name2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReception_dateColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Reception_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_pconnect_idColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Patient_pconnect_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_pconnect_create_dateColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Patient_pconnect_create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the creation date without touching Create_user_id. The two audit columns are
        ''' written independently, as are Update_date and Update_user_id.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this write, reading Data_state throws InvalidCastException until a value is set
        ''' again. RowState changes only in the usual way for any column write.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Patient_disease_search_viewTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Namespace
