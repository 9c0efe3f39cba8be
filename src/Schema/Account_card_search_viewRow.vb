' Wraps one System.Data.DataRow of Account_card_search_viewTable so each column can be read and
' written as a typed property instead of through the Object indexer. The constructor caches the
' owning table once. Every property, IsXxxColumnNull function and SetXxxColumnNull sub then
' reaches its column through that cached table's column members. Getters narrow the stored Object
' with CType, so a column holding DBNull makes its getter throw. Callers test the matching
' IsXxxColumnNull before reading and clear a value with the matching SetXxxColumnNull. All writes
' go through the DataRow indexer, so the DataTable's usual change tracking, events and edit
' versions apply to them.
Option Explicit On
Option Strict On
Namespace Schema
''' <summary>
''' The debugger steps over every member of this class instead of into it, so an
''' InvalidCastException from a getter appears to come from the calling line rather than from inside
''' the property.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_card_search_viewRow
    Inherits System.Data.DataRow


#Region " Constructor "
    ''' <summary>
    ''' Assigned once in the constructor and never reassigned; a DataRow stays with the table it was
    ''' built for, so this reference remains valid for the row's lifetime and spares a cast of
    ''' Me.Table on every property access.
    ''' </summary>
    Private m_Account_card_search_viewTable As Account_card_search_viewTable

    ''' <summary>
    ''' Friend keeps construction inside this assembly; the builder carries the owning table that
    ''' the base constructor attaches to the row.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        ' The base constructor must run before anything else, because Me.Table is only available
        ' after it has taken the table from the builder.
        MyBase.New(rb)
        ' CType throws InvalidCastException if the builder's table is any other DataTable type, so
        ' an instance of this class can only exist inside an Account_card_search_viewTable, and
        ' every later column lookup depends on this succeeding.
        Me.m_Account_card_search_viewTable = CType(Me.Table, Account_card_search_viewTable)
    End Sub
