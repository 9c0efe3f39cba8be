Namespace Schema
''' <summary>
''' A strongly typed DataTable for account records. It keeps one DataColumn field per column, which
''' InitClass fills when the table is built and InitVars fills again after cloning. Its row-factory
''' overrides make every row it creates an AccountRow. DebuggerStepThrough makes the debugger step
''' over this class's members rather than into them, so breakpoints inside it are not reached by
''' stepping.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class AccountTable
    Inherits DataTable

    ''' <summary>
    ''' Cached references to the table's columns, one per column, read through the Friend properties
    ''' below. They are only valid once InitClass (construction) or InitVars (after Clone) has run.
    ''' Otherwise they stay Nothing, and code that reads a row through them would fail.
    ''' </summary>
    Private m_Account_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Pay_dateColumn As DataColumn
    Private m_Pay_timeColumn As DataColumn
    Private m_Advertise_idColumn As DataColumn
    Private m_Amount_total_atColumn As DataColumn
    Private m_Amount_total_taxColumn As DataColumn
    Private m_Amount_totalColumn As DataColumn
    Private m_Amount_total_at_trueColumn As DataColumn
    Private m_Amount_total_tax_trueColumn As DataColumn
    Private m_Amount_total_trueColumn As DataColumn
    Private m_Course_balance_totalColumn As DataColumn
    Private m_Amount_depositColumn As DataColumn
    Private m_Amount_receipt_uncollectColumn As DataColumn
    Private m_Amount_receipt_allColumn As DataColumn
    Private m_Amount_cashColumn As DataColumn
    Private m_Amount_point_appropriationColumn As DataColumn
    Private m_Amount_bankColumn As DataColumn
    Private m_Amount_deposit_appropriation_cashColumn As DataColumn
    Private m_Amount_deposit_appropriation_bankColumn As DataColumn
    Private m_Amount_deposit_appropriation_cardColumn As DataColumn
    Private m_Amount_card_totalColumn As DataColumn
    Private m_Uncollect_payment_dateColumn As DataColumn
    Private m_Amount_uncollectColumn As DataColumn
    Private m_Amount_pay_allColumn As DataColumn
    Private m_Point_add_flagColumn As DataColumn
    Private m_Introduce_point_flagColumn As DataColumn
    Private m_Insurance_kbnColumn As DataColumn
    Private m_Tempreg_flagColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_AgeColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Birthmonth_point_flagColumn As DataColumn
    Private m_Discount_idColumn As DataColumn
    Private m_Print_receipt_flagColumn As DataColumn
    Private m_Online_payment_stateColumn As DataColumn
    Private m_Process_idColumn As DataColumn
    Private m_Process_passColumn As DataColumn
    Private m_Amount_add_taxColumn As DataColumn
    Private m_Amount_cash_registerColumn As DataColumn
    Private m_Amount_receipt_registerColumn As DataColumn
    Private m_Change_registerColumn As DataColumn
    Private m_Receipt_remarksColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Last of the 49 column fields. Any column added to the table needs a field here, an entry in
    ''' InitVars and an entry in InitClass, all using the same column name.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so tables are created only from inside this assembly. The base constructor sets
    ''' TableName to "AccountTable" before InitClass adds the columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("AccountTable")
        ' Must run in the constructor so that every new table, including the one CreateInstance
        ' makes for cloning, starts with the full column set and filled fields.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each of these read-only properties returns the cached DataColumn field, not a lookup through
    ''' Columns by name. The result is only correct while the field points at a column of this same
    ''' table instance, which is what Clone's call to InitVars ensures.
    ''' </summary>
    Friend ReadOnly Property Account_idColumn() As DataColumn
        Get
            Return Me.m_Account_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    ''' <summary>
    ''' The payment date is stored as a Date column, while the matching time column is a separate
    ''' String column. Code that needs a full timestamp must combine the two itself.
    ''' </summary>
    Friend ReadOnly Property Pay_dateColumn() As DataColumn
        Get
            Return Me.m_Pay_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Pay_timeColumn() As DataColumn
        Get
            Return Me.m_Pay_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_idColumn() As DataColumn
        Get
            Return Me.m_Advertise_idColumn
        End Get
    End Property

    ''' <summary>
    ''' The amount columns from here on are all Decimal. The "_true" columns further down are
    ''' separate columns with their own values, and nothing in this class links or derives one from
    ''' another.
    ''' </summary>
    Friend ReadOnly Property Amount_total_atColumn() As DataColumn
        Get
            Return Me.m_Amount_total_atColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_taxColumn() As DataColumn
        Get
            Return Me.m_Amount_total_taxColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_totalColumn() As DataColumn
        Get
            Return Me.m_Amount_totalColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_at_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_total_at_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_tax_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_total_tax_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_total_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Course_balance_totalColumn() As DataColumn
        Get
            Return Me.m_Course_balance_totalColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_depositColumn() As DataColumn
        Get
            Return Me.m_Amount_depositColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_receipt_uncollectColumn() As DataColumn
        Get
            Return Me.m_Amount_receipt_uncollectColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_receipt_allColumn() As DataColumn
        Get
            Return Me.m_Amount_receipt_allColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_cashColumn() As DataColumn
        Get
            Return Me.m_Amount_cashColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_point_appropriationColumn() As DataColumn
        Get
            Return Me.m_Amount_point_appropriationColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_bankColumn() As DataColumn
        Get
            Return Me.m_Amount_bankColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_deposit_appropriation_cashColumn() As DataColumn
        Get
            Return Me.m_Amount_deposit_appropriation_cashColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_deposit_appropriation_bankColumn() As DataColumn
        Get
            Return Me.m_Amount_deposit_appropriation_bankColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_deposit_appropriation_cardColumn() As DataColumn
        Get
            Return Me.m_Amount_deposit_appropriation_cardColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_card_totalColumn() As DataColumn
        Get
            Return Me.m_Amount_card_totalColumn
        End Get
    End Property

    ''' <summary>
    ''' Uncollect_payment_date is a Date column; Amount_uncollect, next, is Decimal. Neither is
    ''' derived here, so the caller must keep them consistent.
    ''' </summary>
    Friend ReadOnly Property Uncollect_payment_dateColumn() As DataColumn
        Get
            Return Me.m_Uncollect_payment_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_uncollectColumn() As DataColumn
        Get
            Return Me.m_Amount_uncollectColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_pay_allColumn() As DataColumn
        Get
            Return Me.m_Amount_pay_allColumn
        End Get
    End Property

    Friend ReadOnly Property Point_add_flagColumn() As DataColumn
        Get
            Return Me.m_Point_add_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Introduce_point_flagColumn() As DataColumn
        Get
            Return Me.m_Introduce_point_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Values in this column are typed as the Insurance_kbn enum, not as a plain Integer.
    ''' </summary>
    Friend ReadOnly Property Insurance_kbnColumn() As DataColumn
        Get
            Return Me.m_Insurance_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Tempreg_flagColumn() As DataColumn
        Get
            Return Me.m_Tempreg_flagColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return Me.m_AgeColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
        End Get
    End Property

    Friend ReadOnly Property Birthmonth_point_flagColumn() As DataColumn
        Get
            Return Me.m_Birthmonth_point_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_idColumn() As DataColumn
        Get
            Return Me.m_Discount_idColumn
        End Get
    End Property

    Friend ReadOnly Property Print_receipt_flagColumn() As DataColumn
        Get
            Return Me.m_Print_receipt_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Online_payment_stateColumn() As DataColumn
        Get
            Return Me.m_Online_payment_stateColumn
        End Get
    End Property

    Friend ReadOnly Property Process_idColumn() As DataColumn
        Get
            Return Me.m_Process_idColumn
        End Get
    End Property

    Friend ReadOnly Property Process_passColumn() As DataColumn
        Get
            Return Me.m_Process_passColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_add_taxColumn() As DataColumn
        Get
            Return Me.m_Amount_add_taxColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_cash_registerColumn() As DataColumn
        Get
            Return Me.m_Amount_cash_registerColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_receipt_registerColumn() As DataColumn
        Get
            Return Me.m_Amount_receipt_registerColumn
        End Get
    End Property

    Friend ReadOnly Property Change_registerColumn() As DataColumn
        Get
            Return Me.m_Change_registerColumn
        End Get
    End Property

    Friend ReadOnly Property Receipt_remarksColumn() As DataColumn
        Get
            Return Me.m_Receipt_remarksColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Data_state values are typed as the DataState enum. Like every column here, the class sets no
    ''' default, so a new row holds DBNull until the caller assigns a value.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Appends an AccountRow made by NewAccountRow, which stays detached until this call.
    ''' DataRowCollection.Add throws if the row already belongs to this or another table.
    ''' </summary>
    Public Sub AddAccountRow(ByVal row As AccountRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Returns a schema-only copy of the table, with no rows, typed as AccountTable.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' The cast holds because DataTable.Clone builds the copy through CreateInstance, which
        ' this class overrides to return an AccountTable.
        Dim cln As AccountTable = CType(MyBase.Clone, AccountTable)
        ' Without this step the clone's column fields would not be refreshed from its own Columns
        ' collection. InitVars re-reads every field by column name from the clone itself.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Used by the base class whenever it needs a fresh table of the same type, for example in
    ''' Clone. Because the constructor runs InitClass, the new instance already has all 49 columns.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New AccountTable()
    End Function

    ''' <summary>
    ''' Rebinds every cached column field by name from the current Columns collection without
    ''' creating any columns. The DataColumnCollection indexer returns Nothing for a name it cannot
    ''' find, so a column missing from the collection leaves its field, and its property, as Nothing
    ''' instead of raising an error.
    ''' </summary>
    Friend Sub InitVars()
        ' Each name string must match the one used in InitClass exactly. A changed name in only
        ' one of the two methods produces a Nothing field here.
        Me.m_Account_idColumn = Me.Columns("Account_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Pay_dateColumn = Me.Columns("Pay_date")
        Me.m_Pay_timeColumn = Me.Columns("Pay_time")
        Me.m_Advertise_idColumn = Me.Columns("Advertise_id")
        Me.m_Amount_total_atColumn = Me.Columns("Amount_total_at")
        Me.m_Amount_total_taxColumn = Me.Columns("Amount_total_tax")
        Me.m_Amount_totalColumn = Me.Columns("Amount_total")
        Me.m_Amount_total_at_trueColumn = Me.Columns("Amount_total_at_true")
        Me.m_Amount_total_tax_trueColumn = Me.Columns("Amount_total_tax_true")
        Me.m_Amount_total_trueColumn = Me.Columns("Amount_total_true")
        Me.m_Course_balance_totalColumn = Me.Columns("Course_balance_total")
        Me.m_Amount_depositColumn = Me.Columns("Amount_deposit")
        Me.m_Amount_receipt_uncollectColumn = Me.Columns("Amount_receipt_uncollect")
        Me.m_Amount_receipt_allColumn = Me.Columns("Amount_receipt_all")
        Me.m_Amount_cashColumn = Me.Columns("Amount_cash")
        Me.m_Amount_point_appropriationColumn = Me.Columns("Amount_point_appropriation")
        Me.m_Amount_bankColumn = Me.Columns("Amount_bank")
        Me.m_Amount_deposit_appropriation_cashColumn = Me.Columns("Amount_deposit_appropriation_cash")
        Me.m_Amount_deposit_appropriation_bankColumn = Me.Columns("Amount_deposit_appropriation_bank")
        Me.m_Amount_deposit_appropriation_cardColumn = Me.Columns("Amount_deposit_appropriation_card")
        Me.m_Amount_card_totalColumn = Me.Columns("Amount_card_total")
        Me.m_Uncollect_payment_dateColumn = Me.Columns("Uncollect_payment_date")
        Me.m_Amount_uncollectColumn = Me.Columns("Amount_uncollect")
        Me.m_Amount_pay_allColumn = Me.Columns("Amount_pay_all")
        Me.m_Point_add_flagColumn = Me.Columns("Point_add_flag")
        Me.m_Introduce_point_flagColumn = Me.Columns("Introduce_point_flag")
        Me.m_Insurance_kbnColumn = Me.Columns("Insurance_kbn")
        Me.m_Tempreg_flagColumn = Me.Columns("Tempreg_flag")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_AgeColumn = Me.Columns("Age")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Birthmonth_point_flagColumn = Me.Columns("Birthmonth_point_flag")
        Me.m_Discount_idColumn = Me.Columns("Discount_id")
        Me.m_Print_receipt_flagColumn = Me.Columns("Print_receipt_flag")
        Me.m_Online_payment_stateColumn = Me.Columns("Online_payment_state")
        Me.m_Process_idColumn = Me.Columns("Process_id")
        Me.m_Process_passColumn = Me.Columns("Process_pass")
        Me.m_Amount_add_taxColumn = Me.Columns("Amount_add_tax")
        Me.m_Amount_cash_registerColumn = Me.Columns("Amount_cash_register")
        Me.m_Amount_receipt_registerColumn = Me.Columns("Amount_receipt_register")
        Me.m_Change_registerColumn = Me.Columns("Change_register")
        Me.m_Receipt_remarksColumn = Me.Columns("Receipt_remarks")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        ' The last rebind. After this point all 49 properties return columns that belong to this
        ' table instance.
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds the schema. Each column is created with a name, a value type, no expression (so it
    ''' holds stored values rather than computed ones) and MappingType.Element (so XML serialization
    ''' writes it as an element). It is then added to Columns at once.
    ''' </summary>
    Friend Sub InitClass()
        ' Account_id is added first, so it gets ordinal 0. Patient_id gets 1, Pay_date 2, and so
        ' on down to Data_state at ordinal 48. Code that reads a row by index depends on this
        ' order. No primary key, unique constraint or AutoIncrement is set, so the table does not
        ' prevent duplicate Account_id values.
        Me.m_Account_idColumn = New DataColumn("Account_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Adding two columns with the same name would throw a DuplicateNameException. Calling
        ' InitClass on a table that already has its columns would therefore fail on this first
        ' Add.
        Me.Columns.Add(Me.m_Account_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' A column typed Date holds System.DateTime values. Assigning a value that cannot be
        ' converted to that type raises an error when the row field is set.
        Me.m_Pay_dateColumn = New DataColumn("Pay_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pay_dateColumn)
        ' Pay_time is a String column. No format is enforced here, so any text, including an empty
        ' string, is accepted.
        Me.m_Pay_timeColumn = New DataColumn("Pay_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pay_timeColumn)
        Me.m_Advertise_idColumn = New DataColumn("Advertise_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_idColumn)
        ' The Decimal columns give exact base-10 arithmetic for money. For example, 0.1D + 0.2D is
        ' exactly 0.3D, where Double would give a near value.
        Me.m_Amount_total_atColumn = New DataColumn("Amount_total_at", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_atColumn)
        Me.m_Amount_total_taxColumn = New DataColumn("Amount_total_tax", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_taxColumn)
        Me.m_Amount_totalColumn = New DataColumn("Amount_total", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_totalColumn)
        Me.m_Amount_total_at_trueColumn = New DataColumn("Amount_total_at_true", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_at_trueColumn)
        Me.m_Amount_total_tax_trueColumn = New DataColumn("Amount_total_tax_true", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_tax_trueColumn)
        Me.m_Amount_total_trueColumn = New DataColumn("Amount_total_true", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_total_trueColumn)
        Me.m_Course_balance_totalColumn = New DataColumn("Course_balance_total", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_balance_totalColumn)
        Me.m_Amount_depositColumn = New DataColumn("Amount_deposit", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_depositColumn)
        Me.m_Amount_receipt_uncollectColumn = New DataColumn("Amount_receipt_uncollect", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_receipt_uncollectColumn)
        Me.m_Amount_receipt_allColumn = New DataColumn("Amount_receipt_all", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_receipt_allColumn)
        Me.m_Amount_cashColumn = New DataColumn("Amount_cash", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_cashColumn)
        Me.m_Amount_point_appropriationColumn = New DataColumn("Amount_point_appropriation", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_point_appropriationColumn)
        Me.m_Amount_bankColumn = New DataColumn("Amount_bank", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_bankColumn)
        Me.m_Amount_deposit_appropriation_cashColumn = New DataColumn("Amount_deposit_appropriation_cash", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_deposit_appropriation_cashColumn)
        Me.m_Amount_deposit_appropriation_bankColumn = New DataColumn("Amount_deposit_appropriation_bank", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_deposit_appropriation_bankColumn)
        Me.m_Amount_deposit_appropriation_cardColumn = New DataColumn("Amount_deposit_appropriation_card", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_deposit_appropriation_cardColumn)
        Me.m_Amount_card_totalColumn = New DataColumn("Amount_card_total", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_card_totalColumn)
        Me.m_Uncollect_payment_dateColumn = New DataColumn("Uncollect_payment_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Uncollect_payment_dateColumn)
        Me.m_Amount_uncollectColumn = New DataColumn("Amount_uncollect", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_uncollectColumn)
        Me.m_Amount_pay_allColumn = New DataColumn("Amount_pay_all", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_pay_allColumn)
        ' Boolean flag columns. Because AllowDBNull is left at its default of True, each flag can
        ' hold True, False or DBNull, so readers must check for null before converting.
        Me.m_Point_add_flagColumn = New DataColumn("Point_add_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_add_flagColumn)
        Me.m_Introduce_point_flagColumn = New DataColumn("Introduce_point_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Introduce_point_flagColumn)
        ' The column type is the InsuranceKbn enum, so stored values are of that enum type.
        ' Integer values are converted to it on assignment.
        Me.m_Insurance_kbnColumn = New DataColumn("Insurance_kbn", GetType(Global.FENDAZA.Common.Enums.InsuranceKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_kbnColumn)
        Me.m_Tempreg_flagColumn = New DataColumn("Tempreg_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tempreg_flagColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        Me.m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AgeColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
        Me.m_Birthmonth_point_flagColumn = New DataColumn("Birthmonth_point_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birthmonth_point_flagColumn)
        Me.m_Discount_idColumn = New DataColumn("Discount_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_idColumn)
        Me.m_Print_receipt_flagColumn = New DataColumn("Print_receipt_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Print_receipt_flagColumn)
        ' Online_payment_state is a plain Integer column with no enum type attached, unlike
        ' Insurance_kbn and Data_state.
        Me.m_Online_payment_stateColumn = New DataColumn("Online_payment_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Online_payment_stateColumn)
        Me.m_Process_idColumn = New DataColumn("Process_id", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Process_idColumn)
        ' Process_pass is stored as an ordinary String column, with no length limit set.
        Me.m_Process_passColumn = New DataColumn("Process_pass", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Process_passColumn)
        Me.m_Amount_add_taxColumn = New DataColumn("Amount_add_tax", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_add_taxColumn)
        Me.m_Amount_cash_registerColumn = New DataColumn("Amount_cash_register", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_cash_registerColumn)
        Me.m_Amount_receipt_registerColumn = New DataColumn("Amount_receipt_register", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_receipt_registerColumn)
        Me.m_Change_registerColumn = New DataColumn("Change_register", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Change_registerColumn)
        Me.m_Receipt_remarksColumn = New DataColumn("Receipt_remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_remarksColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' The audit columns Create_date, Create_user_id, Update_date and Update_user_id are
        ' ordinary columns. This class fills none of them automatically, so callers must set them.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is the final column, typed as the DataState enum. It must stay last for
        ' ordinal 48 to keep pointing at it.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        ' After this Add the table has exactly 49 columns, matching the 49 fields declared at the
        ' top.
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Creates a detached row that already has this table's schema. It is not part of Rows until it
    ''' is passed to AddAccountRow.
    ''' </summary>
    Public Function NewAccountRow() As AccountRow
        ' The cast holds because NewRow builds the row through NewRowFromBuilder, which this class
        ' overrides to return an AccountRow.
        Return CType(Me.NewRow, AccountRow)
    End Function

    ''' <summary>
    ''' The single point where the base class creates rows, whether through NewRow, loading data or
    ''' cloning rows. So every row in this table is an AccountRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' The builder passed in by the base class ties the new row to this table. AccountRow must
        ' have a constructor that takes a DataRowBuilder.
        Return New AccountRow(builder)
    End Function

    ''' <summary>
    ''' Reports AccountRow as the row type. The base class uses it when it needs the element type of
    ''' a row array, such as the arrays returned by Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(AccountRow)
    End Function
End Class
End Namespace
