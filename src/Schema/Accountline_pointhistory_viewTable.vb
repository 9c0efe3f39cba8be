Namespace Schema
''' <summary>
''' The attribute makes the debugger step over every member of this class, so stepping into a column
''' accessor or InitClass from calling code does not stop inside this table.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Accountline_pointhistory_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Each m_…Column field caches one DataColumn of this table so typed rows and callers can reach
    ''' it without a name lookup. InitClass sets each field when it creates the column. InitVars
    ''' sets it again by looking the column up by name, so the field and the Columns entry must
    ''' share one name.
    ''' </summary>
    Private m_Data_kbnColumn As DataColumn
    Private m_Data_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    ''' <summary>
    ''' Pay_date is a Date column while Pay_time is a String column, so the time of day is kept as
    ''' text beside the date rather than inside it. Sorting or filtering on Pay_time compares
    ''' strings, not times.
    ''' </summary>
    Private m_Pay_dateColumn As DataColumn
    Private m_Pay_timeColumn As DataColumn
    Private m_Advertise_idColumn As DataColumn
    Private m_Advertise_nameColumn As DataColumn
    ''' <summary>
    ''' The Amount_total family here and the matching _true family below are independent Decimal
    ''' columns. InitClass gives every column a Nothing expression, so none is computed from
    ''' another, and whatever fills the rows must keep totals, tax and their _true counterparts
    ''' consistent.
    ''' </summary>
    Private m_Amount_total_atColumn As DataColumn
    Private m_Amount_total_taxColumn As DataColumn
    Private m_Amount_totalColumn As DataColumn
    Private m_Amount_total_at_trueColumn As DataColumn
    Private m_Amount_total_tax_trueColumn As DataColumn
    Private m_Amount_total_trueColumn As DataColumn
    ''' <summary>
    ''' Amount_deposit through Amount_pay_all are all plain Decimal columns with no expression. A
    ''' payment split (cash, bank, card, deposit, point, uncollected) is stored value by value, and
    ''' nothing here checks that the parts add up to any total.
    ''' </summary>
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
    Private m_Amount_uncollectColumn As DataColumn
    Private m_Amount_pay_allColumn As DataColumn
    ''' <summary>
    ''' Tempreg_flag is the only Boolean column. InitClass never sets AllowDBNull, so the DataColumn
    ''' default applies and a row can hold True, False or DBNull.
    ''' </summary>
    Private m_Tempreg_flagColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Amount_add_taxColumn As DataColumn
    Private m_Account_line_idColumn As DataColumn
    ''' <summary>
    ''' Account_item_kbn, like Data_kbn, Course_account_kbn and Point_kbn, is typed with an enum
    ''' from FENDAZA.Common.Enums rather than Integer. Readers get that enum type back from the
    ''' column.
    ''' </summary>
    Private m_Account_item_kbnColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Course_idColumn As DataColumn
    Private m_Goods_idColumn As DataColumn
    Private m_Actions_idColumn As DataColumn
    Private m_Actions_nameColumn As DataColumn
    ''' <summary>
    ''' Quantity is Decimal, not Integer, so fractional quantities can be stored.
    ''' </summary>
    Private m_QuantityColumn As DataColumn
    Private m_Staff_idColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_Amount_trueColumn As DataColumn
    Private m_Course_account_kbnColumn As DataColumn
    Private m_Amount_beforeColumn As DataColumn
    ''' <summary>
    ''' Amount_before, Discount_rate, Discount_amount, Amount and Amount_true are separate stored
    ''' values. No column expression ties the discount to the amounts.
    ''' </summary>
    Private m_Discount_rateColumn As DataColumn
    Private m_Discount_amountColumn As DataColumn
    Private m_Analysis_item_id1Column As DataColumn
    Private m_Analysis_item_id2Column As DataColumn
    ''' <summary>
    ''' The Point_ columns follow the same pattern as the amounts: one enum-typed kind column
    ''' followed by Decimal columns.
    ''' </summary>
    Private m_Point_kbnColumn As DataColumn
    Private m_Point_cashColumn As DataColumn
    Private m_Point_bankColumn As DataColumn
    Private m_Point_cardColumn As DataColumn
    Private m_Point_introduceColumn As DataColumn
    Private m_Point_birthmonthColumn As DataColumn
    Private m_Point_appropriationColumn As DataColumn
    Private m_Point_regulationColumn As DataColumn
    ''' <summary>
    ''' Point_all is a plain column, not an expression over the other Point_ columns, so it holds
    ''' whatever value was written to it.
    ''' </summary>
    Private m_Point_allColumn As DataColumn

    ''' <summary>
    ''' Friend limits construction to this assembly. CreateInstance also relies on this constructor,
    ''' so every instance, including clones, starts with the full column set from InitClass.
    ''' </summary>
    Friend Sub New()
        ' Passes the table name to DataTable. This name, not the class name, is what a DataSet and
        ' XML serialization see.
        MyBase.New("Accountline_pointhistory_viewTable")
        ' Columns must exist before any row is created, because NewRow builds rows against the
        ' current Columns collection.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' These Friend ReadOnly properties only hand out the cached fields. They return whatever
    ''' InitClass or InitVars last stored, including Nothing if InitVars found no column with the
    ''' expected name.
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

    Friend ReadOnly Property Advertise_nameColumn() As DataColumn
        Get
            Return Me.m_Advertise_nameColumn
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

    Friend ReadOnly Property Account_line_idColumn() As DataColumn
        Get
            Return Me.m_Account_line_idColumn
        End Get
    End Property

    Friend ReadOnly Property Account_item_kbnColumn() As DataColumn
        Get
            Return Me.m_Account_item_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Course_idColumn() As DataColumn
        Get
            Return Me.m_Course_idColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_idColumn() As DataColumn
        Get
            Return Me.m_Goods_idColumn
        End Get
    End Property

    Friend ReadOnly Property Actions_idColumn() As DataColumn
        Get
            Return Me.m_Actions_idColumn
        End Get
    End Property

    Friend ReadOnly Property Actions_nameColumn() As DataColumn
        Get
            Return Me.m_Actions_nameColumn
        End Get
    End Property

    Friend ReadOnly Property QuantityColumn() As DataColumn
        Get
            Return Me.m_QuantityColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return Me.m_Staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property AmountColumn() As DataColumn
        Get
            Return Me.m_AmountColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_trueColumn() As DataColumn
        Get
            Return Me.m_Amount_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Course_account_kbnColumn() As DataColumn
        Get
            Return Me.m_Course_account_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_beforeColumn() As DataColumn
        Get
            Return Me.m_Amount_beforeColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_rateColumn() As DataColumn
        Get
            Return Me.m_Discount_rateColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_amountColumn() As DataColumn
        Get
            Return Me.m_Discount_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Analysis_item_id1Column() As DataColumn
        Get
            Return Me.m_Analysis_item_id1Column
        End Get
    End Property

    Friend ReadOnly Property Analysis_item_id2Column() As DataColumn
        Get
            Return Me.m_Analysis_item_id2Column
        End Get
    End Property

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

    ''' <summary>
    ''' Rows.Add attaches the row to this table. The row should come from
    ''' NewAccountline_pointhistory_viewRow on this same table, because DataRowCollection.Add throws
    ''' when the row belongs to another table or is already in one.
    ''' </summary>
    Public Sub AddAccountline_pointhistory_viewRow(ByVal row As Accountline_pointhistory_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Clone copies the schema but no rows, returning a table of this same class.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone creates the new instance through CreateInstance, so the cast to this class
        ' succeeds. The base class then lays out the columns for the copy.
        Dim cln As Accountline_pointhistory_viewTable = CType(MyBase.Clone, Accountline_pointhistory_viewTable)
        ' Rebinds each cached field to the column of the same name in the clone's own Columns
        ' collection. Without this, the typed accessors on the clone could point at column objects
        ' that are not part of its collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this when it needs a fresh instance of the same type, for example in Clone.
    ''' Returning the base type would make the cast in Clone fail.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Accountline_pointhistory_viewTable()
    End Function

    ''' <summary>
    ''' InitVars reads each column back from Columns by name. DataColumnCollection returns Nothing
    ''' for an unknown name instead of throwing, so a name that differs from InitClass leaves its
    ''' field Nothing and fails only later, when the column is used.
    ''' </summary>
    Friend Sub InitVars()
        ' The lookup order matches InitClass for readability only. The lookups are by name, so
        ' order does not matter here.
        Me.m_Data_kbnColumn = Me.Columns("Data_kbn")
        Me.m_Data_idColumn = Me.Columns("Data_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Pay_dateColumn = Me.Columns("Pay_date")
        Me.m_Pay_timeColumn = Me.Columns("Pay_time")
        Me.m_Advertise_idColumn = Me.Columns("Advertise_id")
        Me.m_Advertise_nameColumn = Me.Columns("Advertise_name")
        Me.m_Amount_total_atColumn = Me.Columns("Amount_total_at")
        Me.m_Amount_total_taxColumn = Me.Columns("Amount_total_tax")
        Me.m_Amount_totalColumn = Me.Columns("Amount_total")
        Me.m_Amount_total_at_trueColumn = Me.Columns("Amount_total_at_true")
        Me.m_Amount_total_tax_trueColumn = Me.Columns("Amount_total_tax_true")
        Me.m_Amount_total_trueColumn = Me.Columns("Amount_total_true")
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
        Me.m_Amount_uncollectColumn = Me.Columns("Amount_uncollect")
        Me.m_Amount_pay_allColumn = Me.Columns("Amount_pay_all")
        Me.m_Tempreg_flagColumn = Me.Columns("Tempreg_flag")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Amount_add_taxColumn = Me.Columns("Amount_add_tax")
        Me.m_Account_line_idColumn = Me.Columns("Account_line_id")
        Me.m_Account_item_kbnColumn = Me.Columns("Account_item_kbn")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Course_idColumn = Me.Columns("Course_id")
        Me.m_Goods_idColumn = Me.Columns("Goods_id")
        Me.m_Actions_idColumn = Me.Columns("Actions_id")
        Me.m_Actions_nameColumn = Me.Columns("Actions_name")
        Me.m_QuantityColumn = Me.Columns("Quantity")
        Me.m_Staff_idColumn = Me.Columns("Staff_id")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_Amount_trueColumn = Me.Columns("Amount_true")
        Me.m_Course_account_kbnColumn = Me.Columns("Course_account_kbn")
        Me.m_Amount_beforeColumn = Me.Columns("Amount_before")
        Me.m_Discount_rateColumn = Me.Columns("Discount_rate")
        Me.m_Discount_amountColumn = Me.Columns("Discount_amount")
        Me.m_Analysis_item_id1Column = Me.Columns("Analysis_item_id1")
        Me.m_Analysis_item_id2Column = Me.Columns("Analysis_item_id2")
        Me.m_Point_kbnColumn = Me.Columns("Point_kbn")
        Me.m_Point_cashColumn = Me.Columns("Point_cash")
        Me.m_Point_bankColumn = Me.Columns("Point_bank")
        Me.m_Point_cardColumn = Me.Columns("Point_card")
        Me.m_Point_introduceColumn = Me.Columns("Point_introduce")
        Me.m_Point_birthmonthColumn = Me.Columns("Point_birthmonth")
        Me.m_Point_appropriationColumn = Me.Columns("Point_appropriation")
        Me.m_Point_regulationColumn = Me.Columns("Point_regulation")
        ' Point_all is the last of the 54 columns. Any column added to InitClass needs a matching
        ' field, property and line here, or clones will lack a cached reference for it.
        Me.m_Point_allColumn = Me.Columns("Point_all")
    End Sub

    ''' <summary>
    ''' InitClass creates the 54 columns and adds them in this order, which fixes their ordinals.
    ''' Data_kbn is 0, Data_id 1, Patient_id 2, Pay_date 3, and Point_all is 53, so an ItemArray for
    ''' a row of this table has 54 entries. Calling it on a table that already has these columns
    ''' throws, because DataColumnCollection rejects duplicate names.
    ''' </summary>
    Friend Sub InitClass()
        ' Every column uses the same constructor form: a name, a .NET type, a Nothing expression
        ' (so the column stores values rather than computing them), and MappingType.Element (so
        ' XML serialization writes it as a child element rather than an attribute).
        Me.m_Data_kbnColumn = New DataColumn("Data_kbn", GetType(Global.FENDAZA.Common.Enums.AccountPointhistoryKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_kbnColumn)
        Me.m_Data_idColumn = New DataColumn("Data_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Because the column type is Date, a value assigned to Pay_date must convert to Date.
        ' Assigning an unconvertible value raises an error when it is set, not later.
        Me.m_Pay_dateColumn = New DataColumn("Pay_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pay_dateColumn)
        ' Pay_time is text, so no time format is enforced at this level.
        Me.m_Pay_timeColumn = New DataColumn("Pay_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pay_timeColumn)
        Me.m_Advertise_idColumn = New DataColumn("Advertise_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_idColumn)
        Me.m_Advertise_nameColumn = New DataColumn("Advertise_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_nameColumn)
        ' No DefaultValue is set on any column, so a new row starts with DBNull in every field,
        ' including these Decimal amounts. Reading one as Decimal before it is filled fails, since
        ' DBNull does not convert to 0.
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
        Me.m_Amount_uncollectColumn = New DataColumn("Amount_uncollect", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_uncollectColumn)
        Me.m_Amount_pay_allColumn = New DataColumn("Amount_pay_all", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_pay_allColumn)
        ' Tempreg_flag likewise starts as DBNull, not False, on a new row.
        Me.m_Tempreg_flagColumn = New DataColumn("Tempreg_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tempreg_flagColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
        Me.m_Amount_add_taxColumn = New DataColumn("Amount_add_tax", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_add_taxColumn)
        Me.m_Account_line_idColumn = New DataColumn("Account_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_line_idColumn)
        ' Account_item_kbn is an enum-typed column, so its values come back as that enum type, not
        ' as raw integers, on the same footing as Data_kbn above.
        Me.m_Account_item_kbnColumn = New DataColumn("Account_item_kbn", GetType(Global.FENDAZA.Common.Enums.AccountItemKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_item_kbnColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Course_idColumn = New DataColumn("Course_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_idColumn)
        Me.m_Goods_idColumn = New DataColumn("Goods_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_idColumn)
        Me.m_Actions_idColumn = New DataColumn("Actions_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_idColumn)
        Me.m_Actions_nameColumn = New DataColumn("Actions_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_nameColumn)
        ' Quantity being Decimal means a quantity such as 1.5 is kept exactly rather than rounded,
        ' as it would be if the column were Integer.
        Me.m_QuantityColumn = New DataColumn("Quantity", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_QuantityColumn)
        Me.m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_idColumn)
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        Me.m_Amount_trueColumn = New DataColumn("Amount_true", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_trueColumn)
        ' Course_account_kbn is enum-typed like Data_kbn, Account_item_kbn and Point_kbn.
        Me.m_Course_account_kbnColumn = New DataColumn("Course_account_kbn", GetType(Global.FENDAZA.Common.Enums.CourseAccountKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_account_kbnColumn)
        Me.m_Amount_beforeColumn = New DataColumn("Amount_before", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_beforeColumn)
        ' Discount_rate is a Decimal with no range check here. Whether it means, for example, 10
        ' or 0.10 for a ten percent discount is decided by the code that fills it, not by this
        ' table.
        Me.m_Discount_rateColumn = New DataColumn("Discount_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_rateColumn)
        Me.m_Discount_amountColumn = New DataColumn("Discount_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_amountColumn)
        Me.m_Analysis_item_id1Column = New DataColumn("Analysis_item_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Analysis_item_id1Column)
        Me.m_Analysis_item_id2Column = New DataColumn("Analysis_item_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Analysis_item_id2Column)
        ' Point_kbn is the last enum-typed column. The nine Point_ columns end the column list.
        Me.m_Point_kbnColumn = New DataColumn("Point_kbn", GetType(Global.FENDAZA.Common.Enums.PointKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_kbnColumn)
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
        ' Point_all, added last, takes ordinal 53. Inserting a new column anywhere above it shifts
        ' every later ordinal, which matters to any code that reads columns by index.
        Me.m_Point_allColumn = New DataColumn("Point_all", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_allColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, so the cast always yields this table's row
    ''' class. The row is detached until AddAccountline_pointhistory_viewRow or Rows.Add attaches
    ''' it.
    ''' </summary>
    Public Function NewAccountline_pointhistory_viewRow() As Accountline_pointhistory_viewRow
        Return CType(Me.NewRow, Accountline_pointhistory_viewRow)
    End Function

    ''' <summary>
    ''' DataTable calls this for every row it creates, including rows created while loading or
    ''' importing data, so all rows in this table are Accountline_pointhistory_viewRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Accountline_pointhistory_viewRow(builder)
    End Function

    ''' <summary>
    ''' Tells DataTable which row class this table uses, so arrays of rows it creates for this table
    ''' are typed as Accountline_pointhistory_viewRow. This must stay in step with
    ''' NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Accountline_pointhistory_viewRow)
    End Function
End Class
End Namespace
