' Wraps one row of the insurance combination view table in typed members, so callers read and
' write each column as an Integer, String, Date or enum instead of an untyped Object. Every
' property, IsXxxColumnNull function and SetXxxColumnNull sub reaches its column through the one
' owning-table reference captured in the constructor, and all of them work on the row's single set
' of stored values. Getters convert whatever the column holds with CType and throw on DBNull.
' Callers therefore test the matching IsXxxColumnNull first whenever a column may be empty.
' SetXxxColumnNull is the only member here that writes DBNull back. Option Strict Off lets each
' CType from Object compile as a runtime conversion, so type mismatches show up only when a getter
' runs.
Option Strict Off
Option Explicit On

Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Insurance_combi_viewRow
    Inherits System.Data.DataRow
    
    ''' <summary>
    ''' Owning typed table, cast once in the constructor. Every accessor below dereferences it to
    ''' fetch its DataColumn, so it must be set before any member runs. That holds because the
    ''' constructor assigns it right after the base call.
    ''' </summary>
    Private tableInsurance_combi_view As Insurance_combi_viewTable
    
    ''' <summary>
    ''' Friend, so only code in this assembly can call it. A DataRowBuilder cannot be created
    ''' outside System.Data, so rows reach this constructor through the table's own row-creation
    ''' path, such as NewRow or loading data, not through direct construction by callers.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        ' The base constructor binds the row to its table through the builder, which is why
        ' Me.Table is already available on the next line.
        MyBase.New(rb)
        ' Throws InvalidCastException if the builder belongs to a table of any other type, so this
        ' row class can only live in an Insurance_combi_viewTable. Caching the cast here spares
        ' every accessor from repeating it.
        Me.tableInsurance_combi_view = CType(Me.Table,Insurance_combi_viewTable)
    End Sub
    
    ''' <summary>
    ''' Every property below follows this pattern. Get reads the column through the default indexer
    ''' and converts it with CType. Set writes the value back through the same indexer, where
    ''' DataRow checks it against the column's type and constraints and raises the table's
    ''' column-change events.
    ''' </summary>
    Public Property Insurance_combi_id() As Integer
        Get
            ' If the column holds DBNull, CType to Integer throws InvalidCastException rather than
            ' returning 0. For example, after SetInsurance_combi_idColumnNull this getter throws
            ' until a new id is assigned.
            Return CType(Me(Me.tableInsurance_combi_view.Insurance_combi_idColumn),Integer)
        End Get
        Set
            ' On a row already added to its table, this write changes an Unchanged RowState to
            ' Modified until AcceptChanges or RejectChanges runs. Every setter in the class
            ' behaves the same way.
            Me(Me.tableInsurance_combi_view.Insurance_combi_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Patient_id and Medical_no are independent columns, and this class keeps no link between
    ''' them. Whatever fills the row is responsible for keeping the two consistent.
    ''' </summary>
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Medical_no() As String
        Get
            ' A DBNull Medical_no throws InvalidCastException here instead of giving Nothing or an
            ' empty string. Display code should check IsMedical_noColumnNull before reading it.
            Return CType(Me(Me.tableInsurance_combi_view.Medical_noColumn),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Medical_noColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Insurance_combi_seq is stored apart from Insurance_combi_id. Nothing here assigns,
    ''' increments or renumbers it, so its value is whatever the caller or the loaded data put
    ''' there.
    ''' </summary>
    Public Property Insurance_combi_seq() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Insurance_combi_seqColumn),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Insurance_combi_seqColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' The columns prefixed Primary_ form one group, but each is set and cleared on its own. A row
    ''' can hold, for example, an insurer number with null names, so each getter in the group needs
    ''' its own null check.
    ''' </summary>
    Public Property Primary_patient_insurance_id() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Primary_patient_insurance_idColumn),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Primary_patient_insurance_idColumn) = value
        End Set
    End Property
    
    Public Property Primary_insurance_no() As String
        Get
            ' Primary_insurance_no and Primary_insurance_num are separate String columns. Neither
            ' is derived from the other in this class, and writing one leaves the other unchanged.
            Return CType(Me(Me.tableInsurance_combi_view.Primary_insurance_noColumn),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Primary_insurance_noColumn) = value
        End Set
    End Property
    
    Public Property Primary_insurer_no() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Primary_insurer_noColumn),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Primary_insurer_noColumn) = value
        End Set
    End Property
    
    Public Property Primary_insurer_first_name() As String
        Get
            ' Both insurer name parts are separate strings with no combined-name member here. A
            ' caller joining them must null-check each part, since either getter throws on DBNull.
            Return CType(Me(Me.tableInsurance_combi_view.Primary_insurer_first_nameColumn),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Primary_insurer_first_nameColumn) = value
        End Set
    End Property
    
    Public Property Primary_insurer_last_name() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Primary_insurer_last_nameColumn),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Primary_insurer_last_nameColumn) = value
        End Set
    End Property
    
    Public Property Primary_family() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Primary_familyColumn),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Primary_familyColumn) = value
        End Set
    End Property
    
    Public Property Primary_rate() As Integer
        Get
            ' Read as a whole Integer. If the column ever holds a fractional number, CType rounds
            ' to the nearest value with ties to even, so 12.5 becomes 12 and 13.5 becomes 14.
            Return CType(Me(Me.tableInsurance_combi_view.Primary_rateColumn),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Primary_rateColumn) = value
        End Set
    End Property
    
    Public Property Primary_insurance_code() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Primary_insurance_codeColumn),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Primary_insurance_codeColumn) = value
        End Set
    End Property
    
    Public Property Primary_insurance_num() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Primary_insurance_numColumn),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Primary_insurance_numColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' This starts the first of four parallel slots, suffixed 1 to 4. Each slot has its own id,
    ''' Public_no, Payment, Burden_no, Recipient_no, Rate and Upper_amount columns. The slots share
    ''' no storage, so this class allows slot 3 to be filled while slot 2 is null.
    ''' </summary>
    Public Property Patient_public_money_id1() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Patient_public_money_id1Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Patient_public_money_id1Column) = value
        End Set
    End Property
    
    Public Property Public_no1() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Public_no1Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Public_no1Column) = value
        End Set
    End Property
    
    Public Property Payment1() As String
        Get
            ' Payment is typed String, not a number. Any arithmetic on it needs an explicit
            ' conversion by the caller, which fails if the text is not numeric.
            Return CType(Me(Me.tableInsurance_combi_view.Payment1Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Payment1Column) = value
        End Set
    End Property
    
    Public Property Burden_no1() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Burden_no1Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Burden_no1Column) = value
        End Set
    End Property
    
    Public Property Recipient_no1() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Recipient_no1Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Recipient_no1Column) = value
        End Set
    End Property
    
    Public Property Rate1() As Integer
        Get
            ' Worked case: after Rate1 = 30, IsRate1ColumnNull returns False and Rate1 returns 30.
            ' After SetRate1ColumnNull the flag is True again, and this getter throws
            ' InvalidCastException until another value is assigned.
            Return CType(Me(Me.tableInsurance_combi_view.Rate1Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Rate1Column) = value
        End Set
    End Property
    
    Public Property Upper_amount1() As Integer
        Get
            ' If the column stores a type wider than Int32, a value outside the Int32 range raises
            ' OverflowException in CType instead of wrapping. A stored 3000000000 would therefore
            ' fail here rather than come back negative.
            Return CType(Me(Me.tableInsurance_combi_view.Upper_amount1Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Upper_amount1Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Slot 2 repeats slot 1 member for member, each member pointing at its own numbered column.
    ''' When copying a slot-1 member to another slot, change the suffix in both the property name
    ''' and the column name. A missed suffix compiles fine but silently reads or writes the wrong
    ''' slot.
    ''' </summary>
    Public Property Patient_public_money_id2() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Patient_public_money_id2Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Patient_public_money_id2Column) = value
        End Set
    End Property
    
    Public Property Public_no2() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Public_no2Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Public_no2Column) = value
        End Set
    End Property
    
    Public Property Payment2() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Payment2Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Payment2Column) = value
        End Set
    End Property
    
    Public Property Burden_no2() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Burden_no2Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Burden_no2Column) = value
        End Set
    End Property
    
    Public Property Recipient_no2() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Recipient_no2Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Recipient_no2Column) = value
        End Set
    End Property
    
    Public Property Rate2() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Rate2Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Rate2Column) = value
        End Set
    End Property
    
    Public Property Upper_amount2() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Upper_amount2Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Upper_amount2Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Slot 3, with the same seven columns and the same DBNull behaviour as slots 1 and 2.
    ''' </summary>
    Public Property Patient_public_money_id3() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Patient_public_money_id3Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Patient_public_money_id3Column) = value
        End Set
    End Property
    
    Public Property Public_no3() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Public_no3Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Public_no3Column) = value
        End Set
    End Property
    
    Public Property Payment3() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Payment3Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Payment3Column) = value
        End Set
    End Property
    
    Public Property Burden_no3() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Burden_no3Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Burden_no3Column) = value
        End Set
    End Property
    
    Public Property Recipient_no3() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Recipient_no3Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Recipient_no3Column) = value
        End Set
    End Property
    
    Public Property Rate3() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Rate3Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Rate3Column) = value
        End Set
    End Property
    
    Public Property Upper_amount3() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Upper_amount3Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Upper_amount3Column) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Slot 4 is the last one. No fifth set of columns exists, so a row carries at most four of
    ''' these entries.
    ''' </summary>
    Public Property Patient_public_money_id4() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Patient_public_money_id4Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Patient_public_money_id4Column) = value
        End Set
    End Property
    
    Public Property Public_no4() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Public_no4Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Public_no4Column) = value
        End Set
    End Property
    
    Public Property Payment4() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Payment4Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Payment4Column) = value
        End Set
    End Property
    
    Public Property Burden_no4() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Burden_no4Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Burden_no4Column) = value
        End Set
    End Property
    
    Public Property Recipient_no4() As String
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Recipient_no4Column),String)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Recipient_no4Column) = value
        End Set
    End Property
    
    Public Property Rate4() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Rate4Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Rate4Column) = value
        End Set
    End Property
    
    Public Property Upper_amount4() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Upper_amount4Column),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Upper_amount4Column) = value
        End Set
    End Property
    
    Public Property Insurance_kind() As Global.FENDAZA.Common.EnumsReceipt.InsuranceKind
        Get
            ' CType converts the stored value to InsuranceKind. A stored integer with no matching
            ' enum member still converts and yields an undefined enum value without any error.
            ' DBNull throws InvalidCastException as in the other getters.
            Return CType(Me(Me.tableInsurance_combi_view.Insurance_kindColumn),Global.FENDAZA.Common.EnumsReceipt.InsuranceKind)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Insurance_kindColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            ' A DBNull date throws InvalidCastException rather than returning Date.MinValue, so
            ' code showing audit data must check IsCreate_dateColumnNull first.
            Return CType(Me(Me.tableInsurance_combi_view.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Create_dateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' The Create_ and Update_ columns are plain read-write properties. Nothing in this class
    ''' stamps Update_date or Update_user_id when another column changes, so the caller sets them
    ''' explicitly.
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.tableInsurance_combi_view.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            ' Converted to DataState the same way Insurance_kind is converted. This column is
            ' independent of DataRow.RowState: changing it does not change RowState beyond the
            ' usual Modified marking that any write causes.
            Return CType(Me(Me.tableInsurance_combi_view.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.tableInsurance_combi_view.Data_stateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Every IsXxxColumnNull below works this way. DataRow.IsNull returns True exactly when the
    ''' stored value is DBNull, and the check itself never throws. Calling it before the matching
    ''' getter is the way to read a column that may be empty.
    ''' </summary>
    Public Function IsInsurance_combi_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Insurance_combi_idColumn)
    End Function
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Patient_idColumn)
    End Function
    
    Public Function IsMedical_noColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Medical_noColumn)
    End Function
    
    Public Function IsInsurance_combi_seqColumnNull() As Boolean
        ' A True result means the sequence column holds DBNull. It does not mean zero, since the
        ' Integer getter cannot represent a missing value.
        Return Me.IsNull(Me.tableInsurance_combi_view.Insurance_combi_seqColumn)
    End Function
    
    Public Function IsPrimary_patient_insurance_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Primary_patient_insurance_idColumn)
    End Function
    
    Public Function IsPrimary_insurance_noColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Primary_insurance_noColumn)
    End Function
    
    Public Function IsPrimary_insurer_noColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Primary_insurer_noColumn)
    End Function
    
    Public Function IsPrimary_insurer_first_nameColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Primary_insurer_first_nameColumn)
    End Function
    
    Public Function IsPrimary_insurer_last_nameColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Primary_insurer_last_nameColumn)
    End Function
    
    Public Function IsPrimary_familyColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Primary_familyColumn)
    End Function
    
    Public Function IsPrimary_rateColumnNull() As Boolean
        ' Guards Primary_rate, whose getter would otherwise throw on a missing value. A check for
        ' 0 cannot stand in for this, because 0 is a value the column can legitimately hold.
        Return Me.IsNull(Me.tableInsurance_combi_view.Primary_rateColumn)
    End Function
    
    Public Function IsPrimary_insurance_codeColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Primary_insurance_codeColumn)
    End Function
    
    Public Function IsPrimary_insurance_numColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Primary_insurance_numColumn)
    End Function
    
    ''' <summary>
    ''' No member here tests whether a whole slot is empty. Callers check the slot's columns one at
    ''' a time, for example this id column together with IsPublic_no1ColumnNull.
    ''' </summary>
    Public Function IsPatient_public_money_id1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Patient_public_money_id1Column)
    End Function
    
    Public Function IsPublic_no1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Public_no1Column)
    End Function
    
    Public Function IsPayment1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Payment1Column)
    End Function
    
    Public Function IsBurden_no1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Burden_no1Column)
    End Function
    
    Public Function IsRecipient_no1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Recipient_no1Column)
    End Function
    
    Public Function IsRate1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Rate1Column)
    End Function
    
    Public Function IsUpper_amount1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Upper_amount1Column)
    End Function
    
    ''' <summary>
    ''' Slot-2 checks mirror the slot-1 checks column for column, each pointing only at its own
    ''' numbered column.
    ''' </summary>
    Public Function IsPatient_public_money_id2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Patient_public_money_id2Column)
    End Function
    
    Public Function IsPublic_no2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Public_no2Column)
    End Function
    
    Public Function IsPayment2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Payment2Column)
    End Function
    
    Public Function IsBurden_no2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Burden_no2Column)
    End Function
    
    Public Function IsRecipient_no2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Recipient_no2Column)
    End Function
    
    Public Function IsRate2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Rate2Column)
    End Function
    
    Public Function IsUpper_amount2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Upper_amount2Column)
    End Function
    
    Public Function IsPatient_public_money_id3ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Patient_public_money_id3Column)
    End Function
    
    Public Function IsPublic_no3ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Public_no3Column)
    End Function
    
    Public Function IsPayment3ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Payment3Column)
    End Function
    
    Public Function IsBurden_no3ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Burden_no3Column)
    End Function
    
    Public Function IsRecipient_no3ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Recipient_no3Column)
    End Function
    
    Public Function IsRate3ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Rate3Column)
    End Function
    
    Public Function IsUpper_amount3ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Upper_amount3Column)
    End Function
    
    ''' <summary>
    ''' Checks for slot 4, the last slot. The same per-column rule applies: each of its seven
    ''' columns can be null independently of the others.
    ''' </summary>
    Public Function IsPatient_public_money_id4ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Patient_public_money_id4Column)
    End Function
    
    Public Function IsPublic_no4ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Public_no4Column)
    End Function
    
    Public Function IsPayment4ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Payment4Column)
    End Function
    
    Public Function IsBurden_no4ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Burden_no4Column)
    End Function
    
    Public Function IsRecipient_no4ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Recipient_no4Column)
    End Function
    
    Public Function IsRate4ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Rate4Column)
    End Function
    
    Public Function IsUpper_amount4ColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Upper_amount4Column)
    End Function
    
    ''' <summary>
    ''' Guards the enum getter. Only DBNull counts as null here; an undefined enum number is
    ''' reported as not null.
    ''' </summary>
    Public Function IsInsurance_kindColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Insurance_kindColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Update_user_idColumn)
    End Function
    
    ''' <summary>
    ''' The last null check, for Data_state. A True result here says nothing about DataRow.RowState,
    ''' which is tracked separately by the row itself.
    ''' </summary>
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.tableInsurance_combi_view.Data_stateColumn)
    End Function
    
    ''' <summary>
    ''' Every SetXxxColumnNull below works this way. It writes DBNull through the indexer, so it
    ''' raises the same change events and RowState change as a setter. If the column does not allow
    ''' nulls, DataRow throws NoNullAllowedException.
    ''' </summary>
    Public Sub SetInsurance_combi_idColumnNull()
        Me(Me.tableInsurance_combi_view.Insurance_combi_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.tableInsurance_combi_view.Patient_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_noColumnNull()
        Me(Me.tableInsurance_combi_view.Medical_noColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' After this call IsInsurance_combi_seqColumnNull returns True, and the Insurance_combi_seq
    ''' getter throws until the column is given a value again.
    ''' </summary>
    Public Sub SetInsurance_combi_seqColumnNull()
        Me(Me.tableInsurance_combi_view.Insurance_combi_seqColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPrimary_patient_insurance_idColumnNull()
        Me(Me.tableInsurance_combi_view.Primary_patient_insurance_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPrimary_insurance_noColumnNull()
        Me(Me.tableInsurance_combi_view.Primary_insurance_noColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPrimary_insurer_noColumnNull()
        Me(Me.tableInsurance_combi_view.Primary_insurer_noColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPrimary_insurer_first_nameColumnNull()
        Me(Me.tableInsurance_combi_view.Primary_insurer_first_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPrimary_insurer_last_nameColumnNull()
        Me(Me.tableInsurance_combi_view.Primary_insurer_last_nameColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Clears only Primary_family. The other Primary_ columns keep their values, so a partly
    ''' cleared group is possible.
    ''' </summary>
    Public Sub SetPrimary_familyColumnNull()
        Me(Me.tableInsurance_combi_view.Primary_familyColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPrimary_rateColumnNull()
        Me(Me.tableInsurance_combi_view.Primary_rateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPrimary_insurance_codeColumnNull()
        Me(Me.tableInsurance_combi_view.Primary_insurance_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPrimary_insurance_numColumnNull()
        Me(Me.tableInsurance_combi_view.Primary_insurance_numColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Clearing a whole slot takes a call to each of its seven SetXxxColumnNull subs, from this id
    ''' column through Upper_amount1. No single member clears a slot at once.
    ''' </summary>
    Public Sub SetPatient_public_money_id1ColumnNull()
        Me(Me.tableInsurance_combi_view.Patient_public_money_id1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPublic_no1ColumnNull()
        Me(Me.tableInsurance_combi_view.Public_no1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPayment1ColumnNull()
        Me(Me.tableInsurance_combi_view.Payment1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBurden_no1ColumnNull()
        Me(Me.tableInsurance_combi_view.Burden_no1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRecipient_no1ColumnNull()
        Me(Me.tableInsurance_combi_view.Recipient_no1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRate1ColumnNull()
        Me(Me.tableInsurance_combi_view.Rate1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpper_amount1ColumnNull()
        Me(Me.tableInsurance_combi_view.Upper_amount1Column) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Starts the slot-2 clearing subs. Like the slot-1 subs, each touches only the numbered column
    ''' it names.
    ''' </summary>
    Public Sub SetPatient_public_money_id2ColumnNull()
        Me(Me.tableInsurance_combi_view.Patient_public_money_id2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPublic_no2ColumnNull()
        Me(Me.tableInsurance_combi_view.Public_no2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPayment2ColumnNull()
        Me(Me.tableInsurance_combi_view.Payment2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBurden_no2ColumnNull()
        Me(Me.tableInsurance_combi_view.Burden_no2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRecipient_no2ColumnNull()
        Me(Me.tableInsurance_combi_view.Recipient_no2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRate2ColumnNull()
        Me(Me.tableInsurance_combi_view.Rate2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpper_amount2ColumnNull()
        Me(Me.tableInsurance_combi_view.Upper_amount2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_public_money_id3ColumnNull()
        Me(Me.tableInsurance_combi_view.Patient_public_money_id3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPublic_no3ColumnNull()
        Me(Me.tableInsurance_combi_view.Public_no3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPayment3ColumnNull()
        Me(Me.tableInsurance_combi_view.Payment3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBurden_no3ColumnNull()
        Me(Me.tableInsurance_combi_view.Burden_no3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRecipient_no3ColumnNull()
        Me(Me.tableInsurance_combi_view.Recipient_no3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRate3ColumnNull()
        Me(Me.tableInsurance_combi_view.Rate3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpper_amount3ColumnNull()
        Me(Me.tableInsurance_combi_view.Upper_amount3Column) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Starts the slot-4 clearing subs, the last of the four parallel sets. They work exactly like
    ''' those of slots 1 to 3.
    ''' </summary>
    Public Sub SetPatient_public_money_id4ColumnNull()
        Me(Me.tableInsurance_combi_view.Patient_public_money_id4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPublic_no4ColumnNull()
        Me(Me.tableInsurance_combi_view.Public_no4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPayment4ColumnNull()
        Me(Me.tableInsurance_combi_view.Payment4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBurden_no4ColumnNull()
        Me(Me.tableInsurance_combi_view.Burden_no4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRecipient_no4ColumnNull()
        Me(Me.tableInsurance_combi_view.Recipient_no4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRate4ColumnNull()
        Me(Me.tableInsurance_combi_view.Rate4Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpper_amount4ColumnNull()
        Me(Me.tableInsurance_combi_view.Upper_amount4Column) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Writes DBNull rather than any enum member. Afterwards the Insurance_kind getter throws until
    ''' a kind is assigned again.
    ''' </summary>
    Public Sub SetInsurance_kindColumnNull()
        Me(Me.tableInsurance_combi_view.Insurance_kindColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.tableInsurance_combi_view.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Clearing an audit date is allowed here like any other column. Nothing restores or re-stamps
    ''' it automatically.
    ''' </summary>
    Public Sub SetCreate_dateColumnNull()
        Me(Me.tableInsurance_combi_view.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.tableInsurance_combi_view.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.tableInsurance_combi_view.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.tableInsurance_combi_view.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Writes DBNull only to the Data_state column. RowState still changes through the write
    ''' itself, marking an Unchanged row as Modified, independent of what Data_state held.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.tableInsurance_combi_view.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
