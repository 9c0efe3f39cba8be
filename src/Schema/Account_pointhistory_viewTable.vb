Namespace Schema
''' <summary>
''' Typed DataTable named "Account_pointhistory_viewTable" with a fixed set of forty columns. Each
''' column's DataColumn is cached in a private field, rows are created as
''' Account_pointhistory_viewRow, and the class follows the same construction and clone sequence as
''' the account list table. The DebuggerStepThrough attribute makes the debugger step over these
''' members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_pointhistory_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Each field holds a reference to a column in this instance's Columns collection. InitClass
    ''' assigns them at construction and InitVars reassigns them after Clone. Until one of those
    ''' runs, a field is Nothing.
    ''' </summary>
    Private m_Data_kbnColumn As DataColumn
    ''' <summary>
    ''' Data_id, Patient_id, Advertise_id and Accounting_unit_id are Int32 columns. The table
    ''' declares no primary key, unique constraint or relation, so duplicate or unmatched values are
    ''' all accepted.
    ''' </summary>
    Private m_Data_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    ''' <summary>
    ''' The pay date and pay time are kept in two columns of different types, Date and String.
    ''' Nothing in the table keeps them consistent with each other.
    ''' </summary>
    Private m_Pay_dateColumn As DataColumn
    Private m_Pay_timeColumn As DataColumn
    Private m_Advertise_idColumn As DataColumn
    ''' <summary>
    ''' The Amount_total group, including its _true variants, is Decimal. The table defines no
    ''' expression columns, so it never derives a total from its parts; each value is whatever the
    ''' filler stores.
    ''' </summary>
    Private m_Amount_total_atColumn As DataColumn
    Private m_Amount_total_taxColumn As DataColumn
    Private m_Amount_totalColumn As DataColumn
    Private m_Amount_total_at_trueColumn As DataColumn
    Private m_Amount_total_tax_trueColumn As DataColumn
    Private m_Amount_total_trueColumn As DataColumn
    ''' <summary>
    ''' Course_balance_total and the deposit and receipt amounts are independent Decimal columns,
    ''' not computed from other columns.
    ''' </summary>
    Private m_Course_balance_totalColumn As DataColumn
    Private m_Amount_depositColumn As DataColumn
    Private m_Amount_receipt_uncollectColumn As DataColumn
    Private m_Amount_receipt_allColumn As DataColumn
    ''' <summary>
    ''' The cash, bank, card and deposit-appropriation amounts are separate Decimal columns, with
    ''' one column per payment channel.
    ''' </summary>
    Private m_Amount_cashColumn As DataColumn
    Private m_Amount_point_appropriationColumn As DataColumn
    Private m_Amount_bankColumn As DataColumn
    Private m_Amount_deposit_appropriation_cashColumn As DataColumn
    Private m_Amount_deposit_appropriation_bankColumn As DataColumn
    Private m_Amount_deposit_appropriation_cardColumn As DataColumn
    Private m_Amount_card_totalColumn As DataColumn
    ''' <summary>
    ''' Uncollect_payment_date is the only column besides Pay_date typed Date. With the default
    ''' AllowDBNull, it can stay DBNull on rows that have no such date.
    ''' </summary>
    Private m_Uncollect_payment_dateColumn As DataColumn
    Private m_Amount_uncollectColumn As DataColumn
    Private m_Amount_pay_allColumn As DataColumn
    ''' <summary>
    ''' Tempreg_flag is the only Boolean column. Reading it from a row where it is DBNull depends on
    ''' the row class's own null handling.
    ''' </summary>
    Private m_Tempreg_flagColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Amount_add_taxColumn As DataColumn
    ''' <summary>
    ''' Point_kbn holds a value of the PointKbn enum type, while the Point_* amounts that follow are
    ''' Decimal like the money columns.
    ''' </summary>
    Private m_Point_kbnColumn As DataColumn
    Private m_Point_cashColumn As DataColumn
    Private m_Point_bankColumn As DataColumn
    Private m_Point_cardColumn As DataColumn
    Private m_Point_introduceColumn As DataColumn
    Private m_Point_birthmonthColumn As DataColumn
    Private m_Point_appropriationColumn As DataColumn
    Private m_Point_regulationColumn As DataColumn
    Private m_Point_allColumn As DataColumn
    ''' <summary>
    ''' Both remark fields are unbounded String columns, since no MaxLength is set on them.
    ''' </summary>
    Private m_Account_remarksColumn As DataColumn
    Private m_Point_remarksColumn As DataColumn

    ''' <summary>
    ''' Being Friend, only code in the same assembly can construct the table. The base constructor
    ''' sets TableName, and InitClass runs immediately so that all forty columns and cached fields
    ''' exist before first use.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Account_pointhistory_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each column property returns the DataColumn cached in its field rather than looking the
    ''' column up by name. After InitClass or InitVars has run, every property here refers to a
    ''' column in this instance's collection.
    ''' </summary>
    Friend ReadOnly Property Data_kbnColumn() As DataColumn
        Get
            Return Me.m_Data_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Data_idColumn() As DataColumn
        Get
            Return Me.m_Data_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Pay_dateColumn and Pay_timeColumn must be read together to get a full payment moment. The
    ''' first is a Date column and the second is a String column.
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

    ''' <summary>
    ''' Tempreg_flagColumn exposes the single Boolean column. Filters written against it use True
    ''' and False rather than text.
    ''' </summary>
    Friend ReadOnly Property Tempreg_flagColumn() As DataColumn
        Get
            Return Me.m_Tempreg_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_add_taxColumn() As DataColumn
        Get
            Return Me.m_Amount_add_taxColumn
        End Get
    End Property

    ''' <summary>
    ''' Point_kbnColumn exposes the PointKbn enum column. Values compared or stored through it must
    ''' be of that enum type, not raw strings.
    ''' </summary>
    Friend ReadOnly Property Point_kbnColumn() As DataColumn
        Get
            Return Me.m_Point_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Point_cashColumn() As DataColumn
        Get
            Return Me.m_Point_cashColumn
        End Get
    End Property

    Friend ReadOnly Property Point_bankColumn() As DataColumn
        Get
            Return Me.m_Point_bankColumn
        End Get
    End Property

    Friend ReadOnly Property Point_cardColumn() As DataColumn
        Get
            Return Me.m_Point_cardColumn
        End Get
    End Property

    Friend ReadOnly Property Point_introduceColumn() As DataColumn
        Get
            Return Me.m_Point_introduceColumn
        End Get
    End Property

    Friend ReadOnly Property Point_birthmonthColumn() As DataColumn
        Get
            Return Me.m_Point_birthmonthColumn
        End Get
    End Property

    Friend ReadOnly Property Point_appropriationColumn() As DataColumn
        Get
            Return Me.m_Point_appropriationColumn
        End Get
    End Property

    Friend ReadOnly Property Point_regulationColumn() As DataColumn
        Get
            Return Me.m_Point_regulationColumn
        End Get
    End Property

    Friend ReadOnly Property Point_allColumn() As DataColumn
        Get
            Return Me.m_Point_allColumn
        End Get
    End Property

    Friend ReadOnly Property Account_remarksColumn() As DataColumn
        Get
            Return Me.m_Account_remarksColumn
        End Get
    End Property

    Friend ReadOnly Property Point_remarksColumn() As DataColumn
        Get
            Return Me.m_Point_remarksColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add raises an exception if the row already belongs to a table or came from another
    ''' table's NewRow. Build the row with NewAccount_pointhistory_viewRow on this same instance and
    ''' fill it before adding.
    ''' </summary>
    Public Sub AddAccount_pointhistory_viewRow(ByVal row As Account_pointhistory_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone creates the copy through CreateInstance and copies the schema but not the rows.
    ''' InitVars then re-resolves all forty fields by name against the clone. Skipping that step
    ''' could leave the clone's properties pointing at columns outside its own collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Account_pointhistory_viewTable = CType(MyBase.Clone, Account_pointhistory_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this override when it clones or copies, to get an empty instance of the
    ''' same type. The constructor's call to InitClass means the new instance already holds every
    ''' column.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Account_pointhistory_viewTable()
    End Function

    ''' <summary>
    ''' Every lookup uses the exact name InitClass gives its column. If a column with that name is
    ''' missing, the Columns indexer returns Nothing and the matching property then returns Nothing
    ''' too. Keep this list and InitClass in step whenever a column is added, removed or renamed.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Data_kbnColumn = Me.Columns("Data_kbn")
        Me.m_Data_idColumn = Me.Columns("Data_id")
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
        Me.m_Tempreg_flagColumn = Me.Columns("Tempreg_flag")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Amount_add_taxColumn = Me.Columns("Amount_add_tax")
        Me.m_Point_kbnColumn = Me.Columns("Point_kbn")
        Me.m_Point_cashColumn = Me.Columns("Point_cash")
        Me.m_Point_bankColumn = Me.Columns("Point_bank")
        Me.m_Point_cardColumn = Me.Columns("Point_card")
        Me.m_Point_introduceColumn = Me.Columns("Point_introduce")
        Me.m_Point_birthmonthColumn = Me.Columns("Point_birthmonth")
        Me.m_Point_appropriationColumn = Me.Columns("Point_appropriation")
        Me.m_Point_regulationColumn = Me.Columns("Point_regulation")
        Me.m_Point_allColumn = Me.Columns("Point_all")
        Me.m_Account_remarksColumn = Me.Columns("Account_remarks")
        Me.m_Point_remarksColumn = Me.Columns("Point_remarks")
    End Sub

    ''' <summary>
    ''' The order of these Add calls sets column ordinals: Data_kbn is 0 and Point_remarks is 39.
    ''' Inserting a column in the middle shifts the index of every column after it. Each DataColumn
    ''' gets no expression (Nothing), so it stores values rather than computing them, and
    ''' MappingType.Element writes it as a child element in XML.
    ''' </summary>
    Friend Sub InitClass()
        ' Data_kbn is typed with the AccountPointhistoryKbn enum, so its values must be of that
        ' enum type. Using the enum keeps the value's type rather than a bare number.
        Me.m_Data_kbnColumn = New DataColumn("Data_kbn", GetType(Global.FENDAZA.Common.Enums.AccountPointhistoryKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_kbnColumn)
        Me.m_Data_idColumn = New DataColumn("Data_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Pay_date is a Date column, while the Pay_time column added next is a String, so the
        ' table does not parse or validate the time text.
        Me.m_Pay_dateColumn = New DataColumn("Pay_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pay_dateColumn)
        Me.m_Pay_timeColumn = New DataColumn("Pay_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pay_timeColumn)
        Me.m_Advertise_idColumn = New DataColumn("Advertise_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_idColumn)
        ' From here the money columns are Decimal, which keeps fractional amounts exactly. The
        ' account list table stores its amounts in Int32 columns.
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
        ' Course_balance_total through Amount_card_total are added in a fixed sequence. Code that
        ' reads the row by ordinal depends on this sequence.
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
        ' Uncollect_payment_date is added between two Decimal columns. Its ordinal, 23, falls
        ' inside the run of amount columns rather than next to Pay_date.
        Me.m_Uncollect_payment_dateColumn = New DataColumn("Uncollect_payment_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Uncollect_payment_dateColumn)
        Me.m_Amount_uncollectColumn = New DataColumn("Amount_uncollect", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_uncollectColumn)
        Me.m_Amount_pay_allColumn = New DataColumn("Amount_pay_all", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_pay_allColumn)
        ' Tempreg_flag is created as Boolean with no default value. A new row therefore starts
        ' with DBNull here, not False.
        Me.m_Tempreg_flagColumn = New DataColumn("Tempreg_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tempreg_flagColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
        Me.m_Amount_add_taxColumn = New DataColumn("Amount_add_tax", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_add_taxColumn)
        ' Point_kbn uses the PointKbn enum type, the second enum-typed column in the table after
        ' Data_kbn.
        Me.m_Point_kbnColumn = New DataColumn("Point_kbn", GetType(Global.FENDAZA.Common.Enums.PointKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_kbnColumn)
        ' All seven Point_* amount columns from Point_cash to Point_all are Decimal. The table
        ' does not compute Point_all from the other point columns.
        Me.m_Point_cashColumn = New DataColumn("Point_cash", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_cashColumn)
        Me.m_Point_bankColumn = New DataColumn("Point_bank", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_bankColumn)
        Me.m_Point_cardColumn = New DataColumn("Point_card", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_cardColumn)
        Me.m_Point_introduceColumn = New DataColumn("Point_introduce", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_introduceColumn)
        Me.m_Point_birthmonthColumn = New DataColumn("Point_birthmonth", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_birthmonthColumn)
        Me.m_Point_appropriationColumn = New DataColumn("Point_appropriation", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_appropriationColumn)
        Me.m_Point_regulationColumn = New DataColumn("Point_regulation", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_regulationColumn)
        Me.m_Point_allColumn = New DataColumn("Point_all", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_allColumn)
        ' Two String remark columns close the schema, at ordinals 38 and 39. Any new column
        ' appended after them gets ordinal 40.
        Me.m_Account_remarksColumn = New DataColumn("Account_remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_remarksColumn)
        Me.m_Point_remarksColumn = New DataColumn("Point_remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_remarksColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder, so this cast always succeeds. The row is
    ''' detached with this table's schema and joins Rows only when passed to
    ''' AddAccount_pointhistory_viewRow.
    ''' </summary>
    Public Function NewAccount_pointhistory_viewRow() As Account_pointhistory_viewRow
        Return CType(Me.NewRow, Account_pointhistory_viewRow)
    End Function

    ''' <summary>
    ''' The base class supplies the builder whenever it creates a row, including during NewRow and
    ''' when loading data. Returning Account_pointhistory_viewRow here is what types every row in
    ''' the table.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Account_pointhistory_viewRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it allocates row arrays, so arrays it returns from this
    ''' table can be cast to Account_pointhistory_viewRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Account_pointhistory_viewRow)
    End Function
End Class
End Namespace
