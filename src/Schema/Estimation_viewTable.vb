Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Estimation_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one of the 39 column objects of this table. InitClass fills them at
    ''' construction and InitVars resets them after cloning. The matching Friend properties hand
    ''' them out so callers can index rows by DataColumn instead of by name string.
    ''' </summary>
    Private m_Estimation_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Estimation_dateColumn As DataColumn
    Private m_Estimation_amount_total_atColumn As DataColumn
    Private m_Estimation_amount_total_taxColumn As DataColumn
    Private m_Estimation_amount_totalColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Estimation_line_idColumn As DataColumn
    Private m_Account_item_kbnColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Treatment_nameColumn As DataColumn
    Private m_Course_idColumn As DataColumn
    Private m_Goods_idColumn As DataColumn
    Private m_Goods_nameColumn As DataColumn
    Private m_Actions_idColumn As DataColumn
    Private m_Actions_nameColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_No_tax_flagColumn As DataColumn
    Private m_Amount_beforeColumn As DataColumn
    Private m_Discount_rateColumn As DataColumn
    Private m_Discount_amountColumn As DataColumn
    Private m_Discount_idColumn As DataColumn
    Private m_Estimation_nameColumn As DataColumn
    Private m_Estimation_amount_depositColumn As DataColumn
    Private m_Staff1_idColumn As DataColumn
    Private m_Staff2_idColumn As DataColumn
    Private m_Staff_name1Column As DataColumn
    Private m_Staff_name2Column As DataColumn
    Private m_Staff_job_name1Column As DataColumn
    Private m_Staff_job_name2Column As DataColumn
    Private m_Estimation_expireColumn As DataColumn
    Private m_Estimation_commentColumn As DataColumn
    Private m_QuantityColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Being Friend, this constructor can be called only inside this assembly. CreateInstance calls
    ''' it as well, so every instance, whether new or cloned, starts by building the full column
    ''' set.
    ''' </summary>
    Friend Sub New()
        ' The base constructor sets TableName. A DataSet holding this table and the table's XML
        ' output both refer to it by this name.
        MyBase.New("Estimation_viewTable")
        ' The columns must exist before any row is made, because a row takes its value slots from
        ' the column collection when it is created.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' None of these accessors looks anything up. Each returns whatever InitClass or InitVars last
    ''' stored, which is Nothing if InitVars found no column of that name.
    ''' </summary>
    Friend ReadOnly Property Estimation_idColumn() As DataColumn
        Get
            Return Me.m_Estimation_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_dateColumn() As DataColumn
        Get
            Return Me.m_Estimation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_amount_total_atColumn() As DataColumn
        Get
            Return Me.m_Estimation_amount_total_atColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_amount_total_taxColumn() As DataColumn
        Get
            Return Me.m_Estimation_amount_total_taxColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_amount_totalColumn() As DataColumn
        Get
            Return Me.m_Estimation_amount_totalColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_line_idColumn() As DataColumn
        Get
            Return Me.m_Estimation_line_idColumn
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

    Friend ReadOnly Property Treatment_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_nameColumn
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

    Friend ReadOnly Property Goods_nameColumn() As DataColumn
        Get
            Return Me.m_Goods_nameColumn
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

    Friend ReadOnly Property AmountColumn() As DataColumn
        Get
            Return Me.m_AmountColumn
        End Get
    End Property

    Friend ReadOnly Property No_tax_flagColumn() As DataColumn
        Get
            Return Me.m_No_tax_flagColumn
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

    Friend ReadOnly Property Discount_idColumn() As DataColumn
        Get
            Return Me.m_Discount_idColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_nameColumn() As DataColumn
        Get
            Return Me.m_Estimation_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_amount_depositColumn() As DataColumn
        Get
            Return Me.m_Estimation_amount_depositColumn
        End Get
    End Property

    Friend ReadOnly Property Staff1_idColumn() As DataColumn
        Get
            Return Me.m_Staff1_idColumn
        End Get
    End Property

    Friend ReadOnly Property Staff2_idColumn() As DataColumn
        Get
            Return Me.m_Staff2_idColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_name1Column() As DataColumn
        Get
            Return Me.m_Staff_name1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_name2Column() As DataColumn
        Get
            Return Me.m_Staff_name2Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_name1Column() As DataColumn
        Get
            Return Me.m_Staff_job_name1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_name2Column() As DataColumn
        Get
            Return Me.m_Staff_job_name2Column
        End Get
    End Property

    Friend ReadOnly Property Estimation_expireColumn() As DataColumn
        Get
            Return Me.m_Estimation_expireColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_commentColumn() As DataColumn
        Get
            Return Me.m_Estimation_commentColumn
        End Get
    End Property

    Friend ReadOnly Property QuantityColumn() As DataColumn
        Get
            Return Me.m_QuantityColumn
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

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add attaches a row made by NewEstimation_viewRow. The base raises an error if the row
    ''' already belongs to this or another table. No key or unique constraint is defined, so two
    ''' rows with equal Estimation_id are both accepted.
    ''' </summary>
    Public Sub AddEstimation_viewRow(ByVal row As Estimation_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The copy gets the schema only; no rows are carried over.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone builds the copy through CreateInstance, so the object it returns is of this
        ' class and the CType succeeds.
        Dim cln As Estimation_viewTable = CType(MyBase.Clone, Estimation_viewTable)
        ' The base fills the copy's column collection itself. This call rebinds every field by
        ' name to the column now held in that collection, so the copy's typed accessors match the
        ' columns its rows actually use.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Overriding this makes base operations that create a new table, such as Clone and Copy,
    ''' produce an Estimation_viewTable rather than a plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Estimation_viewTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the exact name given in InitClass. A name missing from the collection sets
    ''' its field to Nothing without raising an error here; the failure only shows later, when that
    ''' accessor is used. Renaming a column in InitClass requires the same change on its line here.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Estimation_idColumn = Me.Columns("Estimation_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Estimation_dateColumn = Me.Columns("Estimation_date")
        Me.m_Estimation_amount_total_atColumn = Me.Columns("Estimation_amount_total_at")
        Me.m_Estimation_amount_total_taxColumn = Me.Columns("Estimation_amount_total_tax")
        Me.m_Estimation_amount_totalColumn = Me.Columns("Estimation_amount_total")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_Estimation_line_idColumn = Me.Columns("Estimation_line_id")
        Me.m_Account_item_kbnColumn = Me.Columns("Account_item_kbn")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Treatment_nameColumn = Me.Columns("Treatment_name")
        Me.m_Course_idColumn = Me.Columns("Course_id")
        Me.m_Goods_idColumn = Me.Columns("Goods_id")
        Me.m_Goods_nameColumn = Me.Columns("Goods_name")
        Me.m_Actions_idColumn = Me.Columns("Actions_id")
        Me.m_Actions_nameColumn = Me.Columns("Actions_name")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_No_tax_flagColumn = Me.Columns("No_tax_flag")
        Me.m_Amount_beforeColumn = Me.Columns("Amount_before")
        Me.m_Discount_rateColumn = Me.Columns("Discount_rate")
        Me.m_Discount_amountColumn = Me.Columns("Discount_amount")
        Me.m_Discount_idColumn = Me.Columns("Discount_id")
        Me.m_Estimation_nameColumn = Me.Columns("Estimation_name")
        Me.m_Estimation_amount_depositColumn = Me.Columns("Estimation_amount_deposit")
        Me.m_Staff1_idColumn = Me.Columns("Staff1_id")
        Me.m_Staff2_idColumn = Me.Columns("Staff2_id")
        Me.m_Staff_name1Column = Me.Columns("Staff_name1")
        Me.m_Staff_name2Column = Me.Columns("Staff_name2")
        Me.m_Staff_job_name1Column = Me.Columns("Staff_job_name1")
        Me.m_Staff_job_name2Column = Me.Columns("Staff_job_name2")
        Me.m_Estimation_expireColumn = Me.Columns("Estimation_expire")
        Me.m_Estimation_commentColumn = Me.Columns("Estimation_comment")
        Me.m_QuantityColumn = Me.Columns("Quantity")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds the schema. Each column gets a name, a .NET type, no expression (so it stores values
    ''' instead of computing them) and MappingType.Element (so it is written as a child element in
    ''' XML). The order of the Add calls fixes the ordinals: 0 for Estimation_id through 38 for
    ''' Data_state. No primary key, default value or AllowDBNull change is made, so every column of
    ''' a new row starts as DBNull and accepts DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Estimation_idColumn = New DataColumn("Estimation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Estimation_dateColumn = New DataColumn("Estimation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_dateColumn)
        ' The estimation totals, line amount, amount before, discount rate and amount, deposit and
        ' Quantity are all Decimal. Sums therefore keep exact base-10 digits: 0.1 plus 0.2 stored
        ' here compares equal to 0.3, which Double would not.
        Me.m_Estimation_amount_total_atColumn = New DataColumn("Estimation_amount_total_at", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_amount_total_atColumn)
        Me.m_Estimation_amount_total_taxColumn = New DataColumn("Estimation_amount_total_tax", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_amount_total_taxColumn)
        Me.m_Estimation_amount_totalColumn = New DataColumn("Estimation_amount_total", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_amount_totalColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        Me.m_Estimation_line_idColumn = New DataColumn("Estimation_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_line_idColumn)
        ' The column type is the enum itself, so values read from this column come back typed as
        ' AccountItemKbn rather than as Integer.
        Me.m_Account_item_kbnColumn = New DataColumn("Account_item_kbn", GetType(Global.FENDAZA.Common.Enums.AccountItemKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_item_kbnColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Treatment_nameColumn = New DataColumn("Treatment_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_nameColumn)
        Me.m_Course_idColumn = New DataColumn("Course_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_idColumn)
        Me.m_Goods_idColumn = New DataColumn("Goods_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_idColumn)
        Me.m_Goods_nameColumn = New DataColumn("Goods_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_nameColumn)
        Me.m_Actions_idColumn = New DataColumn("Actions_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_idColumn)
        Me.m_Actions_nameColumn = New DataColumn("Actions_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_nameColumn)
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        ' A new row holds DBNull here rather than False until it is set, so code that reads the
        ' flag must check for null first.
        Me.m_No_tax_flagColumn = New DataColumn("No_tax_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_No_tax_flagColumn)
        Me.m_Amount_beforeColumn = New DataColumn("Amount_before", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_beforeColumn)
        Me.m_Discount_rateColumn = New DataColumn("Discount_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_rateColumn)
        Me.m_Discount_amountColumn = New DataColumn("Discount_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_amountColumn)
        Me.m_Discount_idColumn = New DataColumn("Discount_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_idColumn)
        Me.m_Estimation_nameColumn = New DataColumn("Estimation_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_nameColumn)
        Me.m_Estimation_amount_depositColumn = New DataColumn("Estimation_amount_deposit", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_amount_depositColumn)
        Me.m_Staff1_idColumn = New DataColumn("Staff1_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff1_idColumn)
        Me.m_Staff2_idColumn = New DataColumn("Staff2_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff2_idColumn)
        Me.m_Staff_name1Column = New DataColumn("Staff_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_name1Column)
        Me.m_Staff_name2Column = New DataColumn("Staff_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_name2Column)
        Me.m_Staff_job_name1Column = New DataColumn("Staff_job_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_job_name1Column)
        Me.m_Staff_job_name2Column = New DataColumn("Staff_job_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_job_name2Column)
        ' Unlike Estimation_date this is an Integer, so it cannot be compared directly with the
        ' Date columns.
        Me.m_Estimation_expireColumn = New DataColumn("Estimation_expire", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_expireColumn)
        Me.m_Estimation_commentColumn = New DataColumn("Estimation_comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_commentColumn)
        ' Being Decimal rather than Integer, Quantity can hold fractional values such as 1.5.
        Me.m_QuantityColumn = New DataColumn("Quantity", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_QuantityColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' The audit and state columns Base_id, Create_date, Create_user_id, Update_date,
        ' Update_user_id and Data_state close this table in the same order and with the same types
        ' as the other two tables shown.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Like Account_item_kbn, this column is typed by its enum, so values read from it come
        ' back as DataState.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder, so the cast always succeeds. The row is
    ''' detached and does not appear in Rows until it is passed to AddEstimation_viewRow.
    ''' </summary>
    Public Function NewEstimation_viewRow() As Estimation_viewRow
        Return CType(Me.NewRow, Estimation_viewRow)
    End Function

    ''' <summary>
    ''' The base calls this for each row it creates, both through NewRow and when loading data, so
    ''' every row in this table is an Estimation_viewRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Estimation_viewRow(builder)
    End Function

    ''' <summary>
    ''' Reports the row class to the base so it can create rows and row arrays of that type.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Estimation_viewRow)
    End Function
End Class
End Namespace
