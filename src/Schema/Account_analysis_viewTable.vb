Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over every member of this table class instead of
''' stopping inside them, so breakpoints placed here are skipped when stepping.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_analysis_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Each cached column field must point to a column owned by this table instance; InitClass sets
    ''' them on construction and InitVars resets them by name after a clone.
    ''' </summary>
    Private m_Patient_idColumn As DataColumn
    Private m_Zip_code_homeColumn As DataColumn
    Private m_Pay_dateColumn As DataColumn
    Private m_Advertise_idColumn As DataColumn
    Private m_AgeColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Account_line_idColumn As DataColumn
    Private m_Account_item_kbnColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Course_idColumn As DataColumn
    Private m_Goods_idColumn As DataColumn
    Private m_Position_idColumn As DataColumn
    Private m_Position2_idColumn As DataColumn
    Private m_Staff_idColumn As DataColumn
    Private m_Staff2_idColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_Amount_trueColumn As DataColumn
    Private m_Course_balanceColumn As DataColumn
    Private m_Course_account_kbnColumn As DataColumn
    Private m_QuantityColumn As DataColumn
    Private m_Analysis_item_id1Column As DataColumn
    Private m_Analysis_item_id2Column As DataColumn
    Private m_Parent_account_item_idColumn As DataColumn
    Private m_CodeColumn As DataColumn
    Private m_PrefColumn As DataColumn
    Private m_CityColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets the table name, then InitClass builds the schema, so every new
    ''' instance starts with all 26 columns and no rows.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Account_analysis_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each ...Column property returns the cached field as is; after Clone it returns the clone's
    ''' own column only because Clone calls InitVars.
    ''' </summary>
    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_homeColumn() As DataColumn
        Get
            Return Me.m_Zip_code_homeColumn
        End Get
    End Property

    Friend ReadOnly Property Pay_dateColumn() As DataColumn
        Get
            Return Me.m_Pay_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_idColumn() As DataColumn
        Get
            Return Me.m_Advertise_idColumn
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

    Friend ReadOnly Property Position_idColumn() As DataColumn
        Get
            Return Me.m_Position_idColumn
        End Get
    End Property

    Friend ReadOnly Property Position2_idColumn() As DataColumn
        Get
            Return Me.m_Position2_idColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return Me.m_Staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Staff2_idColumn() As DataColumn
        Get
            Return Me.m_Staff2_idColumn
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

    Friend ReadOnly Property Course_balanceColumn() As DataColumn
        Get
            Return Me.m_Course_balanceColumn
        End Get
    End Property

    Friend ReadOnly Property Course_account_kbnColumn() As DataColumn
        Get
            Return Me.m_Course_account_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property QuantityColumn() As DataColumn
        Get
            Return Me.m_QuantityColumn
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

    Friend ReadOnly Property Parent_account_item_idColumn() As DataColumn
        Get
            Return Me.m_Parent_account_item_idColumn
        End Get
    End Property

    Friend ReadOnly Property CodeColumn() As DataColumn
        Get
            Return Me.m_CodeColumn
        End Get
    End Property

    Friend ReadOnly Property PrefColumn() As DataColumn
        Get
            Return Me.m_PrefColumn
        End Get
    End Property

    Friend ReadOnly Property CityColumn() As DataColumn
        Get
            Return Me.m_CityColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add attaches the row and raises the table's row events; a row created by another table,
    ''' or one already added, is rejected by DataTable and not copied.
    ''' </summary>
    Public Sub AddAccount_analysis_viewRow(ByVal row As Account_analysis_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds a new instance through CreateInstance and copies the schema, but it
    ''' copies columns as new objects.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Account_analysis_viewTable = CType(MyBase.Clone, Account_analysis_viewTable)
        ' Without this call the clone's m_ fields would still hold the columns created by its own
        ' constructor rather than the columns the base Clone left in its collection, so InitVars
        ' rebinds every field by column name.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this whenever it needs a blank table of the same type, for example during
    ''' Clone and Copy, so the result keeps the typed class and its constructor-built columns.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Account_analysis_viewTable()
    End Function

    ''' <summary>
    ''' Looks each column up by its exact name; the string indexer returns Nothing for a name that
    ''' is absent, so renaming a column in InitClass without renaming it here leaves that field
    ''' Nothing without any error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Zip_code_homeColumn = Me.Columns("Zip_code_home")
        Me.m_Pay_dateColumn = Me.Columns("Pay_date")
        Me.m_Advertise_idColumn = Me.Columns("Advertise_id")
        Me.m_AgeColumn = Me.Columns("Age")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Account_line_idColumn = Me.Columns("Account_line_id")
        Me.m_Account_item_kbnColumn = Me.Columns("Account_item_kbn")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Course_idColumn = Me.Columns("Course_id")
        Me.m_Goods_idColumn = Me.Columns("Goods_id")
        Me.m_Position_idColumn = Me.Columns("Position_id")
        Me.m_Position2_idColumn = Me.Columns("Position2_id")
        Me.m_Staff_idColumn = Me.Columns("Staff_id")
        Me.m_Staff2_idColumn = Me.Columns("Staff2_id")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_Amount_trueColumn = Me.Columns("Amount_true")
        Me.m_Course_balanceColumn = Me.Columns("Course_balance")
        Me.m_Course_account_kbnColumn = Me.Columns("Course_account_kbn")
        Me.m_QuantityColumn = Me.Columns("Quantity")
        Me.m_Analysis_item_id1Column = Me.Columns("Analysis_item_id1")
        Me.m_Analysis_item_id2Column = Me.Columns("Analysis_item_id2")
        Me.m_Parent_account_item_idColumn = Me.Columns("Parent_account_item_id")
        Me.m_CodeColumn = Me.Columns("Code")
        Me.m_PrefColumn = Me.Columns("Pref")
        Me.m_CityColumn = Me.Columns("City")
    End Sub

    ''' <summary>
    ''' Columns are created and added in this order, which fixes their ordinal positions: Patient_id
    ''' is ordinal 0 and City is ordinal 25. Moving a pair of lines changes the ordinals that
    ''' positional access and column-order loaders see.
    ''' </summary>
    Friend Sub InitClass()
        ' Every column uses no expression, so none is computed, and MappingType.Element, so it is
        ' written as a child element when the table is serialized to XML. AllowDBNull keeps its
        ' default, so any column may hold DBNull.
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Zip_code_homeColumn = New DataColumn("Zip_code_home", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Zip_code_homeColumn)
        ' Pay_date is typed as Date, so assigned values must convert to DateTime or the column
        ' raises an error on assignment.
        Me.m_Pay_dateColumn = New DataColumn("Pay_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pay_dateColumn)
        Me.m_Advertise_idColumn = New DataColumn("Advertise_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_idColumn)
        Me.m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AgeColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
        Me.m_Account_line_idColumn = New DataColumn("Account_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_line_idColumn)
        ' This column's DataType is an enum type, so the table stores enum values rather than raw
        ' integers; an integer assigned to the column is converted to that enum type by
        ' DataColumn.
        Me.m_Account_item_kbnColumn = New DataColumn("Account_item_kbn", GetType(Global.FENDAZA.Common.Enums.AccountItemKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_item_kbnColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Course_idColumn = New DataColumn("Course_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_idColumn)
        Me.m_Goods_idColumn = New DataColumn("Goods_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_idColumn)
        Me.m_Position_idColumn = New DataColumn("Position_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Position_idColumn)
        Me.m_Position2_idColumn = New DataColumn("Position2_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Position2_idColumn)
        Me.m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_idColumn)
        Me.m_Staff2_idColumn = New DataColumn("Staff2_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff2_idColumn)
        ' Amount, Amount_true, Course_balance and Quantity use Decimal, so sums over them keep
        ' exact decimal fractions; for example 0.1 + 0.2 stays 0.3, where Double would give
        ' 0.30000000000000004.
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        Me.m_Amount_trueColumn = New DataColumn("Amount_true", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_trueColumn)
        Me.m_Course_balanceColumn = New DataColumn("Course_balance", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_balanceColumn)
        ' Like Account_item_kbn, this column is typed with an enum type declared outside this
        ' file, so changing that enum's members changes which values the column can hold
        ' meaningfully.
        Me.m_Course_account_kbnColumn = New DataColumn("Course_account_kbn", GetType(Global.FENDAZA.Common.Enums.CourseAccountKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_account_kbnColumn)
        Me.m_QuantityColumn = New DataColumn("Quantity", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_QuantityColumn)
        Me.m_Analysis_item_id1Column = New DataColumn("Analysis_item_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Analysis_item_id1Column)
        Me.m_Analysis_item_id2Column = New DataColumn("Analysis_item_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Analysis_item_id2Column)
        Me.m_Parent_account_item_idColumn = New DataColumn("Parent_account_item_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Parent_account_item_idColumn)
        ' Code, Pref and City are plain strings with no MaxLength set, so the table enforces no
        ' length on them.
        Me.m_CodeColumn = New DataColumn("Code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CodeColumn)
        Me.m_PrefColumn = New DataColumn("Pref", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PrefColumn)
        Me.m_CityColumn = New DataColumn("City", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CityColumn)
    End Sub

    ''' <summary>
    ''' NewRow calls NewRowFromBuilder below, so the cast to the typed row always succeeds; the row
    ''' is detached until AddAccount_analysis_viewRow or Rows.Add attaches it.
    ''' </summary>
    Public Function NewAccount_analysis_viewRow() As Account_analysis_viewRow
        Return CType(Me.NewRow, Account_analysis_viewRow)
    End Function

    ''' <summary>
    ''' DataTable calls this for every row it creates, including rows built while loading or
    ''' merging, which is why all rows in this table are of the typed row class.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Account_analysis_viewRow(builder)
    End Function

    ''' <summary>
    ''' DataTable uses this type when it allocates row arrays, for example in Select or GetChanges,
    ''' so it must match the class returned by NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Account_analysis_viewRow)
    End Function
End Class
End Namespace
