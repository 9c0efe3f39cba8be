Namespace Schema
''' <summary>
''' Every accessor in this class is marked DebuggerStepThrough, so stepping in the debugger goes
''' over them. Each column has three members: a typed property, an Is...ColumnNull check and a
''' Set...ColumnNull clear. None of the typed getters handles null. A caller reading a column that
''' can be empty must test the matching Is...ColumnNull first.
''' </summary>
<DebuggerStepThrough()> _
Public Class Account_insurance_search_viewRow
    Inherits System.Data.DataRow
    
    ''' <summary>
    ''' This is set once in the constructor and never reassigned. Every column lookup below depends
    ''' on it, which avoids recasting Me.Table on each access.
    ''' </summary>
    Private m_Account_insurance_search_viewTable As Account_insurance_search_viewTable
    
    ''' <summary>
    ''' This is Friend, so code outside the assembly cannot construct a row directly. Rows come from
    ''' the table through a DataRowBuilder.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        ' Visual Basic requires MyBase.New to be the first statement of a constructor. The
        ' DataRowBuilder hands DataRow the owning table and the record slot, and only after that
        ' does Me.Table return the table that the next line casts.
        MyBase.New(rb)
        ' Me.Table is only set once the base constructor has run, so the cast has to follow
        ' MyBase.New. If the row's table is not an Account_insurance_search_viewTable, CType
        ' throws InvalidCastException here, before any accessor can be used.
        m_Account_insurance_search_viewTable = CType(Me.Table, Account_insurance_search_viewTable)
    End Sub
    
    ''' <summary>
    ''' The getter, the setter, IsAccount_insurance_idColumnNull and
    ''' SetAccount_insurance_idColumnNull all reach this column through one DataColumn object taken
    ''' from the cached table, not by column name. The ColumnName string therefore plays no part in
    ''' these lookups.
    ''' </summary>
    Public Property Account_insurance_id As Integer
        Get
            ' A column holding DBNull makes the inner CType throw InvalidCastException, because
            ' DBNull does not convert to Integer. Test IsAccount_insurance_idColumnNull first. The
            ' inner CType converts the boxed value with Visual Basic rules. A non-integral value
            ' would round to even, so 2.5 gives 2 and 3.5 gives 4. A value outside the Integer
            ' range throws OverflowException. The outer CType changes nothing.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Account_insurance_idColumn), Integer), Integer)
        End Get
        Set
            ' The assignment goes through the DataRow indexer. It raises the column and row change
            ' events, and an Unchanged row becomes Modified. The CType on an Integer value is a
            ' no-op.
            Me(m_Account_insurance_search_viewTable.Account_insurance_idColumn) = CType(value, Integer)
        End Set
    End Property
    
    ''' <summary>
    ''' Patient_id is stored in its own column. Nothing in this row ties it to Medical_no,
    ''' Patient_name or Patient_name_kana, so assigning a new id leaves those columns holding their
    ''' earlier values.
    ''' </summary>
    Public Property Patient_id As Integer
        Get
            ' While an edit is open, the DataRow indexer returns the proposed value, so inside
            ' BeginEdit this getter already sees an uncommitted Patient_id. A row whose state is
            ' Deleted has no current version, and this read throws
            ' DeletedRowInaccessibleException.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Patient_idColumn), Integer), Integer)
        End Get
        Set
            ' Outside an explicit edit, the indexer opens and closes an edit around this single
            ' assignment. ColumnChanging handlers can reject the value, and any unique constraint
            ' on the column is checked at once, throwing ConstraintException for a duplicate.
            Me(m_Account_insurance_search_viewTable.Patient_idColumn) = CType(value, Integer)
        End Set
    End Property
    
    ''' <summary>
    ''' Medical_no is typed String. The accessor converts the stored object and does no trimming,
    ''' padding or case change, so two numbers that differ only in spacing read back as different
    ''' strings.
    ''' </summary>
    Public Property Medical_no As String
        Get
            ' String columns follow the same rule. An empty column holds DBNull, which does not
            ' convert to String, so this cast throws instead of returning Nothing. Test
            ' IsMedical_noColumnNull before reading.
            Return CType(Me(m_Account_insurance_search_viewTable.Medical_noColumn), String)
        End Get
        Set
            ' If the DataColumn defines a MaxLength, a longer string is refused with an
            ' ArgumentException when this assignment reaches the column.
            Me(m_Account_insurance_search_viewTable.Medical_noColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Patient_name, Patient_name_kana, Birth_name and Receipt_name are four separate columns. None
    ''' of their setters copies into or checks another, so they can hold unrelated text.
    ''' </summary>
    Public Property Patient_name As String
        Get
            ' CType from Object to String uses the Visual Basic conversion. A stored value that is
            ' not a String, such as the Integer 5, comes back as the text 5 instead of failing.
            Return CType(Me(m_Account_insurance_search_viewTable.Patient_nameColumn), String)
        End Get
        Set
            ' For a row that was Unchanged, the previous name stays in the Original version until
            ' AcceptChanges. RejectChanges can then put it back, and GetChanges picks this row up
            ' as modified.
            Me(m_Account_insurance_search_viewTable.Patient_nameColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Date columns keep their time of day. This accessor returns the stored value as is, so code
    ''' comparing Examination_date with a plain calendar date has to allow for a time part other
    ''' than midnight.
    ''' </summary>
    Public Property Examination_date As Date
        Get
            ' Date is a value type with no empty value, so a DBNull here throws rather than giving
            ' a default date. IsExamination_dateColumnNull is the only way to tell an unset date
            ' from a real one.
            Return CType(Me(m_Account_insurance_search_viewTable.Examination_dateColumn), Date)
        End Get
        Set
            ' The date is written with whatever time part the caller passes. Nothing on the way in
            ' truncates it to the day.
            Me(m_Account_insurance_search_viewTable.Examination_dateColumn) = CType(value, Date)
        End Set
    End Property
    
    ''' <summary>
    ''' Treatment_user_id and Treatment_user_name are stored separately, and this row never looks
    ''' one up from the other. Changing the id does not refresh the name.
    ''' </summary>
    Public Property Treatment_user_id As Integer
        Get
            ' Example: a stored Integer 12 unboxes to 12 in the inner conversion and passes the
            ' outer one unchanged. A stored Long 12 also reads as 12, because the inner CType is a
            ' Visual Basic conversion rather than a plain unbox.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Treatment_user_idColumn), Integer), Integer)
        End Get
        Set
            ' Inside an explicit BeginEdit this value stays proposed. EndEdit commits it and
            ' CancelEdit drops it, so several columns set within one edit are kept or discarded
            ' together.
            Me(m_Account_insurance_search_viewTable.Treatment_user_idColumn) = CType(value, Integer)
        End Set
    End Property
    
    Public Property Treatment_user_name As String
        Get
            ' A string made only of spaces still counts as a value.
            ' IsTreatment_user_nameColumnNull returns False for it, and this getter returns it
            ' unchanged.
            Return CType(Me(m_Account_insurance_search_viewTable.Treatment_user_nameColumn), String)
        End Get
        Set
            ' This assignment raises ColumnChanging and ColumnChanged for
            ' Treatment_user_nameColumn only. Handlers watching Treatment_user_idColumn see
            ' nothing.
            Me(m_Account_insurance_search_viewTable.Treatment_user_nameColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Seq is a plain stored Integer. This row does not keep it unique or consecutive across rows,
    ''' so two rows can hold the same Seq unless the table itself declares a constraint on it.
    ''' </summary>
    Public Property Seq As Integer
        Get
            ' Example: a row loaded with Seq 3 reads 3. After SetSeqColumnNull the same call
            ' throws InvalidCastException until a number is assigned again.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.SeqColumn), Integer), Integer)
        End Get
        Set
            ' Writing Seq changes only this row's value. No other row's Seq is shifted to make
            ' room or close a gap.
            Me(m_Account_insurance_search_viewTable.SeqColumn) = CType(value, Integer)
        End Set
    End Property
    
    ''' <summary>
    ''' Division_receipt_sum_id is held as a plain Integer. This row does not check it against any
    ''' other table or row.
    ''' </summary>
    Public Property Division_receipt_sum_id As Integer
        Get
            ' A stored 0 reads back as 0 and counts as present, because
            ' IsDivision_receipt_sum_idColumnNull is True only for DBNull.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Division_receipt_sum_idColumn), Integer), Integer)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Division_receipt_sum_idColumn) = CType(value, Integer)
        End Set
    End Property
    
    ''' <summary>
    ''' Total_score is read as stored. Nothing here derives Burden_amount, Demand_amount or any
    ''' other amount from it, so changing the score leaves every amount column as it was.
    ''' </summary>
    Public Property Total_score As Integer
        Get
            ' Example: a stored 350 returns 350. The two conversions neither scale nor round a
            ' value that is already an Integer.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Total_scoreColumn), Integer), Integer)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Total_scoreColumn) = CType(value, Integer)
        End Set
    End Property
    
    Public Property Burden_amount As Decimal
        Get
            ' The amount comes back exactly as stored, with no rounding or scaling in this
            ' accessor. A null amount throws rather than reading as zero, so any sum over rows has
            ' to test or skip null amounts.
            Return CType(Me(m_Account_insurance_search_viewTable.Burden_amountColumn), Decimal)
        End Get
        Set
            ' The Decimal keeps its scale when stored, so 1500 and 1500.00 are each kept as given.
            ' Any rounding to a currency unit has to happen before this call.
            Me(m_Account_insurance_search_viewTable.Burden_amountColumn) = CType(value, Decimal)
        End Set
    End Property
    
    ''' <summary>
    ''' Insurance_combi_id is a stored Integer with no lookup behind it. Reading it does not confirm
    ''' that a matching record exists anywhere.
    ''' </summary>
    Public Property Insurance_combi_id As Integer
        Get
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Insurance_combi_idColumn), Integer), Integer)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Insurance_combi_idColumn) = CType(value, Integer)
        End Set
    End Property
    
    ''' <summary>
    ''' Burden_rate is an Integer, so a rate held as 30 reads as 30, not 0.3. This accessor applies
    ''' no percentage scaling, and Burden_amount is not computed from it here.
    ''' </summary>
    Public Property Burden_rate As Integer
        Get
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Burden_rateColumn), Integer), Integer)
        End Get
        Set
            ' Writing the rate leaves Burden_amount, Demand_amount and the other amounts
            ' untouched, so they keep matching the old rate until they are set too.
            Me(m_Account_insurance_search_viewTable.Burden_rateColumn) = CType(value, Integer)
        End Set
    End Property
    
    ''' <summary>
    ''' No_demand_amount, Demand_amount, No_demand_recovery and Outstanding_recovery are separate
    ''' stored Decimals. This row keeps no sum or balance among them.
    ''' </summary>
    Public Property No_demand_amount As Decimal
        Get
            ' Example: a stored 2400.0 returns 2400.0 with its one decimal place, because unboxing
            ' a Decimal keeps its scale.
            Return CType(Me(m_Account_insurance_search_viewTable.No_demand_amountColumn), Decimal)
        End Get
        Set
            ' Like every typed setter here, this one fails with DeletedRowInaccessibleException on
            ' a Deleted row. The amount can change only while the row still has a current version.
            Me(m_Account_insurance_search_viewTable.No_demand_amountColumn) = CType(value, Decimal)
        End Set
    End Property
    
    ''' <summary>
    ''' Each of the three numbered own-expense slots has an id, a name, an amount and a no-tax flag,
    ''' twelve columns in all. Each is its own column, so setting or clearing one member of a slot
    ''' leaves the other three as they were.
    ''' </summary>
    Public Property Own_expense_item_id1 As Integer
        Get
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Own_expense_item_id1Column), Integer), Integer)
        End Get
        Set
            ' Assigning a new item id does not replace Own_expense_item_name1. The matching name
            ' has to be set in a separate call.
            Me(m_Account_insurance_search_viewTable.Own_expense_item_id1Column) = CType(value, Integer)
        End Set
    End Property
    
    Public Property Own_expense_item_name1 As String
        Get
            ' The item name is stored text and is not looked up from Own_expense_item_id1, so the
            ' two can refer to different items if only one was updated.
            Return CType(Me(m_Account_insurance_search_viewTable.Own_expense_item_name1Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Own_expense_item_name1Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Own_expense1 is the amount for slot 1. Writing it changes none of Total_own_expense_at,
    ''' Total_own_expense_tax or Total_own_expense.
    ''' </summary>
    Public Property Own_expense1 As Decimal
        Get
            ' Reading the amount does not consult Own_expense_no_tax_flag1. This row applies no
            ' adjustment to the amount based on that flag.
            Return CType(Me(m_Account_insurance_search_viewTable.Own_expense1Column), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Own_expense1Column) = CType(value, Decimal)
        End Set
    End Property
    
    Public Property Own_expense_no_tax_flag1 As Boolean
        Get
            ' A Boolean flag column has three states: True, False and DBNull. The getter throws on
            ' DBNull, so an unset flag can only be told apart from False by
            ' IsOwn_expense_no_tax_flag1ColumnNull.
            Return CType(Me(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag1Column), Boolean)
        End Get
        Set
            ' Assigning False stores a real value, so afterwards
            ' IsOwn_expense_no_tax_flag1ColumnNull returns False. Only
            ' SetOwn_expense_no_tax_flag1ColumnNull brings back the unset state.
            Me(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag1Column) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' Slot 2 uses the same layout as slot 1. Nothing requires slot 1 to be filled first, so a row
    ''' may hold values in slot 2 while slot 1 is null.
    ''' </summary>
    Public Property Own_expense_item_id2 As Integer
        Get
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Own_expense_item_id2Column), Integer), Integer)
        End Get
        Set
            ' Changing the id in slot 2 does not move or copy anything between slots. Each slot's
            ' columns are addressed only by their own DataColumn objects.
            Me(m_Account_insurance_search_viewTable.Own_expense_item_id2Column) = CType(value, Integer)
        End Set
    End Property
    
    Public Property Own_expense_item_name2 As String
        Get
            ' Item name 2 has no tie to Own_expense_item_id2 beyond sitting in the same row. It
            ' stays as stored when the id changes.
            Return CType(Me(m_Account_insurance_search_viewTable.Own_expense_item_name2Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Own_expense_item_name2Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Own_expense2 goes through the same Decimal conversion as Own_expense1. A stored value of
    ''' another numeric type would be converted by Visual Basic rules rather than rejected.
    ''' </summary>
    Public Property Own_expense2 As Decimal
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Own_expense2Column), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Own_expense2Column) = CType(value, Decimal)
        End Set
    End Property
    
    Public Property Own_expense_no_tax_flag2 As Boolean
        Get
            ' Visual Basic Boolean conversion applies here. A stored 0 gives False, and any other
            ' number, such as 1 or -1, gives True.
            Return CType(Me(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag2Column), Boolean)
        End Get
        Set
            ' Setting the slot 2 flag has no effect on the flags of slots 1 and 3, or on any
            ' total.
            Me(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag2Column) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' Slot 3 is the last slot the row exposes. There is no accessor for a fourth item, so a row
    ''' cannot carry a fourth own-expense entry through this class.
    ''' </summary>
    Public Property Own_expense_item_id3 As Integer
        Get
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Own_expense_item_id3Column), Integer), Integer)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Own_expense_item_id3Column) = CType(value, Integer)
        End Set
    End Property
    
    Public Property Own_expense_item_name3 As String
        Get
            ' As in the other slots, a null name throws here even when Own_expense_item_id3 holds
            ' a value. The null checks have to be done per column.
            Return CType(Me(m_Account_insurance_search_viewTable.Own_expense_item_name3Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Own_expense_item_name3Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Own_expense3 As Decimal
        Get
            ' Example: a stored 800.00 returns 800.00. With Own_expense3ColumnNull True, the
            ' getter throws even though slots 1 and 2 may be filled.
            Return CType(Me(m_Account_insurance_search_viewTable.Own_expense3Column), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Own_expense3Column) = CType(value, Decimal)
        End Set
    End Property
    
    Public Property Own_expense_no_tax_flag3 As Boolean
        Get
            ' The slot 3 flag has three states like the others: True, False and DBNull. Only
            ' IsOwn_expense_no_tax_flag3ColumnNull tells the unset state apart from False.
            Return CType(Me(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag3Column), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag3Column) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' The three totals are stored columns, and this row never computes them. Nothing here sums
    ''' Own_expense1 to Own_expense3 or checks that the totals agree with the items or with each
    ''' other.
    ''' </summary>
    Public Property Total_own_expense_at As Decimal
        Get
            ' Example: a stored 3000.00 returns 3000.00. A null total throws even when all three
            ' item amounts are present, because the getter does not fall back to them.
            Return CType(Me(m_Account_insurance_search_viewTable.Total_own_expense_atColumn), Decimal)
        End Get
        Set
            ' Writing this total leaves Total_own_expense_tax and Total_own_expense as they were,
            ' so values that are meant to match must be set in separate calls.
            Me(m_Account_insurance_search_viewTable.Total_own_expense_atColumn) = CType(value, Decimal)
        End Set
    End Property
    
    Public Property Total_own_expense_tax As Decimal
        Get
            ' The tax total is a stored Decimal, read back with no rate applied and no rounding in
            ' this accessor.
            Return CType(Me(m_Account_insurance_search_viewTable.Total_own_expense_taxColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Total_own_expense_taxColumn) = CType(value, Decimal)
        End Set
    End Property
    
    Public Property Total_own_expense As Decimal
        Get
            ' Total_own_expense is returned exactly as stored. It is not the sum of
            ' Total_own_expense_at and Total_own_expense_tax unless the stored values happen to
            ' agree.
            Return CType(Me(m_Account_insurance_search_viewTable.Total_own_expenseColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Total_own_expenseColumn) = CType(value, Decimal)
        End Set
    End Property
    
    ''' <summary>
    ''' Remarks is free text, and this class adds no length or content rules. Any limit comes from
    ''' the DataColumn's MaxLength.
    ''' </summary>
    Public Property Remarks As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.RemarksColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.RemarksColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Demand_amount is a stored Decimal, not derived here from Total_score, Burden_rate or
    ''' Burden_amount.
    ''' </summary>
    Public Property Demand_amount As Decimal
        Get
            ' Example: a stored 7000 returns 7000. The getter returns the stored value only and
            ' does not add No_demand_amount.
            Return CType(Me(m_Account_insurance_search_viewTable.Demand_amountColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Demand_amountColumn) = CType(value, Decimal)
        End Set
    End Property
    
    ''' <summary>
    ''' No_demand_recovery and Outstanding_recovery are stored independently of No_demand_amount and
    ''' Outstanding_amount. Writing one never adjusts the other.
    ''' </summary>
    Public Property No_demand_recovery As Decimal
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.No_demand_recoveryColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.No_demand_recoveryColumn) = CType(value, Decimal)
        End Set
    End Property
    
    Public Property Outstanding_recovery As Decimal
        Get
            ' A negative stored value is returned unchanged. This accessor applies no lower bound.
            Return CType(Me(m_Account_insurance_search_viewTable.Outstanding_recoveryColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Outstanding_recoveryColumn) = CType(value, Decimal)
        End Set
    End Property
    
    ''' <summary>
    ''' Total_receipt_amount is read as stored. This row does not check it against Cash_amount,
    ''' Bank_amount and Total_card_amount, or against Outstanding_amount.
    ''' </summary>
    Public Property Total_receipt_amount As Decimal
        Get
            ' Example: with Cash_amount 3000, Bank_amount 0 and Total_card_amount 2000, this
            ' getter does not return 5000 on its own. It returns whatever was stored, or throws if
            ' that is DBNull.
            Return CType(Me(m_Account_insurance_search_viewTable.Total_receipt_amountColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Total_receipt_amountColumn) = CType(value, Decimal)
        End Set
    End Property
    
    ''' <summary>
    ''' Cash_amount sits beside Bank_amount and Total_card_amount as three stored Decimals. Writing
    ''' any one of them does not touch Total_receipt_amount or Outstanding_amount.
    ''' </summary>
    Public Property Cash_amount As Decimal
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Cash_amountColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Cash_amountColumn) = CType(value, Decimal)
        End Set
    End Property
    
    Public Property Bank_amount As Decimal
        Get
            ' A null Bank_amount throws here rather than reading as 0, so adding the three amounts
            ' needs a null test on each one.
            Return CType(Me(m_Account_insurance_search_viewTable.Bank_amountColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Bank_amountColumn) = CType(value, Decimal)
        End Set
    End Property
    
    ''' <summary>
    ''' Total_card_amount is a single stored Decimal. The row has no per-card breakdown that it is
    ''' built from.
    ''' </summary>
    Public Property Total_card_amount As Decimal
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Total_card_amountColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Total_card_amountColumn) = CType(value, Decimal)
        End Set
    End Property
    
    Public Property Outstanding_amount As Decimal
        Get
            ' Outstanding_amount is read as stored. A value below zero is not rejected or clamped
            ' here.
            Return CType(Me(m_Account_insurance_search_viewTable.Outstanding_amountColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Outstanding_amountColumn) = CType(value, Decimal)
        End Set
    End Property
    
    Public Property Total_payment_amount As Decimal
        Get
            ' Total_payment_amount is not recomputed from Total_receipt_amount or any other amount
            ' in this row.
            Return CType(Me(m_Account_insurance_search_viewTable.Total_payment_amountColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Total_payment_amountColumn) = CType(value, Decimal)
        End Set
    End Property
    
    ''' <summary>
    ''' Patient_name_kana is stored separately from Patient_name. The row neither generates one from
    ''' the other nor checks that they match.
    ''' </summary>
    Public Property Patient_name_kana As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Patient_name_kanaColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Patient_name_kanaColumn) = CType(value, String)
        End Set
    End Property
    
    Public Property Marriage_flag As Boolean
        Get
            ' Marriage_flag does not govern Birth_name. A row can hold a Birth_name with the flag
            ' False or null, and clearing the flag leaves Birth_name as it is.
            Return CType(Me(m_Account_insurance_search_viewTable.Marriage_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Marriage_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    Public Property Birth_name As String
        Get
            ' Birth_name is plain stored text. Reading it does not consult Marriage_flag.
            Return CType(Me(m_Account_insurance_search_viewTable.Birth_nameColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Birth_nameColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Receipt_name is read and written independently of Patient_name. This row does not fill it
    ''' from the patient's name when it is null.
    ''' </summary>
    Public Property Receipt_name As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Receipt_nameColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Receipt_nameColumn) = CType(value, String)
        End Set
    End Property
    
    Public Property Sex_kbn As FENDAZA.Common.Enums.Sex
        Get
            ' The stored value is converted to Integer first and then to the enum. .NET enums
            ' accept any Integer, so a stored number with no matching Sex member comes back as
            ' that number instead of failing. DBNull throws in the first conversion.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Sex_kbnColumn), Integer), FENDAZA.Common.Enums.Sex)
        End Get
        Set
            ' Unlike the other setters, this one assigns the enum without a CType, so any
            ' conversion is left to the column's data type. The getter reads back through Integer,
            ' so either stored form converts back.
            Me(m_Account_insurance_search_viewTable.Sex_kbnColumn) = value
        End Set
    End Property
    
    Public Property Birth_date As Date
        Get
            ' Birth_date keeps whatever time part was stored, and reading it does not update Age.
            Return CType(Me(m_Account_insurance_search_viewTable.Birth_dateColumn), Date)
        End Get
        Set
            ' Writing Birth_date does not recompute Age. After this call the two columns can
            ' disagree until Age is set as well.
            Me(m_Account_insurance_search_viewTable.Birth_dateColumn) = CType(value, Date)
        End Set
    End Property
    
    Public Property Age As Integer
        Get
            ' This getter converts only once, unlike the other Integer getters, and the result is
            ' the same. Age is read as stored and is not derived from Birth_date here. Changing
            ' one does not update the other.
            Return CType(Me(m_Account_insurance_search_viewTable.AgeColumn), Integer)
        End Get
        Set
            ' Example: setting Age to 40 changes only AgeColumn. Birth_date keeps its previous
            ' value, so the pair is only consistent if the caller sets both.
            Me(m_Account_insurance_search_viewTable.AgeColumn) = CType(value, Integer)
        End Set
    End Property
    
    ''' <summary>
    ''' Home_phone is stored text with no format checks. The same number written with and without
    ''' separators is held as two different strings.
    ''' </summary>
    Public Property Home_phone As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Home_phoneColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Home_phoneColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Contactable_home_phone_flag is independent of Home_phone. The flag can be True while
    ''' Home_phone is null, so a caller relying on the flag still has to test
    ''' IsHome_phoneColumnNull.
    ''' </summary>
    Public Property Contactable_home_phone_flag As Boolean
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Contactable_home_phone_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Contactable_home_phone_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' Mobile_phone follows the same rules as Home_phone: stored text, no normalising, null only
    ''' when DBNull is stored.
    ''' </summary>
    Public Property Mobile_phone As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Mobile_phoneColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Mobile_phoneColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' This flag is separate from Mobile_phone and from Contactable_home_phone_flag. Setting one
    ''' contact flag changes no other.
    ''' </summary>
    Public Property Contactable_mobile_phone_flag As Boolean
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Contactable_mobile_phone_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Contactable_mobile_phone_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' Fax is stored text. Nothing here checks it against Home_phone or Mobile_phone.
    ''' </summary>
    Public Property Fax As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.FaxColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.FaxColumn) = CType(value, String)
        End Set
    End Property
    
    Public Property Contactable_fax_flag As Boolean
        Get
            ' The fax flag is read with Visual Basic Boolean conversion, so a stored nonzero
            ' number reads as True. DBNull throws rather than reading as False.
            Return CType(Me(m_Account_insurance_search_viewTable.Contactable_fax_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Contactable_fax_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    Public Property Call_by_kbn As FENDAZA.Common.Enums.CallBy
        Get
            ' This is the same read path as Sex_kbn. An undefined stored number yields an
            ' undefined CallBy value, and DBNull throws.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Call_by_kbnColumn), Integer), FENDAZA.Common.Enums.CallBy)
        End Get
        Set
            ' The enum is assigned without a CType. The getter's Integer step reads it back either
            ' way.
            Me(m_Account_insurance_search_viewTable.Call_by_kbnColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Call_by_memo is independent of Call_by_kbn. The memo is neither required nor cleared by any
    ''' value of the enum column.
    ''' </summary>
    Public Property Call_by_memo As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Call_by_memoColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Call_by_memoColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Mail_personal is stored text. This class does no address format check on it.
    ''' </summary>
    Public Property Mail_personal As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Mail_personalColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Mail_personalColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Mail_personal_allowed_flag is not tied to Mail_personal. It can be True while Mail_personal
    ''' is null, and clearing one does not clear the other.
    ''' </summary>
    Public Property Mail_personal_allowed_flag As Boolean
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Mail_personal_allowed_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Mail_personal_allowed_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' Mail_mobile follows the same rules as Mail_personal and is stored separately from it.
    ''' </summary>
    Public Property Mail_mobile As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Mail_mobileColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Mail_mobileColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Mail_mobile_allowed_flag is independent of Mail_mobile and of Mail_personal_allowed_flag.
    ''' </summary>
    Public Property Mail_mobile_allowed_flag As Boolean
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Mail_mobile_allowed_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Mail_mobile_allowed_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' Zip_code_home is typed String, so any leading zeros are kept exactly as stored. No numeric
    ''' conversion is applied.
    ''' </summary>
    Public Property Zip_code_home As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Zip_code_homeColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Zip_code_homeColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Address_home1 and Address_home2 are two separate text columns. Nothing splits or joins a
    ''' value between them.
    ''' </summary>
    Public Property Address_home1 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Address_home1Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Address_home1Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Address_home2 As String
        Get
            ' A null Address_home2 throws even when Address_home1 is set, so the two lines need
            ' separate null tests before they are joined for display.
            Return CType(Me(m_Account_insurance_search_viewTable.Address_home2Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Address_home2Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Dm_home_flag is stored apart from the home address columns. It can be True while every
    ''' address column is null.
    ''' </summary>
    Public Property Dm_home_flag As Boolean
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Dm_home_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Dm_home_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' The Other_name, Zip_code_other, Address_other1, Address_other2 and Dm_other_flag group
    ''' mirrors the home group. No accessor copies between the two groups or picks one over the
    ''' other.
    ''' </summary>
    Public Property Other_name As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Other_nameColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Other_nameColumn) = CType(value, String)
        End Set
    End Property
    
    Public Property Zip_code_other As String
        Get
            ' Zip_code_other is stored text, read without format checks, like Zip_code_home.
            Return CType(Me(m_Account_insurance_search_viewTable.Zip_code_otherColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Zip_code_otherColumn) = CType(value, String)
        End Set
    End Property
    
    Public Property Address_other1 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Address_other1Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Address_other1Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Address_other2 As String
        Get
            ' Address_other2 is null-tested separately from Address_other1 by
            ' IsAddress_other2ColumnNull.
            Return CType(Me(m_Account_insurance_search_viewTable.Address_other2Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Address_other2Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Dm_other_flag As Boolean
        Get
            ' Dm_other_flag and Dm_home_flag are independent. Both can be True, both False, or
            ' either null.
            Return CType(Me(m_Account_insurance_search_viewTable.Dm_other_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Dm_other_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' First_visit_date has the same rule as the other Date columns. An unset date throws rather
    ''' than reading as a default, so IsFirst_visit_dateColumnNull must gate any comparison.
    ''' </summary>
    Public Property First_visit_date As Date
        Get
            ' Example: a stored first-visit date at 10:30 reads back with 10:30 attached. Code
            ' comparing it with Examination_date sees the time parts too.
            Return CType(Me(m_Account_insurance_search_viewTable.First_visit_dateColumn), Date)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.First_visit_dateColumn) = CType(value, Date)
        End Set
    End Property
    
    Public Property Precautions As String
        Get
            ' Precautions is free text with no length check in this class. Any limit is the
            ' DataColumn's MaxLength.
            Return CType(Me(m_Account_insurance_search_viewTable.PrecautionsColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.PrecautionsColumn) = CType(value, String)
        End Set
    End Property
    
    Public Property Occupation_name As String
        Get
            ' Occupation_name is stored text, not looked up from any code in this row.
            Return CType(Me(m_Account_insurance_search_viewTable.Occupation_nameColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Occupation_nameColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing in this row keeps Death_flag and Death_date consistent. Each has its own getter,
    ''' setter, null check and clear, so a row can carry a date with the flag False or null.
    ''' </summary>
    Public Property Death_flag As Boolean
        Get
            ' A Death_flag of False is a stored value and is not the same as an unset flag.
            ' IsDeath_flagColumnNull tells the two apart.
            Return CType(Me(m_Account_insurance_search_viewTable.Death_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Death_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    Public Property Death_date As Date
        Get
            ' Death_date is read without consulting Death_flag, so it may return a date while the
            ' flag is False.
            Return CType(Me(m_Account_insurance_search_viewTable.Death_dateColumn), Date)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Death_dateColumn) = CType(value, Date)
        End Set
    End Property
    
    ''' <summary>
    ''' Point_member_flag has no companion columns in this row. Its value is read and written on its
    ''' own.
    ''' </summary>
    Public Property Point_member_flag As Boolean
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Point_member_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Point_member_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' Introduce_name is stored text. It is not tied to any id column in this row.
    ''' </summary>
    Public Property Introduce_name As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Introduce_nameColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Introduce_nameColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Special_name1, Special_name2 and Special_name3 are three independent text columns. Filling
    ''' one does not require or shift the others.
    ''' </summary>
    Public Property Special_name1 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Special_name1Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Special_name1Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Special_name2 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Special_name2Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Special_name2Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Special_name3 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Special_name3Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Special_name3Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Height is a stored Decimal with no unit conversion or range check. Example: a stored 170.5
    ''' returns 170.5.
    ''' </summary>
    Public Property Height As Decimal
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.HeightColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.HeightColumn) = CType(value, Decimal)
        End Set
    End Property
    
    ''' <summary>
    ''' Weight follows the same rule as Height and is not checked against it. A null Weight throws
    ''' even when Height is set.
    ''' </summary>
    Public Property Weight As Decimal
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.WeightColumn), Decimal)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.WeightColumn) = CType(value, Decimal)
        End Set
    End Property
    
    Public Property Blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway
        Get
            ' This is the same read path as Sex_kbn. A stored number outside BloodRhway comes back
            ' unchanged, and DBNull throws.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Blood_rhway_kbnColumn), Integer), FENDAZA.Common.Enums.BloodRhway)
        End Get
        Set
            ' The enum is assigned without a CType. The getter's Integer step reads it back either
            ' way.
            Me(m_Account_insurance_search_viewTable.Blood_rhway_kbnColumn) = value
        End Set
    End Property
    
    Public Property Blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway
        Get
            ' This is the same read path as Sex_kbn. A stored number outside BloodAbway comes back
            ' unchanged, and DBNull throws.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Blood_abway_kbnColumn), Integer), FENDAZA.Common.Enums.BloodAbway)
        End Get
        Set
            ' The enum is assigned without a CType. The getter's Integer step reads it back either
            ' way.
            Me(m_Account_insurance_search_viewTable.Blood_abway_kbnColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Smoking_flag and Smoking_detail are independent columns. This row does not clear or require
    ''' the detail based on the flag. The same holds for Drinking_flag and Drinking_detail.
    ''' </summary>
    Public Property Smoking_flag As Boolean
        Get
            ' The smoking flag is read with Visual Basic Boolean conversion. DBNull throws rather
            ' than reading as False, so an unanswered flag needs IsSmoking_flagColumnNull.
            Return CType(Me(m_Account_insurance_search_viewTable.Smoking_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Smoking_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' Smoking_detail can hold text while Smoking_flag is False or null. The row does not clear it
    ''' when the flag changes.
    ''' </summary>
    Public Property Smoking_detail As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Smoking_detailColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Smoking_detailColumn) = CType(value, String)
        End Set
    End Property
    
    Public Property Drinking_flag As Boolean
        Get
            ' Drinking_flag follows the same three-state rule as Smoking_flag, and the two flags
            ' are independent.
            Return CType(Me(m_Account_insurance_search_viewTable.Drinking_flagColumn), Boolean)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Drinking_flagColumn) = CType(value, Boolean)
        End Set
    End Property
    
    ''' <summary>
    ''' Drinking_detail is stored text that stays as it is when Drinking_flag is written.
    ''' </summary>
    Public Property Drinking_detail As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Drinking_detailColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Drinking_detailColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Infection_name1 to Infection_name3 are three independent slots. A row may fill slot 2 while
    ''' slot 1 is null, so each slot needs its own null test.
    ''' </summary>
    Public Property Infection_name1 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Infection_name1Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Infection_name1Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Infection_name2 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Infection_name2Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Infection_name2Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Infection_name3 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Infection_name3Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Infection_name3Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Allergy_name1 to Allergy_name3 follow the same slot rule as the infection names, with a
    ''' separate null check and clear for each.
    ''' </summary>
    Public Property Allergy_name1 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Allergy_name1Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Allergy_name1Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Allergy_name2 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Allergy_name2Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Allergy_name2Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Allergy_name3 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Allergy_name3Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Allergy_name3Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Infection_remarks is stored separately from the three infection names and is not built from
    ''' them.
    ''' </summary>
    Public Property Infection_remarks As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Infection_remarksColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Infection_remarksColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Medical_history is free text. This class adds no structure or length rule to it.
    ''' </summary>
    Public Property Medical_history As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Medical_historyColumn), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Medical_historyColumn) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Other_clinic_time_1 is typed String, not Date. This row neither parses nor validates it as a
    ''' time, so any text is accepted.
    ''' </summary>
    Public Property Other_clinic_time_1 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Other_clinic_time_1Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Other_clinic_time_1Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Other_clinic_content_1 pairs by name with Other_clinic_time_1, but the two are separate
    ''' columns and either can be null alone.
    ''' </summary>
    Public Property Other_clinic_content_1 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Other_clinic_content_1Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Other_clinic_content_1Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Slot 2 of the other-clinic columns follows the same rules as slot 1. Time is held as text,
    ''' and content is stored independently of it.
    ''' </summary>
    Public Property Other_clinic_time_2 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Other_clinic_time_2Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Other_clinic_time_2Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Other_clinic_content_2 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Other_clinic_content_2Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Other_clinic_content_2Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Staff_job_name1 and Staff_name1 form a pair by name only. Each has its own setter and null
    ''' check, so one can be set without the other.
    ''' </summary>
    Public Property Staff_job_name1 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Staff_job_name1Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Staff_job_name1Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Staff_name1 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Staff_name1Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Staff_name1Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' The second staff pair is independent of the first. Nothing here keeps the two staff entries
    ''' distinct.
    ''' </summary>
    Public Property Staff_job_name2 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Staff_job_name2Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Staff_job_name2Column) = CType(value, String)
        End Set
    End Property
    
    Public Property Staff_name2 As String
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Staff_name2Column), String)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Staff_name2Column) = CType(value, String)
        End Set
    End Property
    
    ''' <summary>
    ''' Reception_date is a stored Date with its time part kept. It is not compared with
    ''' Examination_date or First_visit_date here.
    ''' </summary>
    Public Property Reception_date As Date
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Reception_dateColumn), Date)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Reception_dateColumn) = CType(value, Date)
        End Set
    End Property
    
    ''' <summary>
    ''' Patient_pconnect_id is stored as a plain Integer and is not checked against Patient_id.
    ''' </summary>
    Public Property Patient_pconnect_id As Integer
        Get
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Patient_pconnect_idColumn), Integer), Integer)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Patient_pconnect_idColumn) = CType(value, Integer)
        End Set
    End Property
    
    ''' <summary>
    ''' Patient_pconnect_create_date is a separate column from Create_date. Writing one does not
    ''' change the other.
    ''' </summary>
    Public Property Patient_pconnect_create_date As Date
        Get
            Return CType(Me(m_Account_insurance_search_viewTable.Patient_pconnect_create_dateColumn), Date)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Patient_pconnect_create_dateColumn) = CType(value, Date)
        End Set
    End Property
    
    ''' <summary>
    ''' Base_id is a stored Integer with no lookup behind it in this row.
    ''' </summary>
    Public Property Base_id As Integer
        Get
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Base_idColumn), Integer), Integer)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Base_idColumn) = CType(value, Integer)
        End Set
    End Property
    
    ''' <summary>
    ''' The audit columns Create_date, Create_user_id, Update_date and Update_user_id are plain
    ''' stored values. This row does not stamp them when other columns change.
    ''' </summary>
    Public Property Create_date As Date
        Get
            ' Create_date returns its time part as stored. A null value throws here, like every
            ' other Date getter.
            Return CType(Me(m_Account_insurance_search_viewTable.Create_dateColumn), Date)
        End Get
        Set
            ' Assigning Create_date through this setter marks an Unchanged row Modified like any
            ' other column. The audit columns get no special handling.
            Me(m_Account_insurance_search_viewTable.Create_dateColumn) = CType(value, Date)
        End Set
    End Property
    
    Public Property Create_user_id As Integer
        Get
            ' Create_user_id uses the same double Integer conversion as the other id getters. A
            ' null value throws.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Create_user_idColumn), Integer), Integer)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Create_user_idColumn) = CType(value, Integer)
        End Set
    End Property
    
    Public Property Update_date As Date
        Get
            ' Update_date does not move when other columns are written. It changes only through
            ' this setter or SetUpdate_dateColumnNull.
            Return CType(Me(m_Account_insurance_search_viewTable.Update_dateColumn), Date)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Update_dateColumn) = CType(value, Date)
        End Set
    End Property
    
    Public Property Update_user_id As Integer
        Get
            ' Update_user_id is read as stored, and no other setter in this row refreshes it.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Update_user_idColumn), Integer), Integer)
        End Get
        Set
            Me(m_Account_insurance_search_viewTable.Update_user_idColumn) = CType(value, Integer)
        End Set
    End Property
    
    Public Property Data_state As FENDAZA.Common.Enums.DataState
        Get
            ' An undefined stored number comes back as an undefined DataState rather than failing.
            ' Code comparing against DataState members should expect values that match none of
            ' them. DBNull throws.
            Return CType(CType(Me(m_Account_insurance_search_viewTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
        End Get
        Set
            ' The enum is assigned without a CType. The getter's Integer step reads it back either
            ' way.
            Me(m_Account_insurance_search_viewTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsAccount_insurance_idColumnNull() As Boolean
        ' This returns True when the column holds DBNull. Every typed getter in this class throws
        ' on DBNull, so this check and its siblings are the only null-safe way to read an optional
        ' column.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Account_insurance_idColumn)
    End Function
    
    ''' <summary>
    ''' IsNull reads the row's default version, the same one the getters use. On a Deleted row it
    ''' throws DeletedRowInaccessibleException instead of returning True or False.
    ''' </summary>
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Patient_idColumn)
    End Function
    
    Public Function IsMedical_noColumnNull() As Boolean
        ' Medical_no is null only when DBNull is stored. Any string, even one of spaces only,
        ' makes this return False.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Medical_noColumn)
    End Function
    
    Public Function IsPatient_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Patient_nameColumn)
    End Function
    
    Public Function IsExamination_dateColumnNull() As Boolean
        ' For Date columns this is the only way to tell an unset date apart, since the getter has
        ' no default to return.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Examination_dateColumn)
    End Function
    
    Public Function IsTreatment_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Treatment_user_idColumn)
    End Function
    
    Public Function IsTreatment_user_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Treatment_user_nameColumn)
    End Function
    
    Public Function IsSeqColumnNull() As Boolean
        ' Example: after SetSeqColumnNull this returns True, and after Seq = 1 it returns False
        ' again.
        Return Me.IsNull(m_Account_insurance_search_viewTable.SeqColumn)
    End Function
    
    Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Division_receipt_sum_idColumn)
    End Function
    
    Public Function IsTotal_scoreColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Total_scoreColumn)
    End Function
    
    Public Function IsBurden_amountColumnNull() As Boolean
        ' Test this before adding Burden_amount into a sum. Otherwise a single null row makes the
        ' getter throw and ends the whole loop.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Burden_amountColumn)
    End Function
    
    Public Function IsInsurance_combi_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Insurance_combi_idColumn)
    End Function
    
    Public Function IsBurden_rateColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Burden_rateColumn)
    End Function
    
    Public Function IsNo_demand_amountColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.No_demand_amountColumn)
    End Function
    
    Public Function IsOwn_expense_item_id1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense_item_id1Column)
    End Function
    
    Public Function IsOwn_expense_item_name1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense_item_name1Column)
    End Function
    
    Public Function IsOwn_expense1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense1Column)
    End Function
    
    Public Function IsOwn_expense_no_tax_flag1ColumnNull() As Boolean
        ' True here means the slot 1 no-tax flag was never set or was cleared. It is not the same
        ' as the flag being False.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag1Column)
    End Function
    
    Public Function IsOwn_expense_item_id2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense_item_id2Column)
    End Function
    
    Public Function IsOwn_expense_item_name2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense_item_name2Column)
    End Function
    
    Public Function IsOwn_expense2ColumnNull() As Boolean
        ' Each slot has its own null check, so a null Own_expense2 says nothing about Own_expense1
        ' or Own_expense3.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense2Column)
    End Function
    
    Public Function IsOwn_expense_no_tax_flag2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag2Column)
    End Function
    
    Public Function IsOwn_expense_item_id3ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense_item_id3Column)
    End Function
    
    Public Function IsOwn_expense_item_name3ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense_item_name3Column)
    End Function
    
    Public Function IsOwn_expense3ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense3Column)
    End Function
    
    Public Function IsOwn_expense_no_tax_flag3ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag3Column)
    End Function
    
    Public Function IsTotal_own_expense_atColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Total_own_expense_atColumn)
    End Function
    
    Public Function IsTotal_own_expense_taxColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Total_own_expense_taxColumn)
    End Function
    
    ''' <summary>
    ''' This tests only Total_own_expenseColumn. It returns False even when Total_own_expense_at or
    ''' Total_own_expense_tax is null.
    ''' </summary>
    Public Function IsTotal_own_expenseColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Total_own_expenseColumn)
    End Function
    
    Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.RemarksColumn)
    End Function
    
    Public Function IsDemand_amountColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Demand_amountColumn)
    End Function
    
    Public Function IsNo_demand_recoveryColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.No_demand_recoveryColumn)
    End Function
    
    Public Function IsOutstanding_recoveryColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Outstanding_recoveryColumn)
    End Function
    
    Public Function IsTotal_receipt_amountColumnNull() As Boolean
        ' A non-null Total_receipt_amount does not imply that Cash_amount, Bank_amount or
        ' Total_card_amount are non-null. Each has its own check.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Total_receipt_amountColumn)
    End Function
    
    Public Function IsCash_amountColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Cash_amountColumn)
    End Function
    
    Public Function IsBank_amountColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Bank_amountColumn)
    End Function
    
    Public Function IsTotal_card_amountColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Total_card_amountColumn)
    End Function
    
    Public Function IsOutstanding_amountColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Outstanding_amountColumn)
    End Function
    
    Public Function IsTotal_payment_amountColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Total_payment_amountColumn)
    End Function
    
    Public Function IsPatient_name_kanaColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Patient_name_kanaColumn)
    End Function
    
    Public Function IsMarriage_flagColumnNull() As Boolean
        ' This tells an unset marriage flag apart from False. It says nothing about whether
        ' Birth_name is set.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Marriage_flagColumn)
    End Function
    
    Public Function IsBirth_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Birth_nameColumn)
    End Function
    
    Public Function IsReceipt_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Receipt_nameColumn)
    End Function
    
    ''' <summary>
    ''' This reports True only for DBNull. A stored number that matches no Sex member is not null,
    ''' so this check passes and the getter returns the undefined value.
    ''' </summary>
    Public Function IsSex_kbnColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Sex_kbnColumn)
    End Function
    
    Public Function IsBirth_dateColumnNull() As Boolean
        ' A non-null Birth_date does not make Age non-null. IsAgeColumnNull has to be tested
        ' separately.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Birth_dateColumn)
    End Function
    
    Public Function IsAgeColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.AgeColumn)
    End Function
    
    Public Function IsHome_phoneColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Home_phoneColumn)
    End Function
    
    Public Function IsContactable_home_phone_flagColumnNull() As Boolean
        ' This checks only the flag column. Home_phone can still be null when this returns False.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Contactable_home_phone_flagColumn)
    End Function
    
    Public Function IsMobile_phoneColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Mobile_phoneColumn)
    End Function
    
    Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Contactable_mobile_phone_flagColumn)
    End Function
    
    Public Function IsFaxColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.FaxColumn)
    End Function
    
    Public Function IsContactable_fax_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Contactable_fax_flagColumn)
    End Function
    
    Public Function IsCall_by_kbnColumnNull() As Boolean
        ' Like IsSex_kbnColumnNull, this returns False for a stored number that matches no CallBy
        ' member, so a passing check does not make the value a defined enum member.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Call_by_kbnColumn)
    End Function
    
    Public Function IsCall_by_memoColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Call_by_memoColumn)
    End Function
    
    Public Function IsMail_personalColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Mail_personalColumn)
    End Function
    
    Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
        ' The permission flag and Mail_personal are checked separately. A True flag with a null
        ' address passes this test.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Mail_personal_allowed_flagColumn)
    End Function
    
    Public Function IsMail_mobileColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Mail_mobileColumn)
    End Function
    
    Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Mail_mobile_allowed_flagColumn)
    End Function
    
    Public Function IsZip_code_homeColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Zip_code_homeColumn)
    End Function
    
    Public Function IsAddress_home1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Address_home1Column)
    End Function
    
    Public Function IsAddress_home2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Address_home2Column)
    End Function
    
    Public Function IsDm_home_flagColumnNull() As Boolean
        ' Checks only the flag column. The home address lines have their own null checks.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Dm_home_flagColumn)
    End Function
    
    Public Function IsOther_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Other_nameColumn)
    End Function
    
    Public Function IsZip_code_otherColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Zip_code_otherColumn)
    End Function
    
    Public Function IsAddress_other1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Address_other1Column)
    End Function
    
    Public Function IsAddress_other2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Address_other2Column)
    End Function
    
    Public Function IsDm_other_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Dm_other_flagColumn)
    End Function
    
    Public Function IsFirst_visit_dateColumnNull() As Boolean
        ' Test this before comparing First_visit_date with any other date, because the getter
        ' throws on DBNull instead of returning a default.
        Return Me.IsNull(m_Account_insurance_search_viewTable.First_visit_dateColumn)
    End Function
    
    Public Function IsPrecautionsColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.PrecautionsColumn)
    End Function
    
    Public Function IsOccupation_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Occupation_nameColumn)
    End Function
    
    ''' <summary>
    ''' This check is independent of IsDeath_dateColumnNull. Either column can be null while the
    ''' other holds a value.
    ''' </summary>
    Public Function IsDeath_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Death_flagColumn)
    End Function
    
    Public Function IsDeath_dateColumnNull() As Boolean
        ' A False result only means a date is stored. Death_flag may still be False or null.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Death_dateColumn)
    End Function
    
    Public Function IsPoint_member_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Point_member_flagColumn)
    End Function
    
    Public Function IsIntroduce_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Introduce_nameColumn)
    End Function
    
    Public Function IsSpecial_name1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Special_name1Column)
    End Function
    
    Public Function IsSpecial_name2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Special_name2Column)
    End Function
    
    Public Function IsSpecial_name3ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Special_name3Column)
    End Function
    
    Public Function IsHeightColumnNull() As Boolean
        ' Height and Weight are null-tested separately. A row can have one without the other.
        Return Me.IsNull(m_Account_insurance_search_viewTable.HeightColumn)
    End Function
    
    Public Function IsWeightColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.WeightColumn)
    End Function
    
    Public Function IsBlood_rhway_kbnColumnNull() As Boolean
        ' Returns False for any stored number, including one outside BloodRhway. Only DBNull
        ' counts as null.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Blood_rhway_kbnColumn)
    End Function
    
    Public Function IsBlood_abway_kbnColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Blood_abway_kbnColumn)
    End Function
    
    Public Function IsSmoking_flagColumnNull() As Boolean
        ' The smoking flag and Smoking_detail have separate null checks, so detail text can exist
        ' while this returns True.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Smoking_flagColumn)
    End Function
    
    Public Function IsSmoking_detailColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Smoking_detailColumn)
    End Function
    
    Public Function IsDrinking_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Drinking_flagColumn)
    End Function
    
    Public Function IsDrinking_detailColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Drinking_detailColumn)
    End Function
    
    Public Function IsInfection_name1ColumnNull() As Boolean
        ' Each infection slot has its own check. A True here for slot 1 does not mean slots 2 and
        ' 3 are empty.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Infection_name1Column)
    End Function
    
    Public Function IsInfection_name2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Infection_name2Column)
    End Function
    
    Public Function IsInfection_name3ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Infection_name3Column)
    End Function
    
    Public Function IsAllergy_name1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Allergy_name1Column)
    End Function
    
    Public Function IsAllergy_name2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Allergy_name2Column)
    End Function
    
    Public Function IsAllergy_name3ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Allergy_name3Column)
    End Function
    
    Public Function IsInfection_remarksColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Infection_remarksColumn)
    End Function
    
    Public Function IsMedical_historyColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Medical_historyColumn)
    End Function
    
    Public Function IsOther_clinic_time_1ColumnNull() As Boolean
        ' The time column is text, so this tests for DBNull only and makes no check on the text's
        ' format.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Other_clinic_time_1Column)
    End Function
    
    Public Function IsOther_clinic_content_1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Other_clinic_content_1Column)
    End Function
    
    Public Function IsOther_clinic_time_2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Other_clinic_time_2Column)
    End Function
    
    Public Function IsOther_clinic_content_2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Other_clinic_content_2Column)
    End Function
    
    Public Function IsStaff_job_name1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Staff_job_name1Column)
    End Function
    
    Public Function IsStaff_name1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Staff_name1Column)
    End Function
    
    Public Function IsStaff_job_name2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Staff_job_name2Column)
    End Function
    
    Public Function IsStaff_name2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Staff_name2Column)
    End Function
    
    Public Function IsReception_dateColumnNull() As Boolean
        ' Gate Reception_date reads with this check, like every Date getter in this row.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Reception_dateColumn)
    End Function
    
    Public Function IsPatient_pconnect_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Patient_pconnect_idColumn)
    End Function
    
    Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Patient_pconnect_create_dateColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        ' The audit columns are null-tested one by one. A set Create_date does not imply a set
        ' Create_user_id.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_insurance_search_viewTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        ' Returns False for any stored number, defined DataState member or not. Only DBNull makes
        ' it True.
        Return Me.IsNull(m_Account_insurance_search_viewTable.Data_stateColumn)
    End Function
    
    Public Sub SetAccount_insurance_idColumnNull()
        ' This writes DBNull, after which the Account_insurance_id getter throws until a value is
        ' assigned again. Like a typed setter, it raises change events and marks an Unchanged row
        ' Modified. If the table's column disallows nulls, this assignment throws
        ' NoNullAllowedException instead.
        Me(m_Account_insurance_search_viewTable.Account_insurance_idColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' After this call IsPatient_idColumnNull returns True and the Patient_id getter throws.
    ''' Medical_no and the name columns keep their values.
    ''' </summary>
    Public Sub SetPatient_idColumnNull()
        Me(m_Account_insurance_search_viewTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_noColumnNull()
        Me(m_Account_insurance_search_viewTable.Medical_noColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_nameColumnNull()
        Me(m_Account_insurance_search_viewTable.Patient_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetExamination_dateColumnNull()
        ' Clearing the examination date does not touch Reception_date or First_visit_date. Each
        ' date column is cleared on its own.
        Me(m_Account_insurance_search_viewTable.Examination_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_user_idColumnNull()
        Me(m_Account_insurance_search_viewTable.Treatment_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_user_nameColumnNull()
        Me(m_Account_insurance_search_viewTable.Treatment_user_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSeqColumnNull()
        ' After this clear, Seq is the only column changed. No other row's Seq is adjusted.
        Me(m_Account_insurance_search_viewTable.SeqColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDivision_receipt_sum_idColumnNull()
        Me(m_Account_insurance_search_viewTable.Division_receipt_sum_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_scoreColumnNull()
        Me(m_Account_insurance_search_viewTable.Total_scoreColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBurden_amountColumnNull()
        ' Clearing Burden_amount leaves Burden_rate and Total_score in place. Sums over rows then
        ' have to skip this row's amount or test it first.
        Me(m_Account_insurance_search_viewTable.Burden_amountColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurance_combi_idColumnNull()
        Me(m_Account_insurance_search_viewTable.Insurance_combi_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBurden_rateColumnNull()
        Me(m_Account_insurance_search_viewTable.Burden_rateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetNo_demand_amountColumnNull()
        Me(m_Account_insurance_search_viewTable.No_demand_amountColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_item_id1ColumnNull()
        ' Clearing the slot 1 id does not clear Own_expense_item_name1, Own_expense1 or the slot 1
        ' flag. Emptying the whole slot takes four separate calls.
        Me(m_Account_insurance_search_viewTable.Own_expense_item_id1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_item_name1ColumnNull()
        Me(m_Account_insurance_search_viewTable.Own_expense_item_name1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense1ColumnNull()
        Me(m_Account_insurance_search_viewTable.Own_expense1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_no_tax_flag1ColumnNull()
        ' This puts the slot 1 flag back into its third state, DBNull, which the getter cannot
        ' represent and throws on.
        Me(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_item_id2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Own_expense_item_id2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_item_name2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Own_expense_item_name2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Own_expense2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_no_tax_flag2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_item_id3ColumnNull()
        ' Clearing the slot 3 id leaves the rest of slot 3 and both other slots as they were.
        Me(m_Account_insurance_search_viewTable.Own_expense_item_id3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_item_name3ColumnNull()
        Me(m_Account_insurance_search_viewTable.Own_expense_item_name3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense3ColumnNull()
        Me(m_Account_insurance_search_viewTable.Own_expense3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_no_tax_flag3ColumnNull()
        Me(m_Account_insurance_search_viewTable.Own_expense_no_tax_flag3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_own_expense_atColumnNull()
        Me(m_Account_insurance_search_viewTable.Total_own_expense_atColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_own_expense_taxColumnNull()
        Me(m_Account_insurance_search_viewTable.Total_own_expense_taxColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_own_expenseColumnNull()
        ' Clearing the grand total leaves Total_own_expense_at and Total_own_expense_tax set. They
        ' are not cleared along with it.
        Me(m_Account_insurance_search_viewTable.Total_own_expenseColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRemarksColumnNull()
        Me(m_Account_insurance_search_viewTable.RemarksColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDemand_amountColumnNull()
        Me(m_Account_insurance_search_viewTable.Demand_amountColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetNo_demand_recoveryColumnNull()
        Me(m_Account_insurance_search_viewTable.No_demand_recoveryColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOutstanding_recoveryColumnNull()
        Me(m_Account_insurance_search_viewTable.Outstanding_recoveryColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_receipt_amountColumnNull()
        ' Clearing Total_receipt_amount leaves Cash_amount, Bank_amount, Total_card_amount and
        ' Outstanding_amount unchanged.
        Me(m_Account_insurance_search_viewTable.Total_receipt_amountColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCash_amountColumnNull()
        Me(m_Account_insurance_search_viewTable.Cash_amountColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBank_amountColumnNull()
        Me(m_Account_insurance_search_viewTable.Bank_amountColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_card_amountColumnNull()
        Me(m_Account_insurance_search_viewTable.Total_card_amountColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOutstanding_amountColumnNull()
        Me(m_Account_insurance_search_viewTable.Outstanding_amountColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_payment_amountColumnNull()
        Me(m_Account_insurance_search_viewTable.Total_payment_amountColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_name_kanaColumnNull()
        Me(m_Account_insurance_search_viewTable.Patient_name_kanaColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMarriage_flagColumnNull()
        ' Clearing the marriage flag leaves Birth_name unchanged.
        Me(m_Account_insurance_search_viewTable.Marriage_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBirth_nameColumnNull()
        Me(m_Account_insurance_search_viewTable.Birth_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetReceipt_nameColumnNull()
        Me(m_Account_insurance_search_viewTable.Receipt_nameColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' After this clear, the Sex_kbn getter throws until an enum value is assigned again.
    ''' </summary>
    Public Sub SetSex_kbnColumnNull()
        Me(m_Account_insurance_search_viewTable.Sex_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBirth_dateColumnNull()
        ' Clearing Birth_date does not clear Age. The Age getter keeps returning its stored
        ' number.
        Me(m_Account_insurance_search_viewTable.Birth_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAgeColumnNull()
        Me(m_Account_insurance_search_viewTable.AgeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetHome_phoneColumnNull()
        Me(m_Account_insurance_search_viewTable.Home_phoneColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetContactable_home_phone_flagColumnNull()
        ' This clears only the flag. Home_phone keeps its stored text.
        Me(m_Account_insurance_search_viewTable.Contactable_home_phone_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMobile_phoneColumnNull()
        Me(m_Account_insurance_search_viewTable.Mobile_phoneColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetContactable_mobile_phone_flagColumnNull()
        Me(m_Account_insurance_search_viewTable.Contactable_mobile_phone_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFaxColumnNull()
        Me(m_Account_insurance_search_viewTable.FaxColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetContactable_fax_flagColumnNull()
        Me(m_Account_insurance_search_viewTable.Contactable_fax_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCall_by_kbnColumnNull()
        ' After this clear, the Call_by_kbn getter throws until an enum value is assigned again.
        ' Call_by_memo is unaffected.
        Me(m_Account_insurance_search_viewTable.Call_by_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCall_by_memoColumnNull()
        Me(m_Account_insurance_search_viewTable.Call_by_memoColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMail_personalColumnNull()
        Me(m_Account_insurance_search_viewTable.Mail_personalColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMail_personal_allowed_flagColumnNull()
        ' Clearing the permission flag does not clear Mail_personal, and clearing Mail_personal
        ' does not clear this flag.
        Me(m_Account_insurance_search_viewTable.Mail_personal_allowed_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMail_mobileColumnNull()
        Me(m_Account_insurance_search_viewTable.Mail_mobileColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMail_mobile_allowed_flagColumnNull()
        Me(m_Account_insurance_search_viewTable.Mail_mobile_allowed_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetZip_code_homeColumnNull()
        Me(m_Account_insurance_search_viewTable.Zip_code_homeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress_home1ColumnNull()
        Me(m_Account_insurance_search_viewTable.Address_home1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress_home2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Address_home2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDm_home_flagColumnNull()
        ' This clears only Dm_home_flag. The home address columns keep their text.
        Me(m_Account_insurance_search_viewTable.Dm_home_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOther_nameColumnNull()
        Me(m_Account_insurance_search_viewTable.Other_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetZip_code_otherColumnNull()
        Me(m_Account_insurance_search_viewTable.Zip_code_otherColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress_other1ColumnNull()
        Me(m_Account_insurance_search_viewTable.Address_other1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress_other2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Address_other2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDm_other_flagColumnNull()
        Me(m_Account_insurance_search_viewTable.Dm_other_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetFirst_visit_dateColumnNull()
        ' After this clear, any comparison that reads First_visit_date throws until a new date is
        ' assigned or the caller tests IsFirst_visit_dateColumnNull.
        Me(m_Account_insurance_search_viewTable.First_visit_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPrecautionsColumnNull()
        Me(m_Account_insurance_search_viewTable.PrecautionsColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOccupation_nameColumnNull()
        Me(m_Account_insurance_search_viewTable.Occupation_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDeath_flagColumnNull()
        ' Clearing Death_flag does not clear Death_date. SetDeath_dateColumnNull has to be called
        ' separately to empty both.
        Me(m_Account_insurance_search_viewTable.Death_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDeath_dateColumnNull()
        ' Clearing Death_date leaves Death_flag as it was, True included.
        Me(m_Account_insurance_search_viewTable.Death_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_member_flagColumnNull()
        Me(m_Account_insurance_search_viewTable.Point_member_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetIntroduce_nameColumnNull()
        Me(m_Account_insurance_search_viewTable.Introduce_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSpecial_name1ColumnNull()
        Me(m_Account_insurance_search_viewTable.Special_name1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSpecial_name2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Special_name2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSpecial_name3ColumnNull()
        Me(m_Account_insurance_search_viewTable.Special_name3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetHeightColumnNull()
        Me(m_Account_insurance_search_viewTable.HeightColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetWeightColumnNull()
        Me(m_Account_insurance_search_viewTable.WeightColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBlood_rhway_kbnColumnNull()
        ' After this clear, the Blood_rhway_kbn getter throws until an enum value is assigned.
        ' Blood_abway_kbn is unaffected.
        Me(m_Account_insurance_search_viewTable.Blood_rhway_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBlood_abway_kbnColumnNull()
        Me(m_Account_insurance_search_viewTable.Blood_abway_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSmoking_flagColumnNull()
        ' Clearing the smoking flag leaves Smoking_detail in place.
        Me(m_Account_insurance_search_viewTable.Smoking_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSmoking_detailColumnNull()
        Me(m_Account_insurance_search_viewTable.Smoking_detailColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDrinking_flagColumnNull()
        Me(m_Account_insurance_search_viewTable.Drinking_flagColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDrinking_detailColumnNull()
        Me(m_Account_insurance_search_viewTable.Drinking_detailColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInfection_name1ColumnNull()
        ' Clearing one infection slot does not shift the remaining names into it, so slot 1 can
        ' stay empty while slots 2 and 3 hold names.
        Me(m_Account_insurance_search_viewTable.Infection_name1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInfection_name2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Infection_name2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInfection_name3ColumnNull()
        Me(m_Account_insurance_search_viewTable.Infection_name3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAllergy_name1ColumnNull()
        Me(m_Account_insurance_search_viewTable.Allergy_name1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAllergy_name2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Allergy_name2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAllergy_name3ColumnNull()
        Me(m_Account_insurance_search_viewTable.Allergy_name3Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetInfection_remarksColumnNull()
        Me(m_Account_insurance_search_viewTable.Infection_remarksColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_historyColumnNull()
        Me(m_Account_insurance_search_viewTable.Medical_historyColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOther_clinic_time_1ColumnNull()
        ' Clearing the text time for slot 1 leaves Other_clinic_content_1 as stored.
        Me(m_Account_insurance_search_viewTable.Other_clinic_time_1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOther_clinic_content_1ColumnNull()
        Me(m_Account_insurance_search_viewTable.Other_clinic_content_1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOther_clinic_time_2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Other_clinic_time_2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetOther_clinic_content_2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Other_clinic_content_2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetStaff_job_name1ColumnNull()
        ' Clearing the job name leaves Staff_name1 as stored. Each column of the pair is cleared
        ' separately.
        Me(m_Account_insurance_search_viewTable.Staff_job_name1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetStaff_name1ColumnNull()
        Me(m_Account_insurance_search_viewTable.Staff_name1Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetStaff_job_name2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Staff_job_name2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetStaff_name2ColumnNull()
        Me(m_Account_insurance_search_viewTable.Staff_name2Column) = System.Convert.DBNull
    End Sub
    
    Public Sub SetReception_dateColumnNull()
        Me(m_Account_insurance_search_viewTable.Reception_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_pconnect_idColumnNull()
        Me(m_Account_insurance_search_viewTable.Patient_pconnect_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_pconnect_create_dateColumnNull()
        ' Clearing this date leaves Patient_pconnect_id and Create_date untouched.
        Me(m_Account_insurance_search_viewTable.Patient_pconnect_create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(m_Account_insurance_search_viewTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        ' The audit columns clear one at a time. This call leaves Create_user_id, Update_date and
        ' Update_user_id as they were.
        Me(m_Account_insurance_search_viewTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(m_Account_insurance_search_viewTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(m_Account_insurance_search_viewTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        ' Clearing Update_user_id does not clear Update_date, so a row can show an update time
        ' with no user.
        Me(m_Account_insurance_search_viewTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' After this clear, the Data_state getter throws until an enum value is assigned again. Code
    ''' that branches on Data_state must test IsData_stateColumnNull first.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(m_Account_insurance_search_viewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
