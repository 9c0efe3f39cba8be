Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them, so
''' stepping from calling code passes straight through the column plumbing below.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_insurance_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Each m_...Column field holds the same DataColumn object that sits in Me.Columns. InitClass
    ''' fills the fields when the table is built, InitVars binds them again after a clone, and the
    ''' read-only properties below return them without any lookup by name.
    ''' </summary>
    Private m_Account_insurance_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Medical_noColumn As DataColumn
    Private m_First_nameColumn As DataColumn
    Private m_Last_nameColumn As DataColumn
    ''' <summary>
    ''' Like every column in this table, this Date column accepts DBNull, because InitClass never
    ''' sets AllowDBNull and a DataColumn allows nulls by default.
    ''' </summary>
    Private m_Examination_dateColumn As DataColumn
    Private m_Treatment_user_idColumn As DataColumn
    Private m_Treatment_user_nameColumn As DataColumn
    ''' <summary>
    ''' Seq is a plain Integer column. Nothing in this table increments it or keeps it unique, so
    ''' any numbering has to come from the code that fills the rows.
    ''' </summary>
    Private m_SeqColumn As DataColumn
    Private m_Division_receipt_sum_idColumn As DataColumn
    ''' <summary>
    ''' The score fields from here down to m_Total_scoreColumn are all Integer columns, so they hold
    ''' whole numbers only.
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
    ''' <summary>
    ''' Money columns such as Burden_amount are Decimal, which keeps amounts exact instead of
    ''' subject to binary floating-point rounding.
    ''' </summary>
    Private m_Rehabilitation_scoreColumn As DataColumn
    Private m_Mental_scoreColumn As DataColumn
    Private m_Radiation_scoreColumn As DataColumn
    Private m_Pathology_examination_scoreColumn As DataColumn
    Private m_Other_scoreColumn As DataColumn
    Private m_Total_scoreColumn As DataColumn
    Private m_Burden_amountColumn As DataColumn
    Private m_Insurance_combi_idColumn As DataColumn
    ''' <summary>
    ''' This column is typed with an enum from FENDAZA.Common.EnumsReceipt rather than with Integer.
    ''' It is one of the two enum-typed columns, the other being Data_state.
    ''' </summary>
    Private m_Insurance_kindColumn As DataColumn
    Private m_Primary_patient_insurance_idColumn As DataColumn
    ''' <summary>
    ''' Four numbered public-money id columns, 1 to 4, each an Integer that may be DBNull. The table
    ''' does not check that they differ from each other or that they are filled in order.
    ''' </summary>
    Private m_Patient_public_money_id1Column As DataColumn
    Private m_Patient_public_money_id2Column As DataColumn
    Private m_Patient_public_money_id3Column As DataColumn
    Private m_Patient_public_money_id4Column As DataColumn
    ''' <summary>
    ''' Burden_rate is an Integer column, not Decimal, so it holds whole numbers only.
    ''' </summary>
    Private m_Burden_rateColumn As DataColumn
    Private m_Upper_amountColumn As DataColumn
    Private m_No_demand_amountColumn As DataColumn
    Private m_Overpaying_amountColumn As DataColumn
    ''' <summary>
    ''' The own-expense columns come in three numbered triples. Each triple is an Integer item id, a
    ''' Decimal amount and a Boolean no-tax flag, and triple n carries the suffix n on all three
    ''' names.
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
    ''' <summary>
    ''' The three Total_own_expense fields refer to separate stored Decimal columns, not to
    ''' expressions over Own_expense1 to Own_expense3.
    ''' </summary>
    Private m_Total_own_expense_atColumn As DataColumn
    Private m_Total_own_expense_taxColumn As DataColumn
    Private m_Total_own_expenseColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_ExplainingColumn As DataColumn
    ''' <summary>
    ''' The demand, recovery, repayment, receipt and payment-method columns are all independent
    ''' Decimals. No expression here ties Total_receipt_amount to Cash_amount, Bank_amount and
    ''' Total_card_amount, for example.
    ''' </summary>
    Private m_Demand_amountColumn As DataColumn
    Private m_No_demand_recoveryColumn As DataColumn
    Private m_Overpaying_repaymentColumn As DataColumn
    Private m_Outstanding_recoveryColumn As DataColumn
    Private m_Total_receipt_amountColumn As DataColumn
    Private m_Cash_amountColumn As DataColumn
    Private m_Bank_amountColumn As DataColumn
    Private m_Total_card_amountColumn As DataColumn
    Private m_Outstanding_amountColumn As DataColumn
    ''' <summary>
    ''' Limit_amount_flg is an Integer, unlike the Boolean own-expense flags, so it can hold values
    ''' other than 0 and 1.
    ''' </summary>
    Private m_Limit_amount_flgColumn As DataColumn
    Private m_Total_payment_amountColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    ''' <summary>
    ''' The create and update columns come in pairs typed Date and Integer. Nothing in this table
    ''' stamps them, so they hold whatever the filling code writes.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Data_state is typed with the enum FENDAZA.Common.Enums.DataState. It is the last column that
    ''' InitClass adds.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The Friend constructor means code outside the assembly cannot create the table directly. It
    ''' sets the table name and then runs InitClass, so all 69 columns and their fields exist before
    ''' the object is returned.
    ''' </summary>
    Friend Sub New()
        ' This string becomes the TableName, the name by which a DataSet holding the table finds
        ' it.
        MyBase.New("Account_insurance_viewTable")
        ' InitClass has to run here, because the properties only return fields, and those fields
        ' stay Nothing until InitClass assigns them.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Every property from here down returns a cached field, so reading one costs no name lookup.
    ''' If a column in Me.Columns is ever removed or replaced, the matching property keeps returning
    ''' the old object until InitVars runs again.
    ''' </summary>
    Friend ReadOnly Property Account_insurance_idColumn() As DataColumn
        Get
            Return Me.m_Account_insurance_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return Me.m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property First_nameColumn() As DataColumn
        Get
            Return Me.m_First_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Last_nameColumn() As DataColumn
        Get
            Return Me.m_Last_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_nameColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Division_receipt_sum_idColumn() As DataColumn
        Get
            Return Me.m_Division_receipt_sum_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_examination_scoreColumn() As DataColumn
        Get
            Return Me.m_Medical_examination_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_management_scoreColumn() As DataColumn
        Get
            Return Me.m_Medical_management_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Home_medical_scoreColumn() As DataColumn
        Get
            Return Me.m_Home_medical_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Medicine_scoreColumn() As DataColumn
        Get
            Return Me.m_Medicine_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Injection_scoreColumn() As DataColumn
        Get
            Return Me.m_Injection_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_scoreColumn() As DataColumn
        Get
            Return Me.m_Treatment_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Operation_scoreColumn() As DataColumn
        Get
            Return Me.m_Operation_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Esthesia_scoreColumn() As DataColumn
        Get
            Return Me.m_Esthesia_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Inspection_scoreColumn() As DataColumn
        Get
            Return Me.m_Inspection_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Image_examination_scoreColumn() As DataColumn
        Get
            Return Me.m_Image_examination_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Rehabilitation_scoreColumn() As DataColumn
        Get
            Return Me.m_Rehabilitation_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Mental_scoreColumn() As DataColumn
        Get
            Return Me.m_Mental_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Radiation_scoreColumn() As DataColumn
        Get
            Return Me.m_Radiation_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Pathology_examination_scoreColumn() As DataColumn
        Get
            Return Me.m_Pathology_examination_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Other_scoreColumn() As DataColumn
        Get
            Return Me.m_Other_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Total_scoreColumn() As DataColumn
        Get
            Return Me.m_Total_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Burden_amountColumn() As DataColumn
        Get
            Return Me.m_Burden_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_combi_idColumn() As DataColumn
        Get
            Return Me.m_Insurance_combi_idColumn
        End Get
    End Property

    ''' <summary>
    ''' This returns the enum-typed column. Its DataType is InsuranceKind, not Integer, so code that
    ''' compares or copies values should expect that type.
    ''' </summary>
    Friend ReadOnly Property Insurance_kindColumn() As DataColumn
        Get
            Return Me.m_Insurance_kindColumn
        End Get
    End Property

    Friend ReadOnly Property Primary_patient_insurance_idColumn() As DataColumn
        Get
            Return Me.m_Primary_patient_insurance_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id1Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id1Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id2Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id2Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id3Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id3Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id4Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id4Column
        End Get
    End Property

    Friend ReadOnly Property Burden_rateColumn() As DataColumn
        Get
            Return Me.m_Burden_rateColumn
        End Get
    End Property

    Friend ReadOnly Property Upper_amountColumn() As DataColumn
        Get
            Return Me.m_Upper_amountColumn
        End Get
    End Property

    Friend ReadOnly Property No_demand_amountColumn() As DataColumn
        Get
            Return Me.m_No_demand_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Overpaying_amountColumn() As DataColumn
        Get
            Return Me.m_Overpaying_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_id1Column() As DataColumn
        Get
            Return Me.m_Own_expense_item_id1Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense1Column() As DataColumn
        Get
            Return Me.m_Own_expense1Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_no_tax_flag1Column() As DataColumn
        Get
            Return Me.m_Own_expense_no_tax_flag1Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_id2Column() As DataColumn
        Get
            Return Me.m_Own_expense_item_id2Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense2Column() As DataColumn
        Get
            Return Me.m_Own_expense2Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_no_tax_flag2Column() As DataColumn
        Get
            Return Me.m_Own_expense_no_tax_flag2Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_id3Column() As DataColumn
        Get
            Return Me.m_Own_expense_item_id3Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense3Column() As DataColumn
        Get
            Return Me.m_Own_expense3Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_no_tax_flag3Column() As DataColumn
        Get
            Return Me.m_Own_expense_no_tax_flag3Column
        End Get
    End Property

    Friend ReadOnly Property Total_own_expense_atColumn() As DataColumn
        Get
            Return Me.m_Total_own_expense_atColumn
        End Get
    End Property

    Friend ReadOnly Property Total_own_expense_taxColumn() As DataColumn
        Get
            Return Me.m_Total_own_expense_taxColumn
        End Get
    End Property

    Friend ReadOnly Property Total_own_expenseColumn() As DataColumn
        Get
            Return Me.m_Total_own_expenseColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property ExplainingColumn() As DataColumn
        Get
            Return Me.m_ExplainingColumn
        End Get
    End Property

    Friend ReadOnly Property Demand_amountColumn() As DataColumn
        Get
            Return Me.m_Demand_amountColumn
        End Get
    End Property

    Friend ReadOnly Property No_demand_recoveryColumn() As DataColumn
        Get
            Return Me.m_No_demand_recoveryColumn
        End Get
    End Property

    Friend ReadOnly Property Overpaying_repaymentColumn() As DataColumn
        Get
            Return Me.m_Overpaying_repaymentColumn
        End Get
    End Property

    Friend ReadOnly Property Outstanding_recoveryColumn() As DataColumn
        Get
            Return Me.m_Outstanding_recoveryColumn
        End Get
    End Property

    Friend ReadOnly Property Total_receipt_amountColumn() As DataColumn
        Get
            Return Me.m_Total_receipt_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Cash_amountColumn() As DataColumn
        Get
            Return Me.m_Cash_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Bank_amountColumn() As DataColumn
        Get
            Return Me.m_Bank_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Total_card_amountColumn() As DataColumn
        Get
            Return Me.m_Total_card_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Outstanding_amountColumn() As DataColumn
        Get
            Return Me.m_Outstanding_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Limit_amount_flgColumn() As DataColumn
        Get
            Return Me.m_Limit_amount_flgColumn
        End Get
    End Property

    Friend ReadOnly Property Total_payment_amountColumn() As DataColumn
        Get
            Return Me.m_Total_payment_amountColumn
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
    ''' This returns the column whose DataType is the DataState enum. It is the last of the 69
    ''' accessors and matches the last column added in InitClass.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Adds a row to Rows. The row should come from NewAccount_insurance_viewRow on this same
    ''' table, because DataRowCollection.Add throws ArgumentException for a row that belongs to
    ''' another table or is already in this one. A successful add moves the row's RowState from
    ''' Detached to Added.
    ''' </summary>
    Public Sub AddAccount_insurance_viewRow(ByVal row As Account_insurance_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Clone copies the schema without any data. MyBase.Clone builds the copy through
    ''' CreateInstance, which is why the CType to Account_insurance_viewTable succeeds. InitVars
    ''' then reads every field again from cln.Columns by name, so the clone's properties return the
    ''' column objects that are actually in the clone's collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Account_insurance_viewTable = CType(MyBase.Clone, Account_insurance_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs a new empty table of the same kind, for example
    ''' inside Clone. Returning the typed class keeps copies typed, and its constructor gives them
    ''' the full column set.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Account_insurance_viewTable()
    End Function

    ''' <summary>
    ''' Binds each field again to the column of the same name in Me.Columns. The string indexer
    ''' returns Nothing for a name that is not present, so a missing or renamed column leaves its
    ''' field, and its property, Nothing instead of raising an error here. For that reason the names
    ''' must match those given in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Account_insurance_idColumn = Me.Columns("Account_insurance_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Medical_noColumn = Me.Columns("Medical_no")
        Me.m_First_nameColumn = Me.Columns("First_name")
        Me.m_Last_nameColumn = Me.Columns("Last_name")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Treatment_user_idColumn = Me.Columns("Treatment_user_id")
        Me.m_Treatment_user_nameColumn = Me.Columns("Treatment_user_name")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Division_receipt_sum_idColumn = Me.Columns("Division_receipt_sum_id")
        Me.m_Medical_examination_scoreColumn = Me.Columns("Medical_examination_score")
        Me.m_Medical_management_scoreColumn = Me.Columns("Medical_management_score")
        Me.m_Home_medical_scoreColumn = Me.Columns("Home_medical_score")
        Me.m_Medicine_scoreColumn = Me.Columns("Medicine_score")
        Me.m_Injection_scoreColumn = Me.Columns("Injection_score")
        Me.m_Treatment_scoreColumn = Me.Columns("Treatment_score")
        Me.m_Operation_scoreColumn = Me.Columns("Operation_score")
        Me.m_Esthesia_scoreColumn = Me.Columns("Esthesia_score")
        Me.m_Inspection_scoreColumn = Me.Columns("Inspection_score")
        Me.m_Image_examination_scoreColumn = Me.Columns("Image_examination_score")
        Me.m_Rehabilitation_scoreColumn = Me.Columns("Rehabilitation_score")
        Me.m_Mental_scoreColumn = Me.Columns("Mental_score")
        Me.m_Radiation_scoreColumn = Me.Columns("Radiation_score")
        Me.m_Pathology_examination_scoreColumn = Me.Columns("Pathology_examination_score")
        Me.m_Other_scoreColumn = Me.Columns("Other_score")
        Me.m_Total_scoreColumn = Me.Columns("Total_score")
        Me.m_Burden_amountColumn = Me.Columns("Burden_amount")
        Me.m_Insurance_combi_idColumn = Me.Columns("Insurance_combi_id")
        Me.m_Insurance_kindColumn = Me.Columns("Insurance_kind")
        Me.m_Primary_patient_insurance_idColumn = Me.Columns("Primary_patient_insurance_id")
        Me.m_Patient_public_money_id1Column = Me.Columns("Patient_public_money_id1")
        Me.m_Patient_public_money_id2Column = Me.Columns("Patient_public_money_id2")
        Me.m_Patient_public_money_id3Column = Me.Columns("Patient_public_money_id3")
        Me.m_Patient_public_money_id4Column = Me.Columns("Patient_public_money_id4")
        Me.m_Burden_rateColumn = Me.Columns("Burden_rate")
        Me.m_Upper_amountColumn = Me.Columns("Upper_amount")
        Me.m_No_demand_amountColumn = Me.Columns("No_demand_amount")
        Me.m_Overpaying_amountColumn = Me.Columns("Overpaying_amount")
        Me.m_Own_expense_item_id1Column = Me.Columns("Own_expense_item_id1")
        Me.m_Own_expense1Column = Me.Columns("Own_expense1")
        Me.m_Own_expense_no_tax_flag1Column = Me.Columns("Own_expense_no_tax_flag1")
        Me.m_Own_expense_item_id2Column = Me.Columns("Own_expense_item_id2")
        Me.m_Own_expense2Column = Me.Columns("Own_expense2")
        Me.m_Own_expense_no_tax_flag2Column = Me.Columns("Own_expense_no_tax_flag2")
        Me.m_Own_expense_item_id3Column = Me.Columns("Own_expense_item_id3")
        Me.m_Own_expense3Column = Me.Columns("Own_expense3")
        Me.m_Own_expense_no_tax_flag3Column = Me.Columns("Own_expense_no_tax_flag3")
        Me.m_Total_own_expense_atColumn = Me.Columns("Total_own_expense_at")
        Me.m_Total_own_expense_taxColumn = Me.Columns("Total_own_expense_tax")
        Me.m_Total_own_expenseColumn = Me.Columns("Total_own_expense")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_ExplainingColumn = Me.Columns("Explaining")
        Me.m_Demand_amountColumn = Me.Columns("Demand_amount")
        Me.m_No_demand_recoveryColumn = Me.Columns("No_demand_recovery")
        Me.m_Overpaying_repaymentColumn = Me.Columns("Overpaying_repayment")
        Me.m_Outstanding_recoveryColumn = Me.Columns("Outstanding_recovery")
        Me.m_Total_receipt_amountColumn = Me.Columns("Total_receipt_amount")
        Me.m_Cash_amountColumn = Me.Columns("Cash_amount")
        Me.m_Bank_amountColumn = Me.Columns("Bank_amount")
        Me.m_Total_card_amountColumn = Me.Columns("Total_card_amount")
        Me.m_Outstanding_amountColumn = Me.Columns("Outstanding_amount")
        Me.m_Limit_amount_flgColumn = Me.Columns("Limit_amount_flg")
        Me.m_Total_payment_amountColumn = Me.Columns("Total_payment_amount")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        ' This is the last binding. InitVars, InitClass, the field list and the property list all
        ' cover the same 69 columns in the same order, so a column added to one must be added to
        ' all four.
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates each column with its name, its type, no expression (Nothing) and
    ''' MappingType.Element, then adds it to Columns right after assigning its field. The order of
    ''' the Add calls fixes each column's ordinal, so positional access such as ItemArray follows
    ''' this list. Columns.Add throws for a duplicate name, so each name can appear only once.
    ''' </summary>
    Friend Sub InitClass()
        ' Account_insurance_id is an ordinary Integer column. No primary key, unique constraint or
        ' AutoIncrement is set, so duplicate or DBNull ids are accepted.
        Me.m_Account_insurance_idColumn = New DataColumn("Account_insurance_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_insurance_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_noColumn)
        Me.m_First_nameColumn = New DataColumn("First_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_nameColumn)
        Me.m_Last_nameColumn = New DataColumn("Last_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Last_nameColumn)
        ' Date is System.DateTime, so the column stores date and time together and does not cut
        ' the value down to the day.
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_idColumn)
        Me.m_Treatment_user_nameColumn = New DataColumn("Treatment_user_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_nameColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_Division_receipt_sum_idColumn = New DataColumn("Division_receipt_sum_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_receipt_sum_idColumn)
        Me.m_Medical_examination_scoreColumn = New DataColumn("Medical_examination_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_examination_scoreColumn)
        Me.m_Medical_management_scoreColumn = New DataColumn("Medical_management_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_management_scoreColumn)
        Me.m_Home_medical_scoreColumn = New DataColumn("Home_medical_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Home_medical_scoreColumn)
        Me.m_Medicine_scoreColumn = New DataColumn("Medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medicine_scoreColumn)
        Me.m_Injection_scoreColumn = New DataColumn("Injection_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Injection_scoreColumn)
        Me.m_Treatment_scoreColumn = New DataColumn("Treatment_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_scoreColumn)
        Me.m_Operation_scoreColumn = New DataColumn("Operation_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Operation_scoreColumn)
        Me.m_Esthesia_scoreColumn = New DataColumn("Esthesia_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Esthesia_scoreColumn)
        Me.m_Inspection_scoreColumn = New DataColumn("Inspection_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inspection_scoreColumn)
        Me.m_Image_examination_scoreColumn = New DataColumn("Image_examination_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Image_examination_scoreColumn)
        Me.m_Rehabilitation_scoreColumn = New DataColumn("Rehabilitation_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Rehabilitation_scoreColumn)
        Me.m_Mental_scoreColumn = New DataColumn("Mental_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mental_scoreColumn)
        Me.m_Radiation_scoreColumn = New DataColumn("Radiation_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Radiation_scoreColumn)
        Me.m_Pathology_examination_scoreColumn = New DataColumn("Pathology_examination_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pathology_examination_scoreColumn)
        Me.m_Other_scoreColumn = New DataColumn("Other_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other_scoreColumn)
        ' As with every column, the expression is Nothing, so Total_score is stored data and is
        ' not summed from the category scores. If a row gets 10 and 20 written into two score
        ' columns, Total_score stays DBNull until something sets it.
        Me.m_Total_scoreColumn = New DataColumn("Total_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Total_scoreColumn)
        Me.m_Burden_amountColumn = New DataColumn("Burden_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Burden_amountColumn)
        Me.m_Insurance_combi_idColumn = New DataColumn("Insurance_combi_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_combi_idColumn)
        ' The enum InsuranceKind is passed as the DataType, which ties this column to that enum's
        ' definition in the common library.
        Me.m_Insurance_kindColumn = New DataColumn("Insurance_kind", GetType(Global.FENDAZA.Common.EnumsReceipt.InsuranceKind), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_kindColumn)
        Me.m_Primary_patient_insurance_idColumn = New DataColumn("Primary_patient_insurance_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Primary_patient_insurance_idColumn)
        Me.m_Patient_public_money_id1Column = New DataColumn("Patient_public_money_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id1Column)
        Me.m_Patient_public_money_id2Column = New DataColumn("Patient_public_money_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id2Column)
        Me.m_Patient_public_money_id3Column = New DataColumn("Patient_public_money_id3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id3Column)
        Me.m_Patient_public_money_id4Column = New DataColumn("Patient_public_money_id4", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id4Column)
        ' Burden_rate is created as Integer, with the same no-expression, element mapping as the
        ' columns around it.
        Me.m_Burden_rateColumn = New DataColumn("Burden_rate", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Burden_rateColumn)
        Me.m_Upper_amountColumn = New DataColumn("Upper_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Upper_amountColumn)
        Me.m_No_demand_amountColumn = New DataColumn("No_demand_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_No_demand_amountColumn)
        Me.m_Overpaying_amountColumn = New DataColumn("Overpaying_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Overpaying_amountColumn)
        Me.m_Own_expense_item_id1Column = New DataColumn("Own_expense_item_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense_item_id1Column)
        Me.m_Own_expense1Column = New DataColumn("Own_expense1", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense1Column)
        ' No DefaultValue is set, so in a new row this Boolean flag starts as DBNull, not False,
        ' and code reading it has to handle DBNull. The same holds for every column in the table.
        Me.m_Own_expense_no_tax_flag1Column = New DataColumn("Own_expense_no_tax_flag1", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense_no_tax_flag1Column)
        Me.m_Own_expense_item_id2Column = New DataColumn("Own_expense_item_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense_item_id2Column)
        Me.m_Own_expense2Column = New DataColumn("Own_expense2", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense2Column)
        Me.m_Own_expense_no_tax_flag2Column = New DataColumn("Own_expense_no_tax_flag2", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense_no_tax_flag2Column)
        Me.m_Own_expense_item_id3Column = New DataColumn("Own_expense_item_id3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense_item_id3Column)
        Me.m_Own_expense3Column = New DataColumn("Own_expense3", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense3Column)
        Me.m_Own_expense_no_tax_flag3Column = New DataColumn("Own_expense_no_tax_flag3", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense_no_tax_flag3Column)
        ' Total_own_expense_at, Total_own_expense_tax and Total_own_expense are three separate
        ' stored Decimals. Nothing here makes at plus tax equal the total; that holds only if the
        ' writing code keeps it so.
        Me.m_Total_own_expense_atColumn = New DataColumn("Total_own_expense_at", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Total_own_expense_atColumn)
        Me.m_Total_own_expense_taxColumn = New DataColumn("Total_own_expense_tax", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Total_own_expense_taxColumn)
        Me.m_Total_own_expenseColumn = New DataColumn("Total_own_expense", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Total_own_expenseColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        Me.m_ExplainingColumn = New DataColumn("Explaining", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ExplainingColumn)
        Me.m_Demand_amountColumn = New DataColumn("Demand_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Demand_amountColumn)
        Me.m_No_demand_recoveryColumn = New DataColumn("No_demand_recovery", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_No_demand_recoveryColumn)
        Me.m_Overpaying_repaymentColumn = New DataColumn("Overpaying_repayment", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Overpaying_repaymentColumn)
        Me.m_Outstanding_recoveryColumn = New DataColumn("Outstanding_recovery", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Outstanding_recoveryColumn)
        Me.m_Total_receipt_amountColumn = New DataColumn("Total_receipt_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Total_receipt_amountColumn)
        Me.m_Cash_amountColumn = New DataColumn("Cash_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cash_amountColumn)
        Me.m_Bank_amountColumn = New DataColumn("Bank_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bank_amountColumn)
        Me.m_Total_card_amountColumn = New DataColumn("Total_card_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Total_card_amountColumn)
        Me.m_Outstanding_amountColumn = New DataColumn("Outstanding_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Outstanding_amountColumn)
        ' Limit_amount_flg is created as Integer, not Boolean, so it accepts any whole number.
        Me.m_Limit_amount_flgColumn = New DataColumn("Limit_amount_flg", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Limit_amount_flgColumn)
        ' Total_payment_amount is created as its own Decimal column and is not derived from the
        ' receipt or outstanding columns.
        Me.m_Total_payment_amountColumn = New DataColumn("Total_payment_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Total_payment_amountColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is added last, which gives it ordinal 68 counted from zero among the 69
        ' columns.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Returns a new detached row shaped to this table. NewRow calls NewRowFromBuilder below, so
    ''' the CType to Account_insurance_viewRow holds. Every column starts as DBNull, and the row is
    ''' not in Rows until it is passed to AddAccount_insurance_viewRow.
    ''' </summary>
    Public Function NewAccount_insurance_viewRow() As Account_insurance_viewRow
        Return CType(Me.NewRow, Account_insurance_viewRow)
    End Function

    ''' <summary>
    ''' This is the base-class hook that creates each row object for this table. Returning
    ''' Account_insurance_viewRow here is what makes rows typed, whether they come from NewRow or
    ''' from loading data.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Account_insurance_viewRow(builder)
    End Function

    ''' <summary>
    ''' Reports the typed row class to the base class, which uses it when it builds arrays of this
    ''' table's rows. It must name the same class that NewRowFromBuilder creates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Account_insurance_viewRow)
    End Function
End Class
End Namespace
