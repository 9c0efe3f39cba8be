Namespace Schema
''' <summary>
''' Stepping into any member of this typed DataTable in the debugger passes over it rather than
''' entering it, so the column setup and row factory code never shows up while stepping.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatmentcheck_lineTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one column of this table so row code can reach it without a name lookup;
    ''' InitClass creates and assigns all 24, and InitVars re-assigns them from Columns by name
    ''' after cloning.
    ''' </summary>
    Private m_Treatmentcheck_line_idColumn As DataColumn
    Private m_Treatmentcheck_idColumn As DataColumn
    Private m_Treatmentcheck_item_kbnColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Course_idColumn As DataColumn
    Private m_Goods_idColumn As DataColumn
    Private m_Actions_idColumn As DataColumn
    Private m_QuantityColumn As DataColumn
    Private m_AmountColumn As DataColumn
    ''' <summary>
    ''' Boolean column; like every column here it keeps the DataColumn default of allowing DBNull,
    ''' so a row can hold no value instead of False.
    ''' </summary>
    Private m_No_tax_flagColumn As DataColumn
    ''' <summary>
    ''' Its DataType is the CourseAccountKbn enum type, so rows store enum values in this column
    ''' rather than plain integers, unlike the Integer id columns around it.
    ''' </summary>
    Private m_Course_account_kbnColumn As DataColumn
    Private m_Amount_beforeColumn As DataColumn
    Private m_Discount_rateColumn As DataColumn
    Private m_Discount_amountColumn As DataColumn
    Private m_Amount_otherColumn As DataColumn
    Private m_Staff1_idColumn As DataColumn
    Private m_Staff2_idColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Also enum-typed, using DataState; the payment table declares the same column with the same
    ''' type.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in this assembly can create the table; it names the table and builds
    ''' every column at once, which is why CreateInstance can return a ready-to-use instance through
    ''' this constructor.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Treatmentcheck_lineTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' These Friend properties only return the cached fields, exposing the DataColumn objects for
    ''' indexing rows by column; they return whatever InitClass or the last InitVars call stored.
    ''' </summary>
    Friend ReadOnly Property Treatmentcheck_line_idColumn() As DataColumn
        Get
            Return Me.m_Treatmentcheck_line_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatmentcheck_idColumn() As DataColumn
        Get
            Return Me.m_Treatmentcheck_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatmentcheck_item_kbnColumn() As DataColumn
        Get
            Return Me.m_Treatmentcheck_item_kbnColumn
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

    Friend ReadOnly Property QuantityColumn() As DataColumn
        Get
            Return Me.m_QuantityColumn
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

    Friend ReadOnly Property Amount_otherColumn() As DataColumn
        Get
            Return Me.m_Amount_otherColumn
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

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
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
    ''' A row from NewTreatmentcheck_lineRow joins the table only through this call or Rows.Add;
    ''' adding a row that already belongs to a table raises an exception from the Rows collection.
    ''' </summary>
    Public Sub AddTreatmentcheck_lineRow(ByVal row As Treatmentcheck_lineRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and gives it this table's schema but no
    ''' rows; the clone's fields must then be pointed at the columns the clone actually holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Treatmentcheck_lineTable = CType(MyBase.Clone, Treatmentcheck_lineTable)
        ' Without this step the clone's column properties could refer to columns other than the
        ' ones in its own Columns collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base class produce this typed table instead of a plain DataTable when it copies
    ''' itself, which the CType cast in Clone depends on.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Treatmentcheck_lineTable()
    End Function

    ''' <summary>
    ''' Looks up each column by the exact name InitClass gave it; the Columns indexer returns
    ''' Nothing for an unknown name, so renaming a column in InitClass without changing its string
    ''' here leaves that field Nothing in clones.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Treatmentcheck_line_idColumn = Me.Columns("Treatmentcheck_line_id")
        Me.m_Treatmentcheck_idColumn = Me.Columns("Treatmentcheck_id")
        Me.m_Treatmentcheck_item_kbnColumn = Me.Columns("Treatmentcheck_item_kbn")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Course_idColumn = Me.Columns("Course_id")
        Me.m_Goods_idColumn = Me.Columns("Goods_id")
        Me.m_Actions_idColumn = Me.Columns("Actions_id")
        Me.m_QuantityColumn = Me.Columns("Quantity")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_No_tax_flagColumn = Me.Columns("No_tax_flag")
        Me.m_Course_account_kbnColumn = Me.Columns("Course_account_kbn")
        Me.m_Amount_beforeColumn = Me.Columns("Amount_before")
        Me.m_Discount_rateColumn = Me.Columns("Discount_rate")
        Me.m_Discount_amountColumn = Me.Columns("Discount_amount")
        Me.m_Amount_otherColumn = Me.Columns("Amount_other")
        Me.m_Staff1_idColumn = Me.Columns("Staff1_id")
        Me.m_Staff2_idColumn = Me.Columns("Staff2_id")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column order sets the ordinals, Treatmentcheck_line_id at 0 through Data_state at 23, so
    ''' index-based access depends on this sequence. Each column has no expression and
    ''' MappingType.Element, so it is written as an XML child element when serialized. This runs
    ''' once, from the constructor; running it again would fail because Columns.Add rejects
    ''' duplicate names.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Treatmentcheck_line_idColumn = New DataColumn("Treatmentcheck_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatmentcheck_line_idColumn)
        Me.m_Treatmentcheck_idColumn = New DataColumn("Treatmentcheck_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatmentcheck_idColumn)
        Me.m_Treatmentcheck_item_kbnColumn = New DataColumn("Treatmentcheck_item_kbn", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatmentcheck_item_kbnColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Course_idColumn = New DataColumn("Course_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_idColumn)
        Me.m_Goods_idColumn = New DataColumn("Goods_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_idColumn)
        Me.m_Actions_idColumn = New DataColumn("Actions_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_idColumn)
        ' Quantity and the amount columns use Decimal, which keeps base-ten values exact, e.g.
        ' three quantities of 0.1 sum to exactly 0.3.
        Me.m_QuantityColumn = New DataColumn("Quantity", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_QuantityColumn)
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        Me.m_No_tax_flagColumn = New DataColumn("No_tax_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_No_tax_flagColumn)
        Me.m_Course_account_kbnColumn = New DataColumn("Course_account_kbn", GetType(Global.FENDAZA.Common.Enums.CourseAccountKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_account_kbnColumn)
        Me.m_Amount_beforeColumn = New DataColumn("Amount_before", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_beforeColumn)
        ' No column has an expression, so the table never derives Amount from Amount_before,
        ' Discount_rate or Discount_amount; callers set each value themselves.
        Me.m_Discount_rateColumn = New DataColumn("Discount_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_rateColumn)
        Me.m_Discount_amountColumn = New DataColumn("Discount_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_amountColumn)
        Me.m_Amount_otherColumn = New DataColumn("Amount_other", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_otherColumn)
        ' Two separate staff id columns, each an Integer that may also hold DBNull.
        Me.m_Staff1_idColumn = New DataColumn("Staff1_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff1_idColumn)
        Me.m_Staff2_idColumn = New DataColumn("Staff2_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff2_idColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' Create_date and Update_date are plain Date columns with no default value, so they stay
        ' DBNull unless the caller fills them.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast cannot fail; the returned row is
    ''' detached, carries this schema, and is not in Rows until added.
    ''' </summary>
    Public Function NewTreatmentcheck_lineRow() As Treatmentcheck_lineRow
        Return CType(Me.NewRow, Treatmentcheck_lineRow)
    End Function

    ''' <summary>
    ''' The base class calls this whenever it creates a row, for NewRow as well as when loading
    ''' data, so rows the table creates are always Treatmentcheck_lineRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Treatmentcheck_lineRow(builder)
    End Function

    ''' <summary>
    ''' Tells the DataTable which class its rows are, for example when it builds typed arrays of
    ''' rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Treatmentcheck_lineRow)
    End Function
End Class
End Namespace