#End Region

    ''' <summary>
    ''' Every typed property follows one pattern: the getter narrows the indexer's Object with CType
    ''' and the setter writes back through the indexer; none of them touches any other column or
    ''' keeps a copy of the value.
    ''' </summary>
    Public Property Account_card_id() As Integer
        Get
            ' Reads the row's default version: inside BeginEdit that is the proposed value, and on
            ' a row that has been deleted the indexer throws DeletedRowInaccessibleException
            ' instead of returning data.
            Return CType(Me(m_Account_card_search_viewTable.Account_card_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Writing through the indexer raises the table's ColumnChanging and ColumnChanged
            ' events and moves an Unchanged attached row to Modified; after BeginEdit the value
            ' stays proposed until EndEdit or CancelEdit.
            Me(m_Account_card_search_viewTable.Account_card_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' If the column holds DBNull, CType(DBNull, Integer) throws InvalidCastException rather than
    ''' yielding 0, so call IsAccount_idColumnNull first whenever the value may be missing.
    ''' </summary>
    Public Property Account_id() As Integer
        Get
            Return CType(Me(m_Account_card_search_viewTable.Account_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' The Integer parameter can never carry a database null: passing Nothing assigns 0,
            ' which is stored as an ordinary value, so SetAccount_idColumnNull is the only way to
            ' clear the column.
            Me(m_Account_card_search_viewTable.Account_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(m_Account_card_search_viewTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Account_card_search_viewTable.Patient_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The value is read as text, so any leading zeros or letters in a number such as "000123" are
    ''' kept exactly; no numeric parsing or formatting happens on read or write.
    ''' </summary>
    Public Property Medical_no() As String
        Get
            ' In Visual Basic, CType(DBNull.Value, String) throws InvalidCastException rather than
            ' returning Nothing or an empty string, so a missing Medical_no has to be detected
            ' with IsMedical_noColumnNull.
            Return CType(Me(m_Account_card_search_viewTable.Medical_noColumn), String)
        End Get
        Set(ByVal Value As String)
            ' A String setter can receive Nothing; how the column then stores it is decided by
            ' DataColumn, not by this code, so use SetMedical_noColumnNull when a database null is
            ' intended.
            Me(m_Account_card_search_viewTable.Medical_noColumn) = value
        End Set
    End Property

    Public Property Patient_name() As String
        Get
            ' Returns the stored string as is; nothing here trims, pads or changes case, so a
            ' value written as "ab " comes back with its trailing space.
            Return CType(Me(m_Account_card_search_viewTable.Patient_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Patient_nameColumn) = value
        End Set
    End Property

    Public Property Pay_date() As Date
        Get
            ' Date values round-trip with their time part, so a stored value carrying a time of
            ' day is returned with it; comparisons against a plain calendar day need .Date on this
            ' result.
            Return CType(Me(m_Account_card_search_viewTable.Pay_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            ' Passing Nothing stores Date.MinValue, which the column keeps as a real value;
            ' IsPay_dateColumnNull stays False after that, unlike after SetPay_dateColumnNull.
            Me(m_Account_card_search_viewTable.Pay_dateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Card_category_id and Card_category_name are independent columns; changing the id here does
    ''' not refresh the name, so code that edits one must set the other itself to keep the row
    ''' consistent.
    ''' </summary>
    Public Property Card_category_id() As Integer
        Get
            Return CType(Me(m_Account_card_search_viewTable.Card_category_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Account_card_search_viewTable.Card_category_idColumn) = value
        End Set
    End Property

    Public Property Card_category_name() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Card_category_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Card_category_nameColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Payment_type_id and Payment_type_name are likewise separate: writing 3 into the id leaves
    ''' the previous name text untouched until Payment_type_name is also assigned.
    ''' </summary>
    Public Property Payment_type_id() As Integer
        Get
            Return CType(Me(m_Account_card_search_viewTable.Payment_type_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Account_card_search_viewTable.Payment_type_idColumn) = value
        End Set
    End Property

    Public Property Payment_type_name() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Payment_type_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Payment_type_nameColumn) = value
        End Set
    End Property

    Public Property Amount_card() As Decimal
        Get
            ' Decimal holds exact base-ten values, so an amount stored as 1234.50 is read back as
            ' 1234.50 with no binary rounding error.
            Return CType(Me(m_Account_card_search_viewTable.Amount_cardColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' No range or sign check is made here; a value such as -500 is written exactly as
            ' given, and only constraints defined on the column itself can reject it.
            Me(m_Account_card_search_viewTable.Amount_cardColumn) = value
        End Set
    End Property

    Public Property Patient_name_kana() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Patient_name_kanaColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Patient_name_kanaColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' A Boolean getter cannot express an unknown value: a DBNull column throws
    ''' InvalidCastException, so IsMarriage_flagColumnNull acts as the third state alongside True
    ''' and False.
    ''' </summary>
    Public Property Marriage_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Marriage_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            ' Writing False stores a real value and makes IsMarriage_flagColumnNull return False;
            ' only SetMarriage_flagColumnNull restores the null state.
            Me(m_Account_card_search_viewTable.Marriage_flagColumn) = value
        End Set
    End Property

    Public Property Birth_name() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Birth_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Birth_nameColumn) = value
        End Set
    End Property

    Public Property Receipt_name() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Receipt_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Receipt_nameColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The stored number is converted to Common.Enums.Sex without checking that it names a defined
    ''' member; an unnamed value still comes back cast, so Enum.IsDefined is needed to tell the
    ''' difference.
    ''' </summary>
    Public Property Sex_kbn() As Common.Enums.Sex
        Get
            Return CType(Me(m_Account_card_search_viewTable.Sex_kbnColumn), Common.Enums.Sex)
        End Get
        Set(ByVal Value As Common.Enums.Sex)
            ' The boxed enum is handed to the indexer and the column's own DataType decides how it
            ' is stored; if the two types are incompatible the assignment throws
            ' ArgumentException.
            Me(m_Account_card_search_viewTable.Sex_kbnColumn) = value
        End Set
    End Property

    Public Property Birth_date() As Date
        Get
            Return CType(Me(m_Account_card_search_viewTable.Birth_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_Account_card_search_viewTable.Birth_dateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Age is read from its own column; nothing here derives it from Birth_date, so the two agree
    ''' only as long as whoever writes the row keeps them in step.
    ''' </summary>
    Public Property Age() As Integer
        Get
            Return CType(Me(m_Account_card_search_viewTable.AgeColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Account_card_search_viewTable.AgeColumn) = value
        End Set
    End Property

    Public Property Home_phone() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Home_phoneColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Home_phoneColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Home_phone and this flag are separate columns; clearing the phone with
    ''' SetHome_phoneColumnNull leaves the flag exactly as it was, so a True flag can sit beside a
    ''' null number.
    ''' </summary>
    Public Property Contactable_home_phone_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Contactable_home_phone_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Contactable_home_phone_flagColumn) = value
        End Set
    End Property

    Public Property Mobile_phone() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Mobile_phoneColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Mobile_phoneColumn) = value
        End Set
    End Property

    Public Property Contactable_mobile_phone_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Contactable_mobile_phone_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Contactable_mobile_phone_flagColumn) = value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.FaxColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.FaxColumn) = value
        End Set
    End Property

    Public Property Contactable_fax_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Contactable_fax_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Contactable_fax_flagColumn) = value
        End Set
    End Property

    Public Property Call_by_kbn() As Common.Enums.CallBy
        Get
            ' Call_by_kbn and Call_by_memo are read independently, so a null kind with a filled
            ' memo, or the reverse, is possible and each needs its own null test.
            Return CType(Me(m_Account_card_search_viewTable.Call_by_kbnColumn), Common.Enums.CallBy)
        End Get
        Set(ByVal Value As Common.Enums.CallBy)
            Me(m_Account_card_search_viewTable.Call_by_kbnColumn) = value
        End Set
    End Property

    Public Property Call_by_memo() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Call_by_memoColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Call_by_memoColumn) = value
        End Set
    End Property

    Public Property Mail_personal() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Mail_personalColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Mail_personalColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The allowed flag is not checked against Mail_personal being present; a True flag with a null
    ''' address reads fine here, while reading Mail_personal in that row throws.
    ''' </summary>
    Public Property Mail_personal_allowed_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Mail_personal_allowed_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Mail_personal_allowed_flagColumn) = value
        End Set
    End Property

    Public Property Mail_mobile() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Mail_mobileColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Mail_mobileColumn) = value
        End Set
    End Property

    Public Property Mail_mobile_allowed_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Mail_mobile_allowed_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Mail_mobile_allowed_flagColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Postal codes are kept as text, so a value such as "0012345" keeps its leading zeros; no
    ''' format or hyphen handling is applied here.
    ''' </summary>
    Public Property Zip_code_home() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Zip_code_homeColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Zip_code_homeColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Address_home1 and Address_home2 are returned separately as stored; nothing here joins them,
    ''' so display code must combine them and cope with a null in either part.
    ''' </summary>
    Public Property Address_home1() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Address_home1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Address_home1Column) = value
        End Set
    End Property

    Public Property Address_home2() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Address_home2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Address_home2Column) = value
        End Set
    End Property

    Public Property Dm_home_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Dm_home_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Dm_home_flagColumn) = value
        End Set
    End Property

    Public Property Other_name() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Other_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Other_nameColumn) = value
        End Set
    End Property

    Public Property Zip_code_other() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Zip_code_otherColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Zip_code_otherColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The other address uses the same two-part layout as the home address, and each part can be
    ''' null on its own, independently of Other_name and Zip_code_other.
    ''' </summary>
    Public Property Address_other1() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Address_other1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Address_other1Column) = value
        End Set
    End Property

    Public Property Address_other2() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Address_other2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Address_other2Column) = value
        End Set
    End Property

    Public Property Dm_other_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Dm_other_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Dm_other_flagColumn) = value
        End Set
    End Property

    Public Property First_visit_date() As Date
        Get
            Return CType(Me(m_Account_card_search_viewTable.First_visit_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_Account_card_search_viewTable.First_visit_dateColumn) = value
        End Set
    End Property

    Public Property Precautions() As String
        Get
            ' Free text is returned whole; this class applies no length limit, so a MaxLength set
            ' on the column, enforced when the indexer assigns, is the only size check.
            Return CType(Me(m_Account_card_search_viewTable.PrecautionsColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.PrecautionsColumn) = value
        End Set
    End Property

    Public Property Occupation_name() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Occupation_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Occupation_nameColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Death_flag and Death_date are not kept in step; setting the flag to True leaves Death_date
    ''' as it was, possibly DBNull, so both must be written together when one changes.
    ''' </summary>
    Public Property Death_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Death_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Death_flagColumn) = value
        End Set
    End Property

    Public Property Death_date() As Date
        Get
            Return CType(Me(m_Account_card_search_viewTable.Death_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_Account_card_search_viewTable.Death_dateColumn) = value
        End Set
    End Property

    Public Property Point_member_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Point_member_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Point_member_flagColumn) = value
        End Set
    End Property

    Public Property Introduce_name() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Introduce_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Introduce_nameColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The three numbered special-name columns are separate properties rather than a collection, so
    ''' code that loops over them has to name all three explicitly.
    ''' </summary>
    Public Property Special_name1() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Special_name1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Special_name1Column) = value
        End Set
    End Property

    Public Property Special_name2() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Special_name2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Special_name2Column) = value
        End Set
    End Property

    Public Property Special_name3() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Special_name3Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Special_name3Column) = value
        End Set
    End Property

    Public Property Height() As Decimal
        Get
            ' Height and Weight are plain Decimal values with no unit conversion or range check
            ' here; 0 is a stored value and differs from a null set by SetHeightColumnNull.
            Return CType(Me(m_Account_card_search_viewTable.HeightColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(m_Account_card_search_viewTable.HeightColumn) = value
        End Set
    End Property

    Public Property Weight() As Decimal
        Get
            Return CType(Me(m_Account_card_search_viewTable.WeightColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(m_Account_card_search_viewTable.WeightColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The Rh and ABO parts are separate columns, each nullable on its own, so one may be known
    ''' while reading the other throws.
    ''' </summary>
    Public Property Blood_rhway_kbn() As Common.Enums.BloodRhway
        Get
            Return CType(Me(m_Account_card_search_viewTable.Blood_rhway_kbnColumn), Common.Enums.BloodRhway)
        End Get
        Set(ByVal Value As Common.Enums.BloodRhway)
            Me(m_Account_card_search_viewTable.Blood_rhway_kbnColumn) = value
        End Set
    End Property

    Public Property Blood_abway_kbn() As Common.Enums.BloodAbway
        Get
            Return CType(Me(m_Account_card_search_viewTable.Blood_abway_kbnColumn), Common.Enums.BloodAbway)
        End Get
        Set(ByVal Value As Common.Enums.BloodAbway)
            Me(m_Account_card_search_viewTable.Blood_abway_kbnColumn) = value
        End Set
    End Property

    Public Property Smoking_flag() As Boolean
        Get
            ' Smoking_detail is not tied to Smoking_flag; detail text remains after the flag is
            ' set to False unless the caller clears it too, and the drinking pair behaves the same
            ' way.
            Return CType(Me(m_Account_card_search_viewTable.Smoking_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Smoking_flagColumn) = value
        End Set
    End Property

    Public Property Smoking_detail() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Smoking_detailColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Smoking_detailColumn) = value
        End Set
    End Property

    Public Property Drinking_flag() As Boolean
        Get
            Return CType(Me(m_Account_card_search_viewTable.Drinking_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Account_card_search_viewTable.Drinking_flagColumn) = value
        End Set
    End Property

    Public Property Drinking_detail() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Drinking_detailColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Drinking_detailColumn) = value
        End Set
    End Property

    Public Property Infection_name1() As String
        Get
            ' Infection_name1 to 3 can be null independently, so a null first slot does not mean
            ' the later ones are empty; test each with its own IsInfection_nameNColumnNull.
            Return CType(Me(m_Account_card_search_viewTable.Infection_name1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Infection_name1Column) = value
        End Set
    End Property

    Public Property Infection_name2() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Infection_name2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Infection_name2Column) = value
        End Set
    End Property

    Public Property Infection_name3() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Infection_name3Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Infection_name3Column) = value
        End Set
    End Property

    Public Property Allergy_name1() As String
        Get
            ' Order among Allergy_name1 to 3 is only the column order; nothing here sorts,
            ' compacts or removes duplicates, so the same text may appear in two slots.
            Return CType(Me(m_Account_card_search_viewTable.Allergy_name1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Allergy_name1Column) = value
        End Set
    End Property

    Public Property Allergy_name2() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Allergy_name2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Allergy_name2Column) = value
        End Set
    End Property

    Public Property Allergy_name3() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Allergy_name3Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Allergy_name3Column) = value
        End Set
    End Property

    Public Property Infection_remarks() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Infection_remarksColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Infection_remarksColumn) = value
        End Set
    End Property

    Public Property Medical_history() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Medical_historyColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Medical_historyColumn) = value
        End Set
    End Property

    Public Property Other_clinic_time_1() As String
        Get
            ' Although the name suggests a time, this column is read as String, so no date parsing
            ' or validation happens and the text is returned exactly as stored.
            Return CType(Me(m_Account_card_search_viewTable.Other_clinic_time_1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Other_clinic_time_1Column) = value
        End Set
    End Property

    Public Property Other_clinic_content_1() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Other_clinic_content_1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Other_clinic_content_1Column) = value
        End Set
    End Property

    Public Property Other_clinic_time_2() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Other_clinic_time_2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Other_clinic_time_2Column) = value
        End Set
    End Property

    Public Property Other_clinic_content_2() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Other_clinic_content_2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Other_clinic_content_2Column) = value
        End Set
    End Property

    Public Property Staff_job_name1() As String
        Get
            ' Each staff job name and staff name pair is two unrelated columns here; filling one
            ' does not require or update the other.
            Return CType(Me(m_Account_card_search_viewTable.Staff_job_name1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Staff_job_name1Column) = value
        End Set
    End Property

    Public Property Staff_name1() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Staff_name1Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Staff_name1Column) = value
        End Set
    End Property

    Public Property Staff_job_name2() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Staff_job_name2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Staff_job_name2Column) = value
        End Set
    End Property

    Public Property Staff_name2() As String
        Get
            Return CType(Me(m_Account_card_search_viewTable.Staff_name2Column), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Account_card_search_viewTable.Staff_name2Column) = value
        End Set
    End Property

    Public Property Reception_date() As Date
        Get
            Return CType(Me(m_Account_card_search_viewTable.Reception_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_Account_card_search_viewTable.Reception_dateColumn) = value
        End Set
    End Property

    Public Property Patient_pconnect_id() As Integer
        Get
            ' Test IsPatient_pconnect_idColumnNull before reading this Integer; when no value is
            ' stored the getter throws instead of returning 0.
            Return CType(Me(m_Account_card_search_viewTable.Patient_pconnect_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Account_card_search_viewTable.Patient_pconnect_idColumn) = value
        End Set
    End Property

    Public Property Patient_pconnect_create_date() As Date
        Get
            Return CType(Me(m_Account_card_search_viewTable.Patient_pconnect_create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_Account_card_search_viewTable.Patient_pconnect_create_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(m_Account_card_search_viewTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Account_card_search_viewTable.Base_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The create and update audit columns are plain read/write properties; this class never stamps
    ''' them, so whatever saves the row must fill Create_date, Create_user_id, Update_date and
    ''' Update_user_id itself.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CType(Me(m_Account_card_search_viewTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_Account_card_search_viewTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(m_Account_card_search_viewTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Account_card_search_viewTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(m_Account_card_search_viewTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_Account_card_search_viewTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(m_Account_card_search_viewTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Account_card_search_viewTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            ' Data_state is an ordinary stored column converted to Common.Enums.DataState; it is
            ' separate from the DataRow's own RowState, which the DataTable manages, so changing
            ' either one leaves the other alone.
            Return CType(Me(m_Account_card_search_viewTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            ' Assigning Data_state is itself a column change, so on an Unchanged attached row it
            ' moves RowState to Modified just like any other setter.
            Me(m_Account_card_search_viewTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Each IsXxxColumnNull function returns DataRow.IsNull for its column, checking the same
    ''' version the getter would read; it is the way to learn a value is missing without catching
    ''' InvalidCastException.
    ''' </summary>
    Public Function IsAccount_card_idColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Account_card_idColumn)
    End Function

    ''' <summary>
    ''' Example: after SetAccount_idColumnNull this returns True and Account_id throws; after
    ''' Account_id = 42 it returns False and Account_id returns 42.
    ''' </summary>
    Public Function IsAccount_idColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Account_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Patient_idColumn)
    End Function

    ''' <summary>
    ''' Returns False for an empty string, since "" is not DBNull; code that treats a blank number
    ''' as missing must test for both.
    ''' </summary>
    Public Function IsMedical_noColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Medical_noColumn)
    End Function

    Public Function IsPatient_nameColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Patient_nameColumn)
    End Function

    Public Function IsPay_dateColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Pay_dateColumn)
    End Function

    Public Function IsCard_category_idColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Card_category_idColumn)
    End Function

    Public Function IsCard_category_nameColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Card_category_nameColumn)
    End Function

    Public Function IsPayment_type_idColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Payment_type_idColumn)
    End Function

    Public Function IsPayment_type_nameColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Payment_type_nameColumn)
    End Function

    ''' <summary>
    ''' Check this for each row before summing Amount_card over many rows; a single null row would
    ''' otherwise stop the loop with InvalidCastException.
    ''' </summary>
    Public Function IsAmount_cardColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Amount_cardColumn)
    End Function

    Public Function IsPatient_name_kanaColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Patient_name_kanaColumn)
    End Function

    Public Function IsMarriage_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Marriage_flagColumn)
    End Function

    Public Function IsBirth_nameColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Birth_nameColumn)
    End Function

    Public Function IsReceipt_nameColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Receipt_nameColumn)
    End Function

    Public Function IsSex_kbnColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Sex_kbnColumn)
    End Function

    Public Function IsBirth_dateColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Birth_dateColumn)
    End Function

    Public Function IsAgeColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.AgeColumn)
    End Function

    Public Function IsHome_phoneColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Home_phoneColumn)
    End Function

    Public Function IsContactable_home_phone_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Contactable_home_phone_flagColumn)
    End Function

    Public Function IsMobile_phoneColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Mobile_phoneColumn)
    End Function

    Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Contactable_mobile_phone_flagColumn)
    End Function

    Public Function IsFaxColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.FaxColumn)
    End Function

    Public Function IsContactable_fax_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Contactable_fax_flagColumn)
    End Function

    ''' <summary>
    ''' A True result means the getter would throw; it does not mean the enum's zero member, which
    ''' is a separate stored value.
    ''' </summary>
    Public Function IsCall_by_kbnColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Call_by_kbnColumn)
    End Function

    Public Function IsCall_by_memoColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Call_by_memoColumn)
    End Function

    Public Function IsMail_personalColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Mail_personalColumn)
    End Function

    Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Mail_personal_allowed_flagColumn)
    End Function

    Public Function IsMail_mobileColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Mail_mobileColumn)
    End Function

    Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Mail_mobile_allowed_flagColumn)
    End Function

    Public Function IsZip_code_homeColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Zip_code_homeColumn)
    End Function

    Public Function IsAddress_home1ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Address_home1Column)
    End Function

    Public Function IsAddress_home2ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Address_home2Column)
    End Function

    Public Function IsDm_home_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Dm_home_flagColumn)
    End Function

    Public Function IsOther_nameColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Other_nameColumn)
    End Function

    Public Function IsZip_code_otherColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Zip_code_otherColumn)
    End Function

    Public Function IsAddress_other1ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Address_other1Column)
    End Function

    Public Function IsAddress_other2ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Address_other2Column)
    End Function

    Public Function IsDm_other_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Dm_other_flagColumn)
    End Function

    Public Function IsFirst_visit_dateColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.First_visit_dateColumn)
    End Function

    Public Function IsPrecautionsColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.PrecautionsColumn)
    End Function

    Public Function IsOccupation_nameColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Occupation_nameColumn)
    End Function

    Public Function IsDeath_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Death_flagColumn)
    End Function

    Public Function IsDeath_dateColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Death_dateColumn)
    End Function

    Public Function IsPoint_member_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Point_member_flagColumn)
    End Function

    Public Function IsIntroduce_nameColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Introduce_nameColumn)
    End Function

    Public Function IsSpecial_name1ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Special_name1Column)
    End Function

    Public Function IsSpecial_name2ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Special_name2Column)
    End Function

    Public Function IsSpecial_name3ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Special_name3Column)
    End Function

    Public Function IsHeightColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.HeightColumn)
    End Function

    Public Function IsWeightColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.WeightColumn)
    End Function

    Public Function IsBlood_rhway_kbnColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Blood_rhway_kbnColumn)
    End Function

    Public Function IsBlood_abway_kbnColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Blood_abway_kbnColumn)
    End Function

    Public Function IsSmoking_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Smoking_flagColumn)
    End Function

    Public Function IsSmoking_detailColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Smoking_detailColumn)
    End Function

    Public Function IsDrinking_flagColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Drinking_flagColumn)
    End Function

    Public Function IsDrinking_detailColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Drinking_detailColumn)
    End Function

    Public Function IsInfection_name1ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Infection_name1Column)
    End Function

    Public Function IsInfection_name2ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Infection_name2Column)
    End Function

    Public Function IsInfection_name3ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Infection_name3Column)
    End Function

    Public Function IsAllergy_name1ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Allergy_name1Column)
    End Function

    Public Function IsAllergy_name2ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Allergy_name2Column)
    End Function

    Public Function IsAllergy_name3ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Allergy_name3Column)
    End Function

    Public Function IsInfection_remarksColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Infection_remarksColumn)
    End Function

    Public Function IsMedical_historyColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Medical_historyColumn)
    End Function

    Public Function IsOther_clinic_time_1ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Other_clinic_time_1Column)
    End Function

    Public Function IsOther_clinic_content_1ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Other_clinic_content_1Column)
    End Function

    Public Function IsOther_clinic_time_2ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Other_clinic_time_2Column)
    End Function

    Public Function IsOther_clinic_content_2ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Other_clinic_content_2Column)
    End Function

    Public Function IsStaff_job_name1ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Staff_job_name1Column)
    End Function

    Public Function IsStaff_name1ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Staff_name1Column)
    End Function

    Public Function IsStaff_job_name2ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Staff_job_name2Column)
    End Function

    Public Function IsStaff_name2ColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Staff_name2Column)
    End Function

    Public Function IsReception_dateColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Reception_dateColumn)
    End Function

    Public Function IsPatient_pconnect_idColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Patient_pconnect_idColumn)
    End Function

    Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Patient_pconnect_create_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Update_user_idColumn)
    End Function

    ''' <summary>
    ''' Looks only at the Data_state column; a row whose RowState is Added can still hold DBNull
    ''' here if the value was never assigned.
    ''' </summary>
    Public Function IsData_stateColumnNull() As Boolean
        Return IsNull(m_Account_card_search_viewTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Each SetXxxColumnNull writes System.Convert.DBNull, the same object as DBNull.Value, through
    ''' the indexer, so it raises the same change events and RowState update as a typed setter.
    ''' </summary>
    Public Sub SetAccount_card_idColumnNull()
        Me(m_Account_card_search_viewTable.Account_card_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' If the table defined this column with AllowDBNull set to False, this assignment throws
    ''' NoNullAllowedException instead of clearing the value.
    ''' </summary>
    Public Sub SetAccount_idColumnNull()
        Me(m_Account_card_search_viewTable.Account_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' The previous value stays in the Original version until AcceptChanges, so RejectChanges on
    ''' the row brings it back after this call.
    ''' </summary>
    Public Sub SetPatient_idColumnNull()
        Me(m_Account_card_search_viewTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_noColumnNull()
        Me(m_Account_card_search_viewTable.Medical_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_nameColumnNull()
        Me(m_Account_card_search_viewTable.Patient_nameColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' For Date columns this is the only way to record that no date exists, since the Pay_date
    ''' setter turns Nothing into Date.MinValue.
    ''' </summary>
    Public Sub SetPay_dateColumnNull()
        Me(m_Account_card_search_viewTable.Pay_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCard_category_idColumnNull()
        Me(m_Account_card_search_viewTable.Card_category_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCard_category_nameColumnNull()
        Me(m_Account_card_search_viewTable.Card_category_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPayment_type_idColumnNull()
        Me(m_Account_card_search_viewTable.Payment_type_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPayment_type_nameColumnNull()
        Me(m_Account_card_search_viewTable.Payment_type_nameColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Afterwards IsAmount_cardColumnNull returns True and reading Amount_card throws until a new
    ''' Decimal is assigned.
    ''' </summary>
    Public Sub SetAmount_cardColumnNull()
        Me(m_Account_card_search_viewTable.Amount_cardColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_name_kanaColumnNull()
        Me(m_Account_card_search_viewTable.Patient_name_kanaColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMarriage_flagColumnNull()
        Me(m_Account_card_search_viewTable.Marriage_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBirth_nameColumnNull()
        Me(m_Account_card_search_viewTable.Birth_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReceipt_nameColumnNull()
        Me(m_Account_card_search_viewTable.Receipt_nameColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' After clearing, reading Sex_kbn throws rather than returning any member of Common.Enums.Sex.
    ''' </summary>
    Public Sub SetSex_kbnColumnNull()
        Me(m_Account_card_search_viewTable.Sex_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBirth_dateColumnNull()
        Me(m_Account_card_search_viewTable.Birth_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAgeColumnNull()
        Me(m_Account_card_search_viewTable.AgeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetHome_phoneColumnNull()
        Me(m_Account_card_search_viewTable.Home_phoneColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetContactable_home_phone_flagColumnNull()
        Me(m_Account_card_search_viewTable.Contactable_home_phone_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMobile_phoneColumnNull()
        Me(m_Account_card_search_viewTable.Mobile_phoneColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetContactable_mobile_phone_flagColumnNull()
        Me(m_Account_card_search_viewTable.Contactable_mobile_phone_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFaxColumnNull()
        Me(m_Account_card_search_viewTable.FaxColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetContactable_fax_flagColumnNull()
        Me(m_Account_card_search_viewTable.Contactable_fax_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCall_by_kbnColumnNull()
        Me(m_Account_card_search_viewTable.Call_by_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCall_by_memoColumnNull()
        Me(m_Account_card_search_viewTable.Call_by_memoColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMail_personalColumnNull()
        Me(m_Account_card_search_viewTable.Mail_personalColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMail_personal_allowed_flagColumnNull()
        Me(m_Account_card_search_viewTable.Mail_personal_allowed_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMail_mobileColumnNull()
        Me(m_Account_card_search_viewTable.Mail_mobileColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMail_mobile_allowed_flagColumnNull()
        Me(m_Account_card_search_viewTable.Mail_mobile_allowed_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetZip_code_homeColumnNull()
        Me(m_Account_card_search_viewTable.Zip_code_homeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAddress_home1ColumnNull()
        Me(m_Account_card_search_viewTable.Address_home1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetAddress_home2ColumnNull()
        Me(m_Account_card_search_viewTable.Address_home2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetDm_home_flagColumnNull()
        Me(m_Account_card_search_viewTable.Dm_home_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetOther_nameColumnNull()
        Me(m_Account_card_search_viewTable.Other_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetZip_code_otherColumnNull()
        Me(m_Account_card_search_viewTable.Zip_code_otherColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAddress_other1ColumnNull()
        Me(m_Account_card_search_viewTable.Address_other1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetAddress_other2ColumnNull()
        Me(m_Account_card_search_viewTable.Address_other2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetDm_other_flagColumnNull()
        Me(m_Account_card_search_viewTable.Dm_other_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFirst_visit_dateColumnNull()
        Me(m_Account_card_search_viewTable.First_visit_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPrecautionsColumnNull()
        Me(m_Account_card_search_viewTable.PrecautionsColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetOccupation_nameColumnNull()
        Me(m_Account_card_search_viewTable.Occupation_nameColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clears only the flag; Death_date keeps its value, so a date can remain beside a null flag
    ''' unless SetDeath_dateColumnNull is also called.
    ''' </summary>
    Public Sub SetDeath_flagColumnNull()
        Me(m_Account_card_search_viewTable.Death_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDeath_dateColumnNull()
        Me(m_Account_card_search_viewTable.Death_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_member_flagColumnNull()
        Me(m_Account_card_search_viewTable.Point_member_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetIntroduce_nameColumnNull()
        Me(m_Account_card_search_viewTable.Introduce_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSpecial_name1ColumnNull()
        Me(m_Account_card_search_viewTable.Special_name1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetSpecial_name2ColumnNull()
        Me(m_Account_card_search_viewTable.Special_name2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetSpecial_name3ColumnNull()
        Me(m_Account_card_search_viewTable.Special_name3Column) = System.Convert.DBNull
    End Sub

    Public Sub SetHeightColumnNull()
        Me(m_Account_card_search_viewTable.HeightColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetWeightColumnNull()
        Me(m_Account_card_search_viewTable.WeightColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBlood_rhway_kbnColumnNull()
        Me(m_Account_card_search_viewTable.Blood_rhway_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBlood_abway_kbnColumnNull()
        Me(m_Account_card_search_viewTable.Blood_abway_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSmoking_flagColumnNull()
        Me(m_Account_card_search_viewTable.Smoking_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSmoking_detailColumnNull()
        Me(m_Account_card_search_viewTable.Smoking_detailColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDrinking_flagColumnNull()
        Me(m_Account_card_search_viewTable.Drinking_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDrinking_detailColumnNull()
        Me(m_Account_card_search_viewTable.Drinking_detailColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInfection_name1ColumnNull()
        Me(m_Account_card_search_viewTable.Infection_name1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetInfection_name2ColumnNull()
        Me(m_Account_card_search_viewTable.Infection_name2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetInfection_name3ColumnNull()
        Me(m_Account_card_search_viewTable.Infection_name3Column) = System.Convert.DBNull
    End Sub

    Public Sub SetAllergy_name1ColumnNull()
        Me(m_Account_card_search_viewTable.Allergy_name1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetAllergy_name2ColumnNull()
        Me(m_Account_card_search_viewTable.Allergy_name2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetAllergy_name3ColumnNull()
        Me(m_Account_card_search_viewTable.Allergy_name3Column) = System.Convert.DBNull
    End Sub

    Public Sub SetInfection_remarksColumnNull()
        Me(m_Account_card_search_viewTable.Infection_remarksColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_historyColumnNull()
        Me(m_Account_card_search_viewTable.Medical_historyColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetOther_clinic_time_1ColumnNull()
        Me(m_Account_card_search_viewTable.Other_clinic_time_1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetOther_clinic_content_1ColumnNull()
        Me(m_Account_card_search_viewTable.Other_clinic_content_1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetOther_clinic_time_2ColumnNull()
        Me(m_Account_card_search_viewTable.Other_clinic_time_2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetOther_clinic_content_2ColumnNull()
        Me(m_Account_card_search_viewTable.Other_clinic_content_2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetStaff_job_name1ColumnNull()
        Me(m_Account_card_search_viewTable.Staff_job_name1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetStaff_name1ColumnNull()
        Me(m_Account_card_search_viewTable.Staff_name1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetStaff_job_name2ColumnNull()
        Me(m_Account_card_search_viewTable.Staff_job_name2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetStaff_name2ColumnNull()
        Me(m_Account_card_search_viewTable.Staff_name2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetReception_dateColumnNull()
        Me(m_Account_card_search_viewTable.Reception_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_pconnect_idColumnNull()
        Me(m_Account_card_search_viewTable.Patient_pconnect_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_pconnect_create_dateColumnNull()
        Me(m_Account_card_search_viewTable.Patient_pconnect_create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(m_Account_card_search_viewTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(m_Account_card_search_viewTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Audit columns are cleared like any other; nothing here refills them, so a row saved after
    ''' this carries whatever null rules its destination applies.
    ''' </summary>
    Public Sub SetCreate_user_idColumnNull()
        Me(m_Account_card_search_viewTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(m_Account_card_search_viewTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Account_card_search_viewTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clears only the Data_state column; the indexer write still moves an Unchanged attached row
    ''' to Modified, so clearing counts as an edit.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(m_Account_card_search_viewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
