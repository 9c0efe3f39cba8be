Imports FENDAZA.Common

Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over every member of this class. Stepping into a
''' column read lands back in the caller.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class AccountRow
    Inherits DataRow

    ''' <summary>
    ''' This is set only in the constructor and never reassigned. Every accessor and null helper
    ''' below reads through it.
    ''' </summary>
    Private m_AccountTable As AccountTable

#Region " Constructors "
    ''' <summary>
    ''' Being Friend, this constructor cannot be called from outside the assembly. Rows are built
    ''' through a DataRowBuilder supplied by the table.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        ' The base call attaches the row to its table. Me.Table can only be read after it, which
        ' is why the cast comes second.
        MyBase.New(rb)
        ' The table is cast once and kept, so each accessor reads its column through a DataColumn
        ' object instead of looking it up by name. If the row belongs to a table that is not an
        ' AccountTable, this cast throws InvalidCastException and the row is never built.
        Me.m_AccountTable = CType(Me.Table, AccountTable)
    End Sub
#End Region

#Region " Properties "
    'AccountテーブルAccount_id内容取得用プロパティ
    Public Property Account_id() As Integer
        Get
            ' A column holding DBNull cannot be converted to Integer, so this read throws
            ' InvalidCastException. Check IsAccount_idColumnNull first. The same rule applies to
            ' every getter in this region, whatever its type.
            Return CType(Me(Me.m_AccountTable.Account_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Each assignment goes through the DataRow indexer. The value is converted to the
            ' column's DataType, ColumnChanging and ColumnChanged fire, and a row that was
            ' Unchanged becomes Modified.
            Me(Me.m_AccountTable.Account_idColumn) = Value
        End Set
    End Property

    'AccountテーブルPatient_id内容取得用プロパティ
    Public Property Patient_id() As Integer
        Get
            ' Once the row is deleted, reading it through these getters or the IsNull helpers
            ' throws DeletedRowInaccessibleException. This lasts until the deletion is rejected or
            ' the row is removed.
            Return CType(Me(Me.m_AccountTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Patient_id is kept as a plain Integer. Nothing in this class ties it to another row,
            ' so whether the number refers to anything depends on the table's constraints or on
            ' the caller.
            Me(Me.m_AccountTable.Patient_idColumn) = Value
        End Set
    End Property

    'AccountテーブルPay_date内容取得用プロパティ
    Public Property Pay_date() As Date
        Get
            ' A null date is not read as Date.MinValue. The conversion throws, so
            ' IsPay_dateColumnNull must be checked first.
            Return CType(Me(Me.m_AccountTable.Pay_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            ' Only the Pay_date column is written. Pay_time lives in its own String column, so a
            ' caller recording a new payment moment must set both, and the Date value keeps
            ' whatever time part it carries.
            Me(Me.m_AccountTable.Pay_dateColumn) = Value
        End Set
    End Property

    'AccountテーブルPay_time内容取得用プロパティ
    Public Property Pay_time() As String
        Get
            ' String getters do not return Nothing for a null column. Converting DBNull to String
            ' throws, so a missing Pay_time has to be found with IsPay_timeColumnNull, not by
            ' comparing the result.
            Return CType(Me(Me.m_AccountTable.Pay_timeColumn), String)
        End Get
        Set(ByVal Value As String)
            ' Use SetPay_timeColumnNull to store DBNull. This setter only takes a value to convert
            ' and write.
            Me(Me.m_AccountTable.Pay_timeColumn) = Value
        End Set
    End Property

    'AccountテーブルAdvertise_id内容取得用プロパティ
    Public Property Advertise_id() As Integer
        Get
            ' CType from Object uses the Visual Basic conversion routines, so a stored value of
            ' another numeric type is converted rather than rejected. A stored 2.5 comes back as 2
            ' and 3.5 as 4 because the rounding goes to the even number. A value beyond the
            ' Integer range raises OverflowException.
            Return CType(Me(Me.m_AccountTable.Advertise_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Assigning 0 stores the number 0. It does not clear the column, and
            ' IsAdvertise_idColumnNull returns False afterwards; SetAdvertise_idColumnNull is the
            ' way to store a null.
            Me(Me.m_AccountTable.Advertise_idColumn) = Value
        End Set
    End Property

    ' AccountテーブルAmount_total_at内容取得用プロパティ
    Public Property Amount_total_at() As Decimal
        Get
            ' When the column already holds a Decimal, the conversion simply unboxes it. A Double
            ' or a numeric string in the column would be converted to Decimal first instead of
            ' failing.
            Return CType(Me(Me.m_AccountTable.Amount_total_atColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' Each amount column is written on its own. Setting Amount_total_at does not recompute
            ' Amount_total_tax or Amount_total, because no setter in this class writes more than
            ' one column, so keeping the figures consistent is up to the caller.
            Me(Me.m_AccountTable.Amount_total_atColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_total_tax内容取得用プロパティ
    Public Property Amount_total_tax() As Decimal
        Get
            Return CType(Me(Me.m_AccountTable.Amount_total_taxColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_total_taxColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_total内容取得用プロパティ
    Public Property Amount_total() As Decimal
        Get
            ' Amount_total is returned as stored, not derived from Amount_total_at and
            ' Amount_total_tax. If those two are changed without updating this column, the three
            ' values can disagree.
            Return CType(Me(Me.m_AccountTable.Amount_totalColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_totalColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_total_at_true内容取得用プロパティ
    Public Property Amount_total_at_true() As Decimal
        Get
            ' The _true columns have the same shape as Amount_total_at, Amount_total_tax and
            ' Amount_total but hold separate values. Reading one of them never falls back to its
            ' counterpart, even when that counterpart is null.
            Return CType(Me(Me.m_AccountTable.Amount_total_at_trueColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' Writing here leaves Amount_total_at untouched. Code that keeps the paired columns in
            ' step has to set both of them itself.
            Me(Me.m_AccountTable.Amount_total_at_trueColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_total_tax_true内容取得用プロパティ
    Public Property Amount_total_tax_true() As Decimal
        Get
            Return CType(Me(Me.m_AccountTable.Amount_total_tax_trueColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_total_tax_trueColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_total_true内容取得用プロパティ
    Public Property Amount_total_true() As Decimal
        Get
            Return CType(Me(Me.m_AccountTable.Amount_total_trueColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' Like the other totals, Amount_total_true has no link to the columns it may
            ' summarise. The row stores whatever Decimal is assigned, including a negative one,
            ' unless the table declares a rule against it.
            Me(Me.m_AccountTable.Amount_total_trueColumn) = Value
        End Set
    End Property

    'AccountテーブルCourse_balance_total内容取得用プロパティ
    Public Property Course_balance_total() As Decimal
        Get
            ' Course_balance_total is read as stored. No member of this class adds anything to it
            ' or takes anything from it.
            Return CType(Me(Me.m_AccountTable.Course_balance_totalColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Course_balance_totalColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_deposit内容取得用プロパティ
    Public Property Amount_deposit() As Decimal
        Get
            ' The getter throws on DBNull, so code that wants a missing deposit to count as zero
            ' has to call IsAmount_depositColumnNull and pick the zero itself.
            Return CType(Me(Me.m_AccountTable.Amount_depositColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_depositColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_receipt_uncollect内容取得用プロパティ
    Public Property Amount_receipt_uncollect() As Decimal
        Get
            ' Amount_receipt_uncollect and Amount_uncollect are distinct columns. This class does
            ' not relate one to the other.
            Return CType(Me(Me.m_AccountTable.Amount_receipt_uncollectColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_receipt_uncollectColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_receipt_all内容取得用プロパティ
    Public Property Amount_receipt_all() As Decimal
        Get
            Return CType(Me(Me.m_AccountTable.Amount_receipt_allColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' Amount_receipt_all is written alone. Amount_cash, Amount_bank and Amount_card_total
            ' keep their values when it changes.
            Me(Me.m_AccountTable.Amount_receipt_allColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_cash内容取得用プロパティ
    Public Property Amount_cash() As Decimal
        Get
            ' Decimal keeps the exact decimal digits that were stored, so a stored 1080.50 reads
            ' back as 1080.50 with no binary rounding.
            Return CType(Me(Me.m_AccountTable.Amount_cashColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_cashColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_point_appropriation内容取得用プロパティ
    Public Property Amount_point_appropriation() As Decimal
        Get
            ' Amount_point_appropriation is an independent column. Reading it does not consult any
            ' of the flag columns such as Point_add_flag.
            Return CType(Me(Me.m_AccountTable.Amount_point_appropriationColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_point_appropriationColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_bank内容取得用プロパティ
    Public Property Amount_bank() As Decimal
        Get
            Return CType(Me(Me.m_AccountTable.Amount_bankColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_bankColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_deposit_appropriation_cash内容取得用プロパティ
    Public Property Amount_deposit_appropriation_cash() As Decimal
        Get
            ' Each of the three deposit appropriation amounts sits in its own column and nothing
            ' here sums them. A caller needing their total adds the cash, bank and card getters
            ' after checking each IsNull helper.
            Return CType(Me(Me.m_AccountTable.Amount_deposit_appropriation_cashColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_deposit_appropriation_cashColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_deposit_appropriation_bank内容取得用プロパティ
    Public Property Amount_deposit_appropriation_bank() As Decimal
        Get
            Return CType(Me(Me.m_AccountTable.Amount_deposit_appropriation_bankColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' Only the bank part is written. The cash and card appropriation columns keep their
            ' current values.
            Me(Me.m_AccountTable.Amount_deposit_appropriation_bankColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_deposit_appropriation_card内容取得用プロパティ
    Public Property Amount_deposit_appropriation_card() As Decimal
        Get
            Return CType(Me(Me.m_AccountTable.Amount_deposit_appropriation_cardColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_deposit_appropriation_cardColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_card_total内容取得用プロパティ
    Public Property Amount_card_total() As Decimal
        Get
            ' Amount_card_total is returned as stored. It is not computed from
            ' Amount_deposit_appropriation_card or any other column.
            Return CType(Me(Me.m_AccountTable.Amount_card_totalColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_card_totalColumn) = Value
        End Set
    End Property

    'AccountテーブルUncollect_payment_date内容取得用プロパティ
    Public Property Uncollect_payment_date() As Date
        Get
            ' With a DateTime column the boxed value is unboxed unchanged. If the column held text
            ' instead, the Visual Basic conversion would parse it using the current culture.
            Return CType(Me(Me.m_AccountTable.Uncollect_payment_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            ' The Date is stored with its time of day intact. This setter does not strip it to
            ' midnight.
            Me(Me.m_AccountTable.Uncollect_payment_dateColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_uncollect内容取得用プロパティ
    Public Property Amount_uncollect() As Decimal
        Get
            Return CType(Me(Me.m_AccountTable.Amount_uncollectColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' Amount_uncollect is written alone. Amount_pay_all and Amount_receipt_uncollect are
            ' left as they were.
            Me(Me.m_AccountTable.Amount_uncollectColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_pay_all内容取得用プロパティ
    Public Property Amount_pay_all() As Decimal
        Get
            Return CType(Me(Me.m_AccountTable.Amount_pay_allColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' Amount_pay_all is not checked against the other amounts. Any Decimal the column
            ' accepts is stored.
            Me(Me.m_AccountTable.Amount_pay_allColumn) = Value
        End Set
    End Property

    'AccountテーブルPoint_add_flag内容取得用プロパティ
    Public Property Point_add_flag() As Boolean
        Get
            ' A flag column can hold True, False or DBNull. This getter handles only the first
            ' two. A null flag throws and is never treated as False.
            Return CType(Me(Me.m_AccountTable.Point_add_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            ' A Boolean property can only carry True or False. Clearing the flag to DBNull needs
            ' SetPoint_add_flagColumnNull.
            Me(Me.m_AccountTable.Point_add_flagColumn) = Value
        End Set
    End Property

    'AccountテーブルIntroduce_point_flag内容取得用プロパティ
    Public Property Introduce_point_flag() As Boolean
        Get
            ' Through the Visual Basic conversion a stored number also converts: 0 reads as False
            ' and any other number, such as 1 or -1, reads as True.
            Return CType(Me(Me.m_AccountTable.Introduce_point_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_AccountTable.Introduce_point_flagColumn) = Value
        End Set
    End Property

    'AccountテーブルInsurance_kbn内容取得用プロパティ
    Public Property Insurance_kbn() As Enums.InsuranceKbn
        Get
            ' The conversion does not check that the stored number is a defined InsuranceKbn
            ' member. An undefined value comes back as an unnamed enum value, not as an error.
            Return CType(Me(Me.m_AccountTable.Insurance_kbnColumn), Enums.InsuranceKbn)
        End Get
        Set(ByVal Value As Enums.InsuranceKbn)
            ' The enum value is handed to the row indexer. The column converts it to its own
            ' DataType and rejects it if the conversion fails.
            Me(Me.m_AccountTable.Insurance_kbnColumn) = Value
        End Set
    End Property

    'AccountテーブルTempreg_flag内容取得用プロパティ
    Public Property Tempreg_flag() As Boolean
        Get
            ' Tempreg_flag is read like the other flags. A stored string such as "True" or "False"
            ' also converts, while any other text throws InvalidCastException.
            Return CType(Me(Me.m_AccountTable.Tempreg_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_AccountTable.Tempreg_flagColumn) = Value
        End Set
    End Property

    'AccountテーブルRemarks内容取得用プロパティ
    Public Property Remarks() As String
        Get
            ' If the column's type is not String, the conversion formats the stored value as text
            ' using the current culture. A stored number then comes back as its digits.
            Return CType(Me(Me.m_AccountTable.RemarksColumn), String)
        End Get
        Set(ByVal Value As String)
            ' The text is stored as passed. This class neither trims nor shortens it, so any
            ' length limit comes from the column's MaxLength.
            Me(Me.m_AccountTable.RemarksColumn) = Value
        End Set
    End Property

    'AccountテーブルAge内容取得用プロパティ
    Public Property Age() As Integer
        Get
            ' Age is a stored number. This class does not compute it from a date, so it keeps the
            ' written value when Pay_date or any other column changes.
            Return CType(Me(Me.m_AccountTable.AgeColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_AccountTable.AgeColumn) = Value
        End Set
    End Property

    'AccountテーブルAccounting_unit_id内容取得用プロパティ
    Public Property Accounting_unit_id() As Integer
        Get
            Return CType(Me(Me.m_AccountTable.Accounting_unit_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Accounting_unit_id is written as a plain Integer. The row does not check that it
            ' matches Base_id or any other column.
            Me(Me.m_AccountTable.Accounting_unit_idColumn) = Value
        End Set
    End Property

    'AccountテーブルBirthmonth_point_flag内容取得用プロパティ
    Public Property Birthmonth_point_flag() As Boolean
        Get
            ' A null Birthmonth_point_flag throws here like the other flags.
            ' IsBirthmonth_point_flagColumnNull gives the third state that this property cannot
            ' return.
            Return CType(Me(Me.m_AccountTable.Birthmonth_point_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_AccountTable.Birthmonth_point_flagColumn) = Value
        End Set
    End Property

    'AccountテーブルDiscount_id内容取得用プロパティ
    Public Property Discount_id() As Integer
        Get
            ' Discount_id is an Integer without its own enum. A value such as 0 is returned as 0
            ' and carries no meaning that this class checks.
            Return CType(Me(Me.m_AccountTable.Discount_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_AccountTable.Discount_idColumn) = Value
        End Set
    End Property

    'AccountテーブルPrint_receipt_flag内容取得用プロパティ
    Public Property Print_receipt_flag() As Boolean
        Get
            Return CType(Me(Me.m_AccountTable.Print_receipt_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            ' Print_receipt_flag is stored as given. Setting it prints nothing by itself, since
            ' the setter only writes the column.
            Me(Me.m_AccountTable.Print_receipt_flagColumn) = Value
        End Set
    End Property

    'AccountテーブルOnline_payment_state内容取得用プロパティ
    Public Property Online_payment_state() As Integer
        Get
            ' Unlike Insurance_kbn and Data_state, Online_payment_state is typed as a plain
            ' Integer. Any Integer the column accepts comes back as it stands, with no enum to
            ' compare it to.
            Return CType(Me(Me.m_AccountTable.Online_payment_stateColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_AccountTable.Online_payment_stateColumn) = Value
        End Set
    End Property

    'AccountテーブルProcess_id内容取得用プロパティ
    Public Property Process_id() As String
        Get
            ' Process_id goes through the same string conversion as Remarks. DBNull throws, and a
            ' non-string column value is formatted as text.
            Return CType(Me(Me.m_AccountTable.Process_idColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_AccountTable.Process_idColumn) = Value
        End Set
    End Property

    'AccountテーブルProcess_pass内容取得用プロパティ
    Public Property Process_pass() As String
        Get
            Return CType(Me(Me.m_AccountTable.Process_passColumn), String)
        End Get
        Set(ByVal Value As String)
            ' The setter stores the text exactly as passed. This class does not transform it, and
            ' it becomes part of the row's current version like every other column.
            Me(Me.m_AccountTable.Process_passColumn) = Value
        End Set
    End Property

    'AccountテーブルAmount_add_tax内容取得用プロパティ
    Public Property Amount_add_tax() As Decimal
        Get
            ' Amount_add_tax is separate from Amount_total_tax and Amount_total_tax_true. None of
            ' these getters reads another column.
            Return CType(Me(Me.m_AccountTable.Amount_add_taxColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_add_taxColumn) = Value
        End Set
    End Property

    ' AccountテーブルAmount_cash_register内容取得用プロパティ
    Public Property Amount_cash_register() As Decimal
        Get
            ' Amount_cash_register and Amount_cash are different columns, and writing one never
            ' updates the other.
            Return CType(Me(Me.m_AccountTable.Amount_cash_registerColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_cash_registerColumn) = Value
        End Set
    End Property

    ' AccountテーブルAmount_receipt_register内容取得用プロパティ
    Public Property Amount_receipt_register() As Decimal
        Get
            Return CType(Me(Me.m_AccountTable.Amount_receipt_registerColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Amount_receipt_registerColumn) = Value
        End Set
    End Property

    ' AccountテーブルChange_register内容取得用プロパティ
    Public Property Change_register() As Decimal
        Get
            ' Change_register is read as stored. The row does not work it out from
            ' Amount_receipt_register and Amount_cash_register, so a stored 20 stays 20 even if
            ' those two differ by another amount.
            Return CType(Me(Me.m_AccountTable.Change_registerColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            Me(Me.m_AccountTable.Change_registerColumn) = Value
        End Set
    End Property

    ' AccountテーブルReceipt_remarks内容取得用プロパティ
    Public Property Receipt_remarks() As String
        Get
            ' A null Receipt_remarks makes this getter throw, the same as for Remarks. The two
            ' text columns are checked and cleared independently.
            Return CType(Me(Me.m_AccountTable.Receipt_remarksColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_AccountTable.Receipt_remarksColumn) = Value
        End Set
    End Property

    'AccountテーブルBase_id内容取得用プロパティ
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_AccountTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Base_id is written alone. The row does not update Accounting_unit_id or any other
            ' identifier to match.
            Me(Me.m_AccountTable.Base_idColumn) = Value
        End Set
    End Property

    'AccountテーブルCreate_date内容取得用プロパティ
    Public Property Create_date() As Date
        Get
            ' Create_date is read as stored. Nothing in this class fills it in when the row is
            ' created; the constructor only caches the table.
            Return CType(Me(Me.m_AccountTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_AccountTable.Create_dateColumn) = Value
        End Set
    End Property

    'AccountテーブルCreate_user_id内容取得用プロパティ
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_AccountTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_AccountTable.Create_user_idColumn) = Value
        End Set
    End Property

    'AccountテーブルUpdate_date内容取得用プロパティ
    Public Property Update_date() As Date
        Get
            ' No member of this class stamps Update_date when another column changes. It moves
            ' only when this setter or SetUpdate_dateColumnNull is called.
            Return CType(Me(Me.m_AccountTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_AccountTable.Update_dateColumn) = Value
        End Set
    End Property

    'AccountテーブルUpdate_user_id内容取得用プロパティ
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_AccountTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' The user id is stored as given. The class does not check that it matches
            ' Create_user_id or any other column.
            Me(Me.m_AccountTable.Update_user_idColumn) = Value
        End Set
    End Property

    'AccountテーブルData_state内容取得用プロパティ
    Public Property Data_state() As Enums.DataState
        Get
            ' As with Insurance_kbn, a stored number outside Enums.DataState is returned without a
            ' check. A null throws.
            Return CType(Me(Me.m_AccountTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal Value As Enums.DataState)
            ' The enum is boxed and converted to the column's type. A number cast into
            ' Enums.DataState is stored even if it names no member.
            Me(Me.m_AccountTable.Data_stateColumn) = Value
        End Set
    End Property

#End Region

#Region " IsNull "

    ' AccountテーブルAccount_id内容存在チェック
    Public Function IsAccount_idColumnNull() As Boolean
        ' IsNull reads the row's default version. It is the check to make before the typed getter,
        ' which throws on DBNull. The same holds for every IsNull function in this region.
        Return Me.IsNull(Me.m_AccountTable.Account_idColumn)
    End Function

    ' AccountテーブルPatient_id内容存在チェック
    Public Function IsPatient_idColumnNull() As Boolean
        ' This checks the same DataColumn object that the Patient_id property reads. A True result
        ' therefore means that property's getter would throw.
        Return Me.IsNull(Me.m_AccountTable.Patient_idColumn)
    End Function

    ' AccountテーブルPay_date内容存在チェック
    Public Function IsPay_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Pay_dateColumn)
    End Function

    ' AccountテーブルPay_time内容存在チェック
    Public Function IsPay_timeColumnNull() As Boolean
        ' Use this check, not a comparison against the getter's result, to tell whether Pay_time
        ' is missing. The getter cannot return a value that stands for null.
        Return Me.IsNull(Me.m_AccountTable.Pay_timeColumn)
    End Function

    ' AccountテーブルAdvertise_id内容存在チェック
    Public Function IsAdvertise_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Advertise_idColumn)
    End Function

    ' AccountテーブルAmount_total_at内容存在チェック
    Public Function IsAmount_total_atColumnNull() As Boolean
        ' For example, after SetAmount_total_atColumnNull this returns True and Amount_total_at
        ' throws. After Amount_total_at = 0 it returns False and the getter returns 0.
        Return Me.IsNull(Me.m_AccountTable.Amount_total_atColumn)
    End Function

    ' AccountテーブルAmount_total_tax内容存在チェック
    Public Function IsAmount_total_taxColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_total_taxColumn)
    End Function

    ' AccountテーブルAmount_total内容存在チェック
    Public Function IsAmount_totalColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_totalColumn)
    End Function

    ' AccountテーブルAmount_total_at_true内容存在チェック
    Public Function IsAmount_total_at_trueColumnNull() As Boolean
        ' A null in a _true column says nothing about its counterpart. IsAmount_total_atColumnNull
        ' has to be asked separately.
        Return Me.IsNull(Me.m_AccountTable.Amount_total_at_trueColumn)
    End Function

    ' AccountテーブルAmount_total_tax_true内容存在チェック
    Public Function IsAmount_total_tax_trueColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_total_tax_trueColumn)
    End Function

    ' AccountテーブルAmount_total_true内容存在チェック
    Public Function IsAmount_total_trueColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_total_trueColumn)
    End Function

    ' AccountテーブルCourse_balance_total内容存在チェック
    Public Function IsCourse_balance_totalColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Course_balance_totalColumn)
    End Function

    ' AccountテーブルAmount_deposit内容存在チェック
    Public Function IsAmount_depositColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_depositColumn)
    End Function

    ' AccountテーブルAmount_receipt_uncollect内容存在チェック
    Public Function IsAmount_receipt_uncollectColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_receipt_uncollectColumn)
    End Function

    ' AccountテーブルAmount_receipt_all内容存在チェック
    Public Function IsAmount_receipt_allColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_receipt_allColumn)
    End Function

    ' AccountテーブルAmount_cash内容存在チェック
    Public Function IsAmount_cashColumnNull() As Boolean
        ' True here reflects any DBNull in the column, however it got there:
        ' SetAmount_cashColumnNull, a default of DBNull, or a value loaded that way.
        Return Me.IsNull(Me.m_AccountTable.Amount_cashColumn)
    End Function

    ' AccountテーブルAmount_point_appropriation内容存在チェック
    Public Function IsAmount_point_appropriationColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_point_appropriationColumn)
    End Function

    ' AccountテーブルAmount_bank内容存在チェック
    Public Function IsAmount_bankColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_bankColumn)
    End Function

    ' AccountテーブルAmount_deposit_appropriation_cash内容存在チェック
    Public Function IsAmount_deposit_appropriation_cashColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_deposit_appropriation_cashColumn)
    End Function

    ' AccountテーブルAmount_deposit_appropriation_bank内容存在チェック
    Public Function IsAmount_deposit_appropriation_bankColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_deposit_appropriation_bankColumn)
    End Function

    ' AccountテーブルAmount_deposit_appropriation_card内容存在チェック
    Public Function IsAmount_deposit_appropriation_cardColumnNull() As Boolean
        ' When the three deposit appropriation columns are summed, each one needs its own check
        ' here. A single null among them is enough to make its getter throw.
        Return Me.IsNull(Me.m_AccountTable.Amount_deposit_appropriation_cardColumn)
    End Function

    ' AccountテーブルAmount_card_total内容存在チェック
    Public Function IsAmount_card_totalColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_card_totalColumn)
    End Function

    ' AccountテーブルUncollect_payment_date内容存在チェック
    Public Function IsUncollect_payment_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Uncollect_payment_dateColumn)
    End Function

    ' AccountテーブルAmount_uncollect内容存在チェック
    Public Function IsAmount_uncollectColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_uncollectColumn)
    End Function

    ' AccountテーブルAmount_pay_all内容存在チェック
    Public Function IsAmount_pay_allColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_pay_allColumn)
    End Function

    ' AccountテーブルPoint_add_flag内容存在チェック
    Public Function IsPoint_add_flagColumnNull() As Boolean
        ' For a flag, True here is a third state besides the flag's own True and False. Treating
        ' it as False is a choice left to the caller.
        Return Me.IsNull(Me.m_AccountTable.Point_add_flagColumn)
    End Function

    ' AccountテーブルIntroduce_point_flag内容存在チェック
    Public Function IsIntroduce_point_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Introduce_point_flagColumn)
    End Function

    ' AccountテーブルInsurance_kbn内容存在チェック
    Public Function IsInsurance_kbnColumnNull() As Boolean
        ' Check this before reading Insurance_kbn. The enum getter throws on DBNull instead of
        ' returning a default member.
        Return Me.IsNull(Me.m_AccountTable.Insurance_kbnColumn)
    End Function

    ' AccountテーブルTempreg_flag内容存在チェック
    Public Function IsTempreg_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Tempreg_flagColumn)
    End Function

    ' AccountテーブルRemarks内容存在チェック
    Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.RemarksColumn)
    End Function

    ' AccountテーブルAge内容存在チェック
    Public Function IsAgeColumnNull() As Boolean
        ' The result reflects only the Age column. A non-null Age can sit beside a null Pay_date
        ' or any other null column.
        Return Me.IsNull(Me.m_AccountTable.AgeColumn)
    End Function

    ' AccountテーブルAccounting_unit_id内容存在チェック
    Public Function IsAccounting_unit_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Accounting_unit_idColumn)
    End Function

    ' AccountテーブルBirthmonth_point_flag内容存在チェック
    Public Function IsBirthmonth_point_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Birthmonth_point_flagColumn)
    End Function

    ' AccountテーブルDiscount_id内容存在チェック
    Public Function IsDiscount_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Discount_idColumn)
    End Function

    ' AccountテーブルPrint_receipt_flag内容存在チェック
    Public Function IsPrint_receipt_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Print_receipt_flagColumn)
    End Function

    ' AccountテーブルOnline_payment_state内容存在チェック
    Public Function IsOnline_payment_stateColumnNull() As Boolean
        ' Because Online_payment_state is a plain Integer, this is the only way to tell a missing
        ' state from a stored number.
        Return Me.IsNull(Me.m_AccountTable.Online_payment_stateColumn)
    End Function

    ' AccountテーブルProcess_id内容存在チェック
    Public Function IsProcess_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Process_idColumn)
    End Function

    ' AccountテーブルProcess_pass内容存在チェック
    Public Function IsProcess_passColumnNull() As Boolean
        ' Process_pass is checked on its own. A non-null Process_id says nothing about this
        ' column.
        Return Me.IsNull(Me.m_AccountTable.Process_passColumn)
    End Function

    ' AccountテーブルAmount_add_tax内容存在チェック
    Public Function IsAmount_add_taxColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_add_taxColumn)
    End Function

    ' AccountテーブルAmount_cash_register内容存在チェック
    Public Function IsAmount_cash_registerColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_cash_registerColumn)
    End Function

    ' AccountテーブルAmount_receipt_register内容存在チェック
    Public Function IsAmount_receipt_registerColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Amount_receipt_registerColumn)
    End Function

    ' AccountテーブルChange_register内容存在チェック
    Public Function IsChange_registerColumnNull() As Boolean
        ' Before using Change_register in arithmetic, check this. Its getter throws on DBNull
        ' instead of yielding zero.
        Return Me.IsNull(Me.m_AccountTable.Change_registerColumn)
    End Function

    ' AccountテーブルReceipt_remarks内容存在チェック
    Public Function IsReceipt_remarksColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Receipt_remarksColumn)
    End Function

    ' AccountテーブルBase_id内容存在チェック
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Base_idColumn)
    End Function

    ' AccountテーブルCreate_date内容存在チェック
    Public Function IsCreate_dateColumnNull() As Boolean
        ' True here means Create_date has no value, since this class never fills it in itself.
        Return Me.IsNull(Me.m_AccountTable.Create_dateColumn)
    End Function

    ' AccountテーブルCreate_user_id内容存在チェック
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Create_user_idColumn)
    End Function

    ' AccountテーブルUpdate_date内容存在チェック
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Update_dateColumn)
    End Function

    ' AccountテーブルUpdate_user_id内容存在チェック
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_AccountTable.Update_user_idColumn)
    End Function

    ' AccountテーブルData_state内容存在チェック
    Public Function IsData_stateColumnNull() As Boolean
        ' This is the check to make before reading Data_state. The enum getter, like the others,
        ' throws on DBNull.
        Return Me.IsNull(Me.m_AccountTable.Data_stateColumn)
    End Function

#End Region

#Region " SetNull "

    ' AccountテーブルAccount_id内容NULL設定
    Public Sub SetAccount_idColumnNull()
        ' System.Convert.DBNull is the same object as DBNull.Value. If the column does not allow
        ' DBNull, the table rejects the write. After a successful call, the Account_id getter
        ' throws until a value is set again.
        Me(Me.m_AccountTable.Account_idColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルPatient_id内容NULL設定
    Public Sub SetPatient_idColumnNull()
        ' Value-type properties such as Patient_id have nothing like Nothing to assign. This
        ' helper is the only member of the class that can clear the column.
        Me(Me.m_AccountTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルPay_date内容NULL設定
    Public Sub SetPay_dateColumnNull()
        Me(Me.m_AccountTable.Pay_dateColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルPay_time内容NULL設定
    Public Sub SetPay_timeColumnNull()
        ' After this call IsPay_timeColumnNull returns True and Pay_time throws. Pay_date is not
        ' affected.
        Me(Me.m_AccountTable.Pay_timeColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAdvertise_id内容NULL設定
    Public Sub SetAdvertise_idColumnNull()
        Me(Me.m_AccountTable.Advertise_idColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_total_at内容NULL設定
    Public Sub SetAmount_total_atColumnNull()
        Me(Me.m_AccountTable.Amount_total_atColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_total_tax内容NULL設定
    Public Sub SetAmount_total_taxColumnNull()
        Me(Me.m_AccountTable.Amount_total_taxColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_total内容NULL設定
    Public Sub SetAmount_totalColumnNull()
        ' Clearing Amount_total leaves Amount_total_at and Amount_total_tax as they were. Each
        ' column has to be cleared on its own.
        Me(Me.m_AccountTable.Amount_totalColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_total_at_true内容NULL設定
    Public Sub SetAmount_total_at_trueColumnNull()
        Me(Me.m_AccountTable.Amount_total_at_trueColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_total_tax_true内容NULL設定
    Public Sub SetAmount_total_tax_trueColumnNull()
        Me(Me.m_AccountTable.Amount_total_tax_trueColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_total_true内容NULL設定
    Public Sub SetAmount_total_trueColumnNull()
        Me(Me.m_AccountTable.Amount_total_trueColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルCourse_balance_total内容NULL設定
    Public Sub SetCourse_balance_totalColumnNull()
        Me(Me.m_AccountTable.Course_balance_totalColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_deposit内容NULL設定
    Public Sub SetAmount_depositColumnNull()
        ' If BeginEdit was called on the row, the DBNull goes into the proposed version. EndEdit
        ' commits it and CancelEdit brings back the previous value.
        Me(Me.m_AccountTable.Amount_depositColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_receipt_uncollect内容NULL設定
    Public Sub SetAmount_receipt_uncollectColumnNull()
        Me(Me.m_AccountTable.Amount_receipt_uncollectColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_receipt_all内容NULL設定
    Public Sub SetAmount_receipt_allColumnNull()
        Me(Me.m_AccountTable.Amount_receipt_allColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_cash内容NULL設定
    Public Sub SetAmount_cashColumnNull()
        ' Once AcceptChanges runs, the null becomes the original value. RejectChanges before that
        ' puts back the value the row held when it was last accepted.
        Me(Me.m_AccountTable.Amount_cashColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_point_appropriation内容NULL設定
    Public Sub SetAmount_point_appropriationColumnNull()
        Me(Me.m_AccountTable.Amount_point_appropriationColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_bank内容NULL設定
    Public Sub SetAmount_bankColumnNull()
        Me(Me.m_AccountTable.Amount_bankColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_deposit_appropriation_cash内容NULL設定
    Public Sub SetAmount_deposit_appropriation_cashColumnNull()
        Me(Me.m_AccountTable.Amount_deposit_appropriation_cashColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_deposit_appropriation_bank内容NULL設定
    Public Sub SetAmount_deposit_appropriation_bankColumnNull()
        Me(Me.m_AccountTable.Amount_deposit_appropriation_bankColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_deposit_appropriation_card内容NULL設定
    Public Sub SetAmount_deposit_appropriation_cardColumnNull()
        ' Only the card part is cleared. The cash and bank appropriation columns keep their
        ' values, so a sum over the three must still check each one.
        Me(Me.m_AccountTable.Amount_deposit_appropriation_cardColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_card_total内容NULL設定
    Public Sub SetAmount_card_totalColumnNull()
        Me(Me.m_AccountTable.Amount_card_totalColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルUncollect_payment_date内容NULL設定
    Public Sub SetUncollect_payment_dateColumnNull()
        Me(Me.m_AccountTable.Uncollect_payment_dateColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_uncollect内容NULL設定
    Public Sub SetAmount_uncollectColumnNull()
        Me(Me.m_AccountTable.Amount_uncollectColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_pay_all内容NULL設定
    Public Sub SetAmount_pay_allColumnNull()
        Me(Me.m_AccountTable.Amount_pay_allColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルPoint_add_flag内容NULL設定
    Public Sub SetPoint_add_flagColumnNull()
        ' After this call the flag is in its third state. Point_add_flag throws until True or
        ' False is assigned again.
        Me(Me.m_AccountTable.Point_add_flagColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルIntroduce_point_flag内容NULL設定
    Public Sub SetIntroduce_point_flagColumnNull()
        Me(Me.m_AccountTable.Introduce_point_flagColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルInsurance_kbn内容NULL設定
    Public Sub SetInsurance_kbnColumnNull()
        ' After this call the Insurance_kbn getter throws until a value is assigned. Callers that
        ' read the enum must check IsInsurance_kbnColumnNull first.
        Me(Me.m_AccountTable.Insurance_kbnColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルTempreg_flag内容NULL設定
    Public Sub SetTempreg_flagColumnNull()
        Me(Me.m_AccountTable.Tempreg_flagColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルRemarks内容NULL設定
    Public Sub SetRemarksColumnNull()
        ' This is the only member here that puts a null into Remarks. Code that needs an empty
        ' remark has to choose between this and assigning text.
        Me(Me.m_AccountTable.RemarksColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAge内容NULL設定
    Public Sub SetAgeColumnNull()
        Me(Me.m_AccountTable.AgeColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAccounting_unit_id内容NULL設定
    Public Sub SetAccounting_unit_idColumnNull()
        Me(Me.m_AccountTable.Accounting_unit_idColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルBirthmonth_point_flag内容NULL設定
    Public Sub SetBirthmonth_point_flagColumnNull()
        Me(Me.m_AccountTable.Birthmonth_point_flagColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルDiscount_id内容NULL設定
    Public Sub SetDiscount_idColumnNull()
        Me(Me.m_AccountTable.Discount_idColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルPrint_receipt_flag内容NULL設定
    Public Sub SetPrint_receipt_flagColumnNull()
        Me(Me.m_AccountTable.Print_receipt_flagColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルOnline_payment_state内容NULL設定
    Public Sub SetOnline_payment_stateColumnNull()
        ' Clearing Online_payment_state leaves Insurance_kbn, Data_state and every other column
        ' untouched.
        Me(Me.m_AccountTable.Online_payment_stateColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルProcess_id内容NULL設定
    Public Sub SetProcess_idColumnNull()
        Me(Me.m_AccountTable.Process_idColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルProcess_pass内容NULL設定
    Public Sub SetProcess_passColumnNull()
        ' Clearing Process_pass does not clear Process_id. Each column has its own helper.
        Me(Me.m_AccountTable.Process_passColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_add_tax内容NULL設定
    Public Sub SetAmount_add_taxColumnNull()
        Me(Me.m_AccountTable.Amount_add_taxColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_cash_register内容NULL設定
    Public Sub SetAmount_cash_registerColumnNull()
        Me(Me.m_AccountTable.Amount_cash_registerColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルAmount_receipt_register内容NULL設定
    Public Sub SetAmount_receipt_registerColumnNull()
        Me(Me.m_AccountTable.Amount_receipt_registerColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルChange_register内容NULL設定
    Public Sub SetChange_registerColumnNull()
        ' After this call Change_register throws until a Decimal is written. The register amount
        ' columns beside it keep their values.
        Me(Me.m_AccountTable.Change_registerColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルReceipt_remarks内容NULL設定
    Public Sub SetReceipt_remarksColumnNull()
        Me(Me.m_AccountTable.Receipt_remarksColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルBase_id内容NULL設定
    Public Sub SetBase_idColumnNull()
        Me(Me.m_AccountTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルCreate_date内容NULL設定
    Public Sub SetCreate_dateColumnNull()
        ' If the table declares Create_date as non-null, this write is refused and the stored date
        ' stays in place.
        Me(Me.m_AccountTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルCreate_user_id内容NULL設定
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_AccountTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルUpdate_date内容NULL設定
    Public Sub SetUpdate_dateColumnNull()
        ' Update_date is not touched by any other SetNull helper. Clearing a different column
        ' leaves this date as it was.
        Me(Me.m_AccountTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルUpdate_user_id内容NULL設定
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_AccountTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ' AccountテーブルData_state内容NULL設定
    Public Sub SetData_stateColumnNull()
        ' Like every SetNull helper, this goes through the row indexer. Change events fire and an
        ' Unchanged row becomes Modified.
        Me(Me.m_AccountTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

#End Region

End Class
End Namespace
