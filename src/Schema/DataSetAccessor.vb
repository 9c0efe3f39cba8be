Namespace Schema
''' <summary>
''' Strongly typed table for one account-insurance record per row, and the debugger steps over its
''' members rather than into them. Column objects are cached in fields so the typed accessors avoid
''' a name lookup on every access. The columns are built by InitClass during construction, and
''' InitVars re-points the fields after Clone.
''' </summary>
<DebuggerStepThrough()>
Public Class Account_insuranceTable
    Inherits DataTable
    Implements IEnumerable

    ''' <summary>
    ''' Each column field is assigned by InitClass when the parameterless constructor runs, and
    ''' reassigned by InitVars from the table's own Columns collection after Clone; until one of
    ''' those runs, the field is Nothing and its accessor property returns Nothing.
    ''' </summary>
    Private m_Account_insurance_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_Treatment_user_idColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Division_receipt_sum_idColumn As DataColumn
    ''' <summary>
    ''' The fields from here through Total_score back Int32 columns that accept DBNull, so a row may
    ''' leave any of these scores unset.
    ''' </summary>
    Private m_Medical_examination_scoreColumn As DataColumn
    Private m_Medical_management_scoreColumn As DataColumn
    Private m_Home_medical_scoreColumn As DataColumn
    Private m_Medicine_scoreColumn As DataColumn
    Private m_Injection_scoreColumn As DataColumn
    Private m_Treatment_scoreColumn As DataColumn
    Private m_Operation_scoreColumn As DataColumn
    Private m_Esthesia_scoreColumn As DataColumn
    Private m_Inspection_scoreColumn As DataColumn
    Private m_Image_examination_scoreColumn As DataColumn
    Private m_Rehabilitation_scoreColumn As DataColumn
    Private m_Mental_scoreColumn As DataColumn
    Private m_Radiation_scoreColumn As DataColumn
    Private m_Pathology_examination_scoreColumn As DataColumn
    Private m_Other_scoreColumn As DataColumn
    Private m_Total_scoreColumn As DataColumn
    ''' <summary>
    ''' Money-like fields such as this one back System.Decimal columns, which keep exact base-10
    ''' values; the scores above are whole-number Int32 columns instead.
    ''' </summary>
    Private m_Burden_amountColumn As DataColumn
    Private m_Insurance_combi_idColumn As DataColumn
    Private m_Burden_rateColumn As DataColumn
    Private m_Upper_amountColumn As DataColumn
    Private m_No_demand_amountColumn As DataColumn
    Private m_Overpaying_amountColumn As DataColumn
    ''' <summary>
    ''' The own-expense data is stored as three fixed slots, numbered 1 to 3, with no collection
    ''' behind them. Each slot is an Int32 item id, a Decimal amount and a nullable Boolean flag.
    ''' Adding a fourth slot means a new field, accessor, InitVars line and InitClass block.
    ''' </summary>
    Private m_Own_expense_item_id1Column As DataColumn
    Private m_Own_expense1Column As DataColumn
    Private m_Own_expense_no_tax_flag1Column As DataColumn
    Private m_Own_expense_item_id2Column As DataColumn
    Private m_Own_expense2Column As DataColumn
    Private m_Own_expense_no_tax_flag2Column As DataColumn
    Private m_Own_expense_item_id3Column As DataColumn
    Private m_Own_expense3Column As DataColumn
    Private m_Own_expense_no_tax_flag3Column As DataColumn
    Private m_Total_own_expense_atColumn As DataColumn
    Private m_Total_own_expense_taxColumn As DataColumn
    Private m_Total_own_expenseColumn As DataColumn
    ''' <summary>
    ''' Remarks, Explaining and Prescription_remarks are the only String columns; all three accept
    ''' DBNull.
    ''' </summary>
    Private m_RemarksColumn As DataColumn
    Private m_ExplainingColumn As DataColumn
    Private m_Demand_amountColumn As DataColumn
    Private m_No_demand_recoveryColumn As DataColumn
    Private m_Overpaying_repaymentColumn As DataColumn
    Private m_Outstanding_recoveryColumn As DataColumn
    Private m_Total_receipt_amountColumn As DataColumn
    Private m_Cash_amountColumn As DataColumn
    Private m_Total_card_amountColumn As DataColumn
    Private m_Outstanding_amountColumn As DataColumn
    Private m_Limit_amount_flgColumn As DataColumn
    Private m_Total_payment_amountColumn As DataColumn
    Private m_Prescription_remarksColumn As DataColumn
    Private m_Amount_cash_registerColumn As DataColumn
    Private m_Amount_receipt_registerColumn As DataColumn
    Private m_Change_registerColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    ''' <summary>
    ''' Create_date, Create_user_id, Update_date, Update_user_id and Data_state reject DBNull, so
    ''' every row added to the table needs them set first.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn
    ''' <summary>
    ''' Bank_amount is the last column InitClass adds, so its ordinal is 62, the highest of the 63
    ''' columns.
    ''' </summary>
    Private m_Bank_amountColumn As DataColumn

    ''' <summary>
    ''' The table name passed to the base is fixed, and InitClass runs here, so every instance made
    ''' through this constructor starts with all 63 columns and every column field set.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Account_insuranceTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies only table-level settings from another table. No columns are added and InitClass is
    ''' not called, so every column field stays Nothing. The source table must belong to a DataSet,
    ''' because its DataSet properties are read unconditionally and a Nothing DataSet raises
    ''' NullReferenceException.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' A setting is copied only where the source table differs from its DataSet. Where they
        ' agree, this table keeps its own default for that setting.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by their ToString names, so two distinct culture objects with the
        ' same name count as equal and nothing is copied.
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
        ' These three settings have no DataSet-level counterpart to compare against, so they are
        ' always copied.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Browsable(False) keeps Count out of property grids and designers; it changes nothing at run
    ''' time.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property Count() As Integer
        Get
            ' Rows.Count includes rows marked Deleted that are still in the collection, so after a
            ' Delete and before AcceptChanges, Count still includes that row.
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Default property, so table(0) returns the first row already typed. The cast holds because
    ''' NewRowFromBuilder creates every row in this table as an Account_insuranceRow. An index
    ''' outside 0 to Count - 1 throws from Rows.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Account_insuranceRow
        Get
            Return CType(Me.Rows(index), Account_insuranceRow)
        End Get
    End Property

    ''' <summary>
    ''' The column accessors are Friend, so only code in this assembly can reach the DataColumn
    ''' objects. Each one returns the cached field rather than looking the column up by name.
    ''' </summary>
    Friend ReadOnly Property Account_insurance_idColumn() As DataColumn
        Get
            ' After Clone, this value is the clone's own column because InitVars has replaced the
            ' field. Otherwise it is the column InitClass created.
            Return m_Account_insurance_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
        Get
            Return m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Division_receipt_sum_idColumn() As DataColumn
        Get
            Return m_Division_receipt_sum_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_examination_scoreColumn() As DataColumn
        Get
            Return m_Medical_examination_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_management_scoreColumn() As DataColumn
        Get
            Return m_Medical_management_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Home_medical_scoreColumn() As DataColumn
        Get
            Return m_Home_medical_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Medicine_scoreColumn() As DataColumn
        Get
            Return m_Medicine_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Injection_scoreColumn() As DataColumn
        Get
            Return m_Injection_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_scoreColumn() As DataColumn
        Get
            Return m_Treatment_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Operation_scoreColumn() As DataColumn
        Get
            Return m_Operation_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Esthesia_scoreColumn() As DataColumn
        Get
            Return m_Esthesia_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Inspection_scoreColumn() As DataColumn
        Get
            Return m_Inspection_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Image_examination_scoreColumn() As DataColumn
        Get
            Return m_Image_examination_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Rehabilitation_scoreColumn() As DataColumn
        Get
            Return m_Rehabilitation_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Mental_scoreColumn() As DataColumn
        Get
            Return m_Mental_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Radiation_scoreColumn() As DataColumn
        Get
            Return m_Radiation_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Pathology_examination_scoreColumn() As DataColumn
        Get
            Return m_Pathology_examination_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Other_scoreColumn() As DataColumn
        Get
            Return m_Other_scoreColumn
        End Get
    End Property

    ''' <summary>
    ''' Total_score is built with no expression (Nothing in InitClass), so it holds whatever value
    ''' is stored and is not computed from the individual scores above.
    ''' </summary>
    Friend ReadOnly Property Total_scoreColumn() As DataColumn
        Get
            Return m_Total_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Burden_amountColumn() As DataColumn
        Get
            Return m_Burden_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_combi_idColumn() As DataColumn
        Get
            Return m_Insurance_combi_idColumn
        End Get
    End Property

    Friend ReadOnly Property Burden_rateColumn() As DataColumn
        Get
            Return m_Burden_rateColumn
        End Get
    End Property

    Friend ReadOnly Property Upper_amountColumn() As DataColumn
        Get
            Return m_Upper_amountColumn
        End Get
    End Property

    Friend ReadOnly Property No_demand_amountColumn() As DataColumn
        Get
            Return m_No_demand_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Overpaying_amountColumn() As DataColumn
        Get
            Return m_Overpaying_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_id1Column() As DataColumn
        Get
            Return m_Own_expense_item_id1Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense1Column() As DataColumn
        Get
            Return m_Own_expense1Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_no_tax_flag1Column() As DataColumn
        Get
            Return m_Own_expense_no_tax_flag1Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_id2Column() As DataColumn
        Get
            Return m_Own_expense_item_id2Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense2Column() As DataColumn
        Get
            Return m_Own_expense2Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_no_tax_flag2Column() As DataColumn
        Get
            Return m_Own_expense_no_tax_flag2Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_id3Column() As DataColumn
        Get
            Return m_Own_expense_item_id3Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense3Column() As DataColumn
        Get
            Return m_Own_expense3Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_no_tax_flag3Column() As DataColumn
        Get
            Return m_Own_expense_no_tax_flag3Column
        End Get
    End Property

    Friend ReadOnly Property Total_own_expense_atColumn() As DataColumn
        Get
            Return m_Total_own_expense_atColumn
        End Get
    End Property

    Friend ReadOnly Property Total_own_expense_taxColumn() As DataColumn
        Get
            Return m_Total_own_expense_taxColumn
        End Get
    End Property

    ''' <summary>
    ''' Like Total_score, Total_own_expense has no expression. It is not derived from
    ''' Total_own_expense_at, Total_own_expense_tax or the three slots, so callers must keep it
    ''' consistent themselves.
    ''' </summary>
    Friend ReadOnly Property Total_own_expenseColumn() As DataColumn
        Get
            Return m_Total_own_expenseColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property ExplainingColumn() As DataColumn
        Get
            Return m_ExplainingColumn
        End Get
    End Property

    Friend ReadOnly Property Demand_amountColumn() As DataColumn
        Get
            Return m_Demand_amountColumn
        End Get
    End Property

    Friend ReadOnly Property No_demand_recoveryColumn() As DataColumn
        Get
            Return m_No_demand_recoveryColumn
        End Get
    End Property

    Friend ReadOnly Property Overpaying_repaymentColumn() As DataColumn
        Get
            Return m_Overpaying_repaymentColumn
        End Get
    End Property

    Friend ReadOnly Property Outstanding_recoveryColumn() As DataColumn
        Get
            Return m_Outstanding_recoveryColumn
        End Get
    End Property

    Friend ReadOnly Property Total_receipt_amountColumn() As DataColumn
        Get
            Return m_Total_receipt_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Cash_amountColumn() As DataColumn
        Get
            Return m_Cash_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Total_card_amountColumn() As DataColumn
        Get
            Return m_Total_card_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Outstanding_amountColumn() As DataColumn
        Get
            Return m_Outstanding_amountColumn
        End Get
    End Property

    ''' <summary>
    ''' Limit_amount_flg is an Int32 column, not a Boolean like the no-tax flags, so it can hold any
    ''' whole number or DBNull.
    ''' </summary>
    Friend ReadOnly Property Limit_amount_flgColumn() As DataColumn
        Get
            Return m_Limit_amount_flgColumn
        End Get
    End Property

    Friend ReadOnly Property Total_payment_amountColumn() As DataColumn
        Get
            Return m_Total_payment_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Prescription_remarksColumn() As DataColumn
        Get
            Return m_Prescription_remarksColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_cash_registerColumn() As DataColumn
        Get
            Return m_Amount_cash_registerColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_receipt_registerColumn() As DataColumn
        Get
            Return m_Amount_receipt_registerColumn
        End Get
    End Property

    Friend ReadOnly Property Change_registerColumn() As DataColumn
        Get
            Return m_Change_registerColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    ''' <summary>
    ''' This column's data type is the DataState enum, so assigned values are stored as that enum
    ''' type rather than as plain integers.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Bank_amount is a nullable Decimal column.
    ''' </summary>
    Friend ReadOnly Property Bank_amountColumn() As DataColumn
        Get
            Return m_Bank_amountColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add attaches an existing row, normally one from NewAccount_insuranceRow. A row already
    ''' in a table cannot be added again. The non-null columns set in InitClass must hold values
    ''' first, or the add is rejected.
    ''' </summary>
    Public Sub AddAccount_insuranceRow(ByVal row As Account_insuranceRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The id is wrapped in a one-element key array, so Rows.Find compares it against a
    ''' single-column PrimaryKey on this table. When no row matches, Find returns Nothing and the
    ''' cast passes Nothing through, so callers must check for Nothing.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal account_insurance_id As Integer) As Account_insuranceRow
        Return CType(Me.Rows.Find(New Object() {account_insurance_id}), Account_insuranceRow)
    End Function

    ''' <summary>
    ''' Implements IEnumerable by handing out the Rows enumerator. For Each over the table therefore
    ''' yields each row as an Object, and each one can be cast to Account_insuranceRow. Adding or
    ''' removing rows during the loop invalidates the enumerator.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' MyBase.Clone gets its new instance from CreateInstance below, which is why the cast to
    ''' Account_insuranceTable always succeeds. Clone copies the schema but none of the rows.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Account_insuranceTable = CType(MyBase.Clone, Account_insuranceTable)
        ' Skipping this leaves the column fields pointing at the columns the clone's InitClass
        ' built, not at the clone's columns.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a blank table of the same type, as in Clone.
    ''' Returning the typed class is what lets Clone's cast hold.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Account_insuranceTable
    End Function

    ''' <summary>
    ''' Re-points every column field by looking up the column name in this table's Columns
    ''' collection. The names must match those used in InitClass exactly: a column renamed in one
    ''' place but not the other leaves that field Nothing, because the collection returns Nothing
    ''' for a name it does not hold.
    ''' </summary>
    Friend Sub InitVars()
        m_Account_insurance_idColumn = Me.Columns("Account_insurance_id")
        m_Patient_idColumn = Me.Columns("Patient_id")
        m_Examination_dateColumn = Me.Columns("Examination_date")
        m_Treatment_user_idColumn = Me.Columns("Treatment_user_id")
        m_SeqColumn = Me.Columns("Seq")
        m_Division_receipt_sum_idColumn = Me.Columns("Division_receipt_sum_id")
        m_Medical_examination_scoreColumn = Me.Columns("Medical_examination_score")
        m_Medical_management_scoreColumn = Me.Columns("Medical_management_score")
        m_Home_medical_scoreColumn = Me.Columns("Home_medical_score")
        m_Medicine_scoreColumn = Me.Columns("Medicine_score")
        m_Injection_scoreColumn = Me.Columns("Injection_score")
        m_Treatment_scoreColumn = Me.Columns("Treatment_score")
        m_Operation_scoreColumn = Me.Columns("Operation_score")
        m_Esthesia_scoreColumn = Me.Columns("Esthesia_score")
        m_Inspection_scoreColumn = Me.Columns("Inspection_score")
        m_Image_examination_scoreColumn = Me.Columns("Image_examination_score")
        m_Rehabilitation_scoreColumn = Me.Columns("Rehabilitation_score")
        m_Mental_scoreColumn = Me.Columns("Mental_score")
        m_Radiation_scoreColumn = Me.Columns("Radiation_score")
        m_Pathology_examination_scoreColumn = Me.Columns("Pathology_examination_score")
        m_Other_scoreColumn = Me.Columns("Other_score")
        m_Total_scoreColumn = Me.Columns("Total_score")
        m_Burden_amountColumn = Me.Columns("Burden_amount")
        m_Insurance_combi_idColumn = Me.Columns("Insurance_combi_id")
        m_Burden_rateColumn = Me.Columns("Burden_rate")
        m_Upper_amountColumn = Me.Columns("Upper_amount")
        m_No_demand_amountColumn = Me.Columns("No_demand_amount")
        m_Overpaying_amountColumn = Me.Columns("Overpaying_amount")
        m_Own_expense_item_id1Column = Me.Columns("Own_expense_item_id1")
        m_Own_expense1Column = Me.Columns("Own_expense1")
        m_Own_expense_no_tax_flag1Column = Me.Columns("Own_expense_no_tax_flag1")
        m_Own_expense_item_id2Column = Me.Columns("Own_expense_item_id2")
        m_Own_expense2Column = Me.Columns("Own_expense2")
        m_Own_expense_no_tax_flag2Column = Me.Columns("Own_expense_no_tax_flag2")
        m_Own_expense_item_id3Column = Me.Columns("Own_expense_item_id3")
        m_Own_expense3Column = Me.Columns("Own_expense3")
        m_Own_expense_no_tax_flag3Column = Me.Columns("Own_expense_no_tax_flag3")
        m_Total_own_expense_atColumn = Me.Columns("Total_own_expense_at")
        m_Total_own_expense_taxColumn = Me.Columns("Total_own_expense_tax")
        m_Total_own_expenseColumn = Me.Columns("Total_own_expense")
        m_RemarksColumn = Me.Columns("Remarks")
        m_ExplainingColumn = Me.Columns("Explaining")
        m_Demand_amountColumn = Me.Columns("Demand_amount")
        m_No_demand_recoveryColumn = Me.Columns("No_demand_recovery")
        m_Overpaying_repaymentColumn = Me.Columns("Overpaying_repayment")
        m_Outstanding_recoveryColumn = Me.Columns("Outstanding_recovery")
        m_Total_receipt_amountColumn = Me.Columns("Total_receipt_amount")
        m_Cash_amountColumn = Me.Columns("Cash_amount")
        m_Total_card_amountColumn = Me.Columns("Total_card_amount")
        m_Outstanding_amountColumn = Me.Columns("Outstanding_amount")
        m_Limit_amount_flgColumn = Me.Columns("Limit_amount_flg")
        m_Total_payment_amountColumn = Me.Columns("Total_payment_amount")
        m_Prescription_remarksColumn = Me.Columns("Prescription_remarks")
        m_Amount_cash_registerColumn = Me.Columns("Amount_cash_register")
        m_Amount_receipt_registerColumn = Me.Columns("Amount_receipt_register")
        m_Change_registerColumn = Me.Columns("Change_register")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
        m_Bank_amountColumn = Me.Columns("Bank_amount")
    End Sub

    ''' <summary>
    ''' Builds the schema, adding columns in a fixed order that sets their ordinals:
    ''' Account_insurance_id is 0, Patient_id is 1 and Bank_amount is 62. Positional access such as
    ''' ItemArray depends on this order, so inserting a column in the middle shifts every later
    ''' ordinal.
    ''' </summary>
    Friend Sub InitClass()
        ' Each column is created with no expression and MappingType.Element, so its value is
        ' stored directly and written as a child element in XML. Every caption is set equal to the
        ' column name.
        m_Account_insurance_idColumn = New DataColumn("Account_insurance_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Account_insurance_idColumn)
        ' The first six columns (Account_insurance_id through Division_receipt_sum_id) reject
        ' DBNull, together with the five audit columns near the end. All others accept it.
        m_Account_insurance_idColumn.AllowDBNull = false
        m_Account_insurance_idColumn.Caption = "Account_insurance_id"
        m_Patient_idColumn = New DataColumn("Patient_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = false
        m_Patient_idColumn.Caption = "Patient_id"
        m_Examination_dateColumn = New DataColumn("Examination_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Examination_dateColumn)
        m_Examination_dateColumn.AllowDBNull = false
        m_Examination_dateColumn.Caption = "Examination_date"
        m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Treatment_user_idColumn)
        m_Treatment_user_idColumn.AllowDBNull = false
        m_Treatment_user_idColumn.Caption = "Treatment_user_id"
        m_SeqColumn = New DataColumn("Seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = false
        m_SeqColumn.Caption = "Seq"
        m_Division_receipt_sum_idColumn = New DataColumn("Division_receipt_sum_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Division_receipt_sum_idColumn)
        m_Division_receipt_sum_idColumn.AllowDBNull = false
        m_Division_receipt_sum_idColumn.Caption = "Division_receipt_sum_id"
        ' From here through Bank_amount, except the audit group, every column sets AllowDBNull to
        ' true, so the value is optional.
        m_Medical_examination_scoreColumn = New DataColumn("Medical_examination_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Medical_examination_scoreColumn)
        m_Medical_examination_scoreColumn.AllowDBNull = true
        m_Medical_examination_scoreColumn.Caption = "Medical_examination_score"
        m_Medical_management_scoreColumn = New DataColumn("Medical_management_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Medical_management_scoreColumn)
        m_Medical_management_scoreColumn.AllowDBNull = true
        m_Medical_management_scoreColumn.Caption = "Medical_management_score"
        m_Home_medical_scoreColumn = New DataColumn("Home_medical_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Home_medical_scoreColumn)
        m_Home_medical_scoreColumn.AllowDBNull = true
        m_Home_medical_scoreColumn.Caption = "Home_medical_score"
        m_Medicine_scoreColumn = New DataColumn("Medicine_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Medicine_scoreColumn)
        m_Medicine_scoreColumn.AllowDBNull = true
        m_Medicine_scoreColumn.Caption = "Medicine_score"
        m_Injection_scoreColumn = New DataColumn("Injection_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Injection_scoreColumn)
        m_Injection_scoreColumn.AllowDBNull = true
        m_Injection_scoreColumn.Caption = "Injection_score"
        m_Treatment_scoreColumn = New DataColumn("Treatment_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Treatment_scoreColumn)
        m_Treatment_scoreColumn.AllowDBNull = true
        m_Treatment_scoreColumn.Caption = "Treatment_score"
        m_Operation_scoreColumn = New DataColumn("Operation_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Operation_scoreColumn)
        m_Operation_scoreColumn.AllowDBNull = true
        m_Operation_scoreColumn.Caption = "Operation_score"
        m_Esthesia_scoreColumn = New DataColumn("Esthesia_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Esthesia_scoreColumn)
        m_Esthesia_scoreColumn.AllowDBNull = true
        m_Esthesia_scoreColumn.Caption = "Esthesia_score"
        m_Inspection_scoreColumn = New DataColumn("Inspection_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Inspection_scoreColumn)
        m_Inspection_scoreColumn.AllowDBNull = true
        m_Inspection_scoreColumn.Caption = "Inspection_score"
        m_Image_examination_scoreColumn = New DataColumn("Image_examination_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Image_examination_scoreColumn)
        m_Image_examination_scoreColumn.AllowDBNull = true
        m_Image_examination_scoreColumn.Caption = "Image_examination_score"
        m_Rehabilitation_scoreColumn = New DataColumn("Rehabilitation_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Rehabilitation_scoreColumn)
        m_Rehabilitation_scoreColumn.AllowDBNull = true
        m_Rehabilitation_scoreColumn.Caption = "Rehabilitation_score"
        m_Mental_scoreColumn = New DataColumn("Mental_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mental_scoreColumn)
        m_Mental_scoreColumn.AllowDBNull = true
        m_Mental_scoreColumn.Caption = "Mental_score"
        m_Radiation_scoreColumn = New DataColumn("Radiation_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Radiation_scoreColumn)
        m_Radiation_scoreColumn.AllowDBNull = true
        m_Radiation_scoreColumn.Caption = "Radiation_score"
        m_Pathology_examination_scoreColumn = New DataColumn("Pathology_examination_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Pathology_examination_scoreColumn)
        m_Pathology_examination_scoreColumn.AllowDBNull = true
        m_Pathology_examination_scoreColumn.Caption = "Pathology_examination_score"
        m_Other_scoreColumn = New DataColumn("Other_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_scoreColumn)
        m_Other_scoreColumn.AllowDBNull = true
        m_Other_scoreColumn.Caption = "Other_score"
        m_Total_scoreColumn = New DataColumn("Total_score", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Total_scoreColumn)
        m_Total_scoreColumn.AllowDBNull = true
        m_Total_scoreColumn.Caption = "Total_score"
        ' Burden_amount is the first Decimal column. Amounts use Decimal, while ids, scores and
        ' Burden_rate use Int32.
        m_Burden_amountColumn = New DataColumn("Burden_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Burden_amountColumn)
        m_Burden_amountColumn.AllowDBNull = true
        m_Burden_amountColumn.Caption = "Burden_amount"
        m_Insurance_combi_idColumn = New DataColumn("Insurance_combi_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Insurance_combi_idColumn)
        m_Insurance_combi_idColumn.AllowDBNull = true
        m_Insurance_combi_idColumn.Caption = "Insurance_combi_id"
        ' Burden_rate is typed Int32, so it holds whole numbers only and cannot carry a fractional
        ' rate.
        m_Burden_rateColumn = New DataColumn("Burden_rate", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Burden_rateColumn)
        m_Burden_rateColumn.AllowDBNull = true
        m_Burden_rateColumn.Caption = "Burden_rate"
        m_Upper_amountColumn = New DataColumn("Upper_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Upper_amountColumn)
        m_Upper_amountColumn.AllowDBNull = true
        m_Upper_amountColumn.Caption = "Upper_amount"
        m_No_demand_amountColumn = New DataColumn("No_demand_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_No_demand_amountColumn)
        m_No_demand_amountColumn.AllowDBNull = true
        m_No_demand_amountColumn.Caption = "No_demand_amount"
        m_Overpaying_amountColumn = New DataColumn("Overpaying_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Overpaying_amountColumn)
        m_Overpaying_amountColumn.AllowDBNull = true
        m_Overpaying_amountColumn.Caption = "Overpaying_amount"
        m_Own_expense_item_id1Column = New DataColumn("Own_expense_item_id1", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Own_expense_item_id1Column)
        m_Own_expense_item_id1Column.AllowDBNull = true
        m_Own_expense_item_id1Column.Caption = "Own_expense_item_id1"
        m_Own_expense1Column = New DataColumn("Own_expense1", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Own_expense1Column)
        m_Own_expense1Column.AllowDBNull = true
        m_Own_expense1Column.Caption = "Own_expense1"
        ' The no-tax flags are nullable Booleans, so each slot has three states: True, False, or
        ' DBNull when unset.
        m_Own_expense_no_tax_flag1Column = New DataColumn("Own_expense_no_tax_flag1", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Own_expense_no_tax_flag1Column)
        m_Own_expense_no_tax_flag1Column.AllowDBNull = true
        m_Own_expense_no_tax_flag1Column.Caption = "Own_expense_no_tax_flag1"
        m_Own_expense_item_id2Column = New DataColumn("Own_expense_item_id2", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Own_expense_item_id2Column)
        m_Own_expense_item_id2Column.AllowDBNull = true
        m_Own_expense_item_id2Column.Caption = "Own_expense_item_id2"
        m_Own_expense2Column = New DataColumn("Own_expense2", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Own_expense2Column)
        m_Own_expense2Column.AllowDBNull = true
        m_Own_expense2Column.Caption = "Own_expense2"
        m_Own_expense_no_tax_flag2Column = New DataColumn("Own_expense_no_tax_flag2", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Own_expense_no_tax_flag2Column)
        m_Own_expense_no_tax_flag2Column.AllowDBNull = true
        m_Own_expense_no_tax_flag2Column.Caption = "Own_expense_no_tax_flag2"
        m_Own_expense_item_id3Column = New DataColumn("Own_expense_item_id3", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Own_expense_item_id3Column)
        m_Own_expense_item_id3Column.AllowDBNull = true
        m_Own_expense_item_id3Column.Caption = "Own_expense_item_id3"
        m_Own_expense3Column = New DataColumn("Own_expense3", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Own_expense3Column)
        m_Own_expense3Column.AllowDBNull = true
        m_Own_expense3Column.Caption = "Own_expense3"
        m_Own_expense_no_tax_flag3Column = New DataColumn("Own_expense_no_tax_flag3", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Own_expense_no_tax_flag3Column)
        m_Own_expense_no_tax_flag3Column.AllowDBNull = true
        m_Own_expense_no_tax_flag3Column.Caption = "Own_expense_no_tax_flag3"
        m_Total_own_expense_atColumn = New DataColumn("Total_own_expense_at", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Total_own_expense_atColumn)
        m_Total_own_expense_atColumn.AllowDBNull = true
        m_Total_own_expense_atColumn.Caption = "Total_own_expense_at"
        m_Total_own_expense_taxColumn = New DataColumn("Total_own_expense_tax", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Total_own_expense_taxColumn)
        m_Total_own_expense_taxColumn.AllowDBNull = true
        m_Total_own_expense_taxColumn.Caption = "Total_own_expense_tax"
        m_Total_own_expenseColumn = New DataColumn("Total_own_expense", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Total_own_expenseColumn)
        m_Total_own_expenseColumn.AllowDBNull = true
        m_Total_own_expenseColumn.Caption = "Total_own_expense"
        ' String columns are created without a MaxLength, so the table itself puts no limit on
        ' their length.
        m_RemarksColumn = New DataColumn("Remarks", GetType(System.String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_RemarksColumn)
        m_RemarksColumn.AllowDBNull = true
        m_RemarksColumn.Caption = "Remarks"
        m_ExplainingColumn = New DataColumn("Explaining", GetType(System.String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_ExplainingColumn)
        m_ExplainingColumn.AllowDBNull = true
        m_ExplainingColumn.Caption = "Explaining"
        m_Demand_amountColumn = New DataColumn("Demand_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Demand_amountColumn)
        m_Demand_amountColumn.AllowDBNull = true
        m_Demand_amountColumn.Caption = "Demand_amount"
        m_No_demand_recoveryColumn = New DataColumn("No_demand_recovery", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_No_demand_recoveryColumn)
        m_No_demand_recoveryColumn.AllowDBNull = true
        m_No_demand_recoveryColumn.Caption = "No_demand_recovery"
        m_Overpaying_repaymentColumn = New DataColumn("Overpaying_repayment", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Overpaying_repaymentColumn)
        m_Overpaying_repaymentColumn.AllowDBNull = true
        m_Overpaying_repaymentColumn.Caption = "Overpaying_repayment"
        m_Outstanding_recoveryColumn = New DataColumn("Outstanding_recovery", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Outstanding_recoveryColumn)
        m_Outstanding_recoveryColumn.AllowDBNull = true
        m_Outstanding_recoveryColumn.Caption = "Outstanding_recovery"
        m_Total_receipt_amountColumn = New DataColumn("Total_receipt_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Total_receipt_amountColumn)
        m_Total_receipt_amountColumn.AllowDBNull = true
        m_Total_receipt_amountColumn.Caption = "Total_receipt_amount"
        m_Cash_amountColumn = New DataColumn("Cash_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Cash_amountColumn)
        m_Cash_amountColumn.AllowDBNull = true
        m_Cash_amountColumn.Caption = "Cash_amount"
        m_Total_card_amountColumn = New DataColumn("Total_card_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Total_card_amountColumn)
        m_Total_card_amountColumn.AllowDBNull = true
        m_Total_card_amountColumn.Caption = "Total_card_amount"
        m_Outstanding_amountColumn = New DataColumn("Outstanding_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Outstanding_amountColumn)
        m_Outstanding_amountColumn.AllowDBNull = true
        m_Outstanding_amountColumn.Caption = "Outstanding_amount"
        ' This is the only flag typed Int32 rather than Boolean. The value it holds is an integer,
        ' not True or False.
        m_Limit_amount_flgColumn = New DataColumn("Limit_amount_flg", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Limit_amount_flgColumn)
        m_Limit_amount_flgColumn.AllowDBNull = true
        m_Limit_amount_flgColumn.Caption = "Limit_amount_flg"
        m_Total_payment_amountColumn = New DataColumn("Total_payment_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Total_payment_amountColumn)
        m_Total_payment_amountColumn.AllowDBNull = true
        m_Total_payment_amountColumn.Caption = "Total_payment_amount"
        m_Prescription_remarksColumn = New DataColumn("Prescription_remarks", GetType(System.String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Prescription_remarksColumn)
        m_Prescription_remarksColumn.AllowDBNull = true
        m_Prescription_remarksColumn.Caption = "Prescription_remarks"
        m_Amount_cash_registerColumn = New DataColumn("Amount_cash_register", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_cash_registerColumn)
        m_Amount_cash_registerColumn.AllowDBNull = true
        m_Amount_cash_registerColumn.Caption = "Amount_cash_register"
        m_Amount_receipt_registerColumn = New DataColumn("Amount_receipt_register", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_receipt_registerColumn)
        m_Amount_receipt_registerColumn.AllowDBNull = true
        m_Amount_receipt_registerColumn.Caption = "Amount_receipt_register"
        m_Change_registerColumn = New DataColumn("Change_register", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Change_registerColumn)
        m_Change_registerColumn.AllowDBNull = true
        m_Change_registerColumn.Caption = "Change_register"
        m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = true
        m_Base_idColumn.Caption = "Base_id"
        ' The audit columns start here. All four reject DBNull, as does Data_state below.
        m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = false
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = false
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = false
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = false
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Typed as the DataState enum, so the column only accepts values convertible to that enum
        ' type.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = false
        m_Data_stateColumn.Caption = "Data_state"
        m_Bank_amountColumn = New DataColumn("Bank_amount", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Bank_amountColumn)
        m_Bank_amountColumn.AllowDBNull = true
        m_Bank_amountColumn.Caption = "Bank_amount"
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The row it returns is
    ''' detached and only joins the table through AddAccount_insuranceRow.
    ''' </summary>
    Public Function NewAccount_insuranceRow() As Account_insuranceRow
        Return CType(Me.NewRow, Account_insuranceRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates, including in NewRow and when loading
    ''' data. That is why every row in the table is an Account_insuranceRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Account_insuranceRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it allocates row arrays, so row arrays it builds for this
    ''' table hold Account_insuranceRow elements.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Account_insuranceRow)
    End Function

    ''' <summary>
    ''' Each of these four overrides only forwards to the base. Keeping the MyBase call is what
    ''' raises the matching public event, so handlers on RowChanged, RowChanging, RowDeleted and
    ''' RowDeleting still fire.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted. No
    ''' pending delete remains for later change tracking, and the row becomes detached.
    ''' </summary>
    Public Sub RemoveAccount_insuranceRow(ByVal row As Account_insuranceRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' This overload takes no argument, unlike the one above. It creates the row itself, adds it
    ''' and returns it.
    ''' </summary>
    Public Function AddAccount_insuranceRow() As Account_insuranceRow
        Dim rowAccount_insuranceRow As Account_insuranceRow = CType(Me.NewRow, Account_insuranceRow)
        ' ItemArray is given one value, so only ordinal 0, Account_insurance_id, is set to 0. The
        ' remaining 62 columns keep their defaults, which is DBNull because InitClass sets no
        ' DefaultValue.
        rowAccount_insuranceRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowAccount_insuranceRow)
        ' The returned object is the same instance now held in Rows, so changes made through it
        ' show up in the table.
        Return rowAccount_insuranceRow
    End Function

End Class

End Namespace
