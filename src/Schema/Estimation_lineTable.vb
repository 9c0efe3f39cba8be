' Defines a typed DataTable of Estimation_lineRow rows in twenty-two columns. These include an
' optional Estimation_id, several nullable item ids, quantity, amount and discount values, a
' comment, and audit columns. InitClass creates the columns in a fixed order and keeps a field for
' each. InitVars rebinds those fields by name after Clone, and CreateInstance makes sure copies
' are of this class. NewRow reaches NewRowFromBuilder, so every row the table produces is an
' Estimation_lineRow; the typed indexer and the find, add and remove members cast between that
' type and the untyped Rows collection.
Namespace Schema
''' <summary>
''' The debugger steps over these members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Estimation_lineTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' The column fields are written only by InitClass or InitVars, and the Friend properties hand
    ''' them out unchanged, so they all read Nothing on a table built by the copy constructor until
    ''' InitVars has run.
    ''' </summary>
    Private m_Estimation_line_idColumn As DataColumn
    Private m_Estimation_idColumn As DataColumn
    Private m_Account_item_kbnColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Course_idColumn As DataColumn
    Private m_Goods_idColumn As DataColumn
    Private m_Actions_idColumn As DataColumn
    Private m_QuantityColumn As DataColumn
    Private m_Staff_idColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_No_tax_flagColumn As DataColumn
    Private m_Amount_beforeColumn As DataColumn
    Private m_Discount_rateColumn As DataColumn
    Private m_Discount_amountColumn As DataColumn
    Private m_Estimation_commentColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Creates every column at once through InitClass, which is why CreateInstance can return a
    ''' fully shaped table.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Estimation_lineTable")
        Me.InitClass()

    End Sub


    ''' <summary>
    ''' Takes over table-level settings only: no columns and no rows. The source table must have a
    ''' DataSet, because table.DataSet is dereferenced without a Nothing check.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)

        ' Each setting is copied only when the source table overrides its DataSet's value, so an
        ' inherited setting stays inherited instead of being frozen.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        ' Compares culture names as strings, so two distinct CultureInfo objects with the same
        ' name count as equal.
        If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
            MyBase.Locale = table.Locale
        End If

        If (table.Namespace <> table.DataSet.Namespace) Then
            MyBase.Namespace = table.Namespace
        End If

        ' MinimumCapacity only presizes internal storage for that many rows; copying it adds no
        ' rows.
        MyBase.Prefix = table.Prefix
        MyBase.MinimumCapacity = table.MinimumCapacity
        MyBase.DisplayExpression = table.DisplayExpression

    End Sub


    ''' <summary>
    ''' Rows.Count also counts rows whose RowState is Deleted, because they stay in Rows until
    ''' AcceptChanges.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get

    End Property

    ''' <summary>
    ''' The cast is valid because NewRowFromBuilder creates only Estimation_lineRow instances; an
    ''' index outside 0 to Count minus 1 throws.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Estimation_lineRow
        Get
            Return CType(Me.Rows(index), Estimation_lineRow)
        End Get

    End Property

    ''' <summary>
    ''' These Friend accessors give code in the same assembly DataColumn references, for use with
    ''' row(column) or Select, without repeating the column name as a string.
    ''' </summary>
    Friend ReadOnly Property Estimation_line_idColumn() As DataColumn
        Get
            Return Me.m_Estimation_line_idColumn
        End Get

    End Property

    Friend ReadOnly Property Estimation_idColumn() As DataColumn
        Get
            Return Me.m_Estimation_idColumn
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

    Friend ReadOnly Property Estimation_commentColumn() As DataColumn
        Get
            Return Me.m_Estimation_commentColumn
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
    ''' Constraints are checked here, so every column declared with AllowDBNull False in InitClass
    ''' must already hold a value.
    ''' </summary>
    Public Sub AddEstimation_lineRow(ByVal row As Estimation_lineRow)
        Me.Rows.Add(row)

    End Sub

    ''' <summary>
    ''' The one-element array is matched against the table's PrimaryKey. The result is Nothing when
    ''' no row has that Estimation_line_id.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal estimation_line_id As Integer) As Estimation_lineRow
        Return CType(Me.Rows.Find(New Object() {estimation_line_id}), Estimation_lineRow)

    End Function

    ''' <summary>
    ''' Enumerates the live Rows collection, so adding or removing rows during a For Each over the
    ''' table breaks the enumeration.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()

    End Function

    ''' <summary>
    ''' MyBase.Clone obtains its new table from CreateInstance; InitVars then binds the fields to
    ''' the clone's own columns, so they do not keep pointing at this table's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Estimation_lineTable = CType(MyBase.Clone, Estimation_lineTable)
        cln.InitVars()
        Return cln

    End Function

    ''' <summary>
    ''' Used by the framework whenever it needs an empty instance of the same class, for example
    ''' inside Clone.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Estimation_lineTable()

    End Function

    ''' <summary>
    ''' Binds each field by column name; a column the table lacks leaves its field Nothing without
    ''' raising an error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Estimation_line_idColumn = Me.Columns("Estimation_line_id")
        Me.m_Estimation_idColumn = Me.Columns("Estimation_id")
        Me.m_Account_item_kbnColumn = Me.Columns("Account_item_kbn")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Course_idColumn = Me.Columns("Course_id")
        Me.m_Goods_idColumn = Me.Columns("Goods_id")
        Me.m_Actions_idColumn = Me.Columns("Actions_id")
        Me.m_QuantityColumn = Me.Columns("Quantity")
        Me.m_Staff_idColumn = Me.Columns("Staff_id")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_No_tax_flagColumn = Me.Columns("No_tax_flag")
        Me.m_Amount_beforeColumn = Me.Columns("Amount_before")
        Me.m_Discount_rateColumn = Me.Columns("Discount_rate")
        Me.m_Discount_amountColumn = Me.Columns("Discount_amount")
        Me.m_Estimation_commentColumn = Me.Columns("Estimation_comment")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")

    End Sub

    ''' <summary>
    ''' Add order fixes the ordinals, so Estimation_line_id is ordinal 0 and Estimation_id is 1. The
    ''' ItemArray in AddEstimation_lineRow depends on the key being first. The Nothing argument on
    ''' every column means no column is computed by an expression.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Estimation_line_idColumn = New DataColumn("Estimation_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_line_idColumn)
        ' Estimation_line_id is the only non-nullable column before the audit group, which fits
        ' its use as the sole FindByPrimaryKey value.
        Me.m_Estimation_line_idColumn.AllowDBNull = False
        Me.m_Estimation_line_idColumn.Caption = "Estimation_line_id"
        Me.m_Estimation_idColumn = New DataColumn("Estimation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_idColumn)
        ' Unlike the exam table, Estimation_id is nullable here, so a line row can exist with
        ' DBNull in it.
        Me.m_Estimation_idColumn.AllowDBNull = True
        Me.m_Estimation_idColumn.Caption = "Estimation_id"
        ' Typed as the AccountItemKbn enum, so values read back as that enum, not as an integer.
        Me.m_Account_item_kbnColumn = New DataColumn("Account_item_kbn", GetType(FENDAZA.Common.Enums.AccountItemKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_item_kbnColumn)
        Me.m_Account_item_kbnColumn.AllowDBNull = True
        Me.m_Account_item_kbnColumn.Caption = "Account_item_kbn"
        ' Treatment_id, Course_id, Goods_id and Actions_id are independent nullable integers;
        ' nothing in the schema requires exactly one of them to be filled.
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Treatment_idColumn.AllowDBNull = True
        Me.m_Treatment_idColumn.Caption = "Treatment_id"
        Me.m_Course_idColumn = New DataColumn("Course_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_idColumn)
        Me.m_Course_idColumn.AllowDBNull = True
        Me.m_Course_idColumn.Caption = "Course_id"
        Me.m_Goods_idColumn = New DataColumn("Goods_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_idColumn)
        Me.m_Goods_idColumn.AllowDBNull = True
        Me.m_Goods_idColumn.Caption = "Goods_id"
        Me.m_Actions_idColumn = New DataColumn("Actions_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_idColumn)
        Me.m_Actions_idColumn.AllowDBNull = True
        Me.m_Actions_idColumn.Caption = "Actions_id"
        ' Decimal, not Integer, so fractional quantities such as 1.5 can be stored.
        Me.m_QuantityColumn = New DataColumn("Quantity", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_QuantityColumn)
        Me.m_QuantityColumn.AllowDBNull = True
        Me.m_QuantityColumn.Caption = "Quantity"
        Me.m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_idColumn)
        Me.m_Staff_idColumn.AllowDBNull = True
        Me.m_Staff_idColumn.Caption = "Staff_id"
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        Me.m_AmountColumn.AllowDBNull = True
        Me.m_AmountColumn.Caption = "Amount"
        ' Being nullable, No_tax_flag can hold True, False or DBNull, so readers must handle all
        ' three states.
        Me.m_No_tax_flagColumn = New DataColumn("No_tax_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_No_tax_flagColumn)
        Me.m_No_tax_flagColumn.AllowDBNull = True
        Me.m_No_tax_flagColumn.Caption = "No_tax_flag"
        ' Amount_before, Discount_rate and Discount_amount are plain stored values. Since no
        ' column has an expression, none is derived from the others and the table keeps whatever
        ' is written to each.
        Me.m_Amount_beforeColumn = New DataColumn("Amount_before", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_beforeColumn)
        Me.m_Amount_beforeColumn.AllowDBNull = True
        Me.m_Amount_beforeColumn.Caption = "Amount_before"
        Me.m_Discount_rateColumn = New DataColumn("Discount_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_rateColumn)
        Me.m_Discount_rateColumn.AllowDBNull = True
        Me.m_Discount_rateColumn.Caption = "Discount_rate"
        Me.m_Discount_amountColumn = New DataColumn("Discount_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_amountColumn)
        Me.m_Discount_amountColumn.AllowDBNull = True
        Me.m_Discount_amountColumn.Caption = "Discount_amount"
        ' The only text column; it is nullable and gets no length limit from this schema.
        Me.m_Estimation_commentColumn = New DataColumn("Estimation_comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_commentColumn)
        Me.m_Estimation_commentColumn.AllowDBNull = True
        Me.m_Estimation_commentColumn.Caption = "Estimation_comment"
        ' Seq is nullable here, whereas in the exam table it is required.
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_SeqColumn.AllowDBNull = True
        Me.m_SeqColumn.Caption = "Seq"
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Base_idColumn.AllowDBNull = True
        Me.m_Base_idColumn.Caption = "Base_id"
        ' Create_date, Create_user_id, Update_date, Update_user_id and Data_state all reject
        ' DBNull, so callers must fill each one before adding a row.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_dateColumn.AllowDBNull = False
        Me.m_Create_dateColumn.Caption = "Create_date"
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Create_user_idColumn.AllowDBNull = False
        Me.m_Create_user_idColumn.Caption = "Create_user_id"
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_dateColumn.AllowDBNull = False
        Me.m_Update_dateColumn.Caption = "Update_date"
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Update_user_idColumn.AllowDBNull = False
        Me.m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state uses the DataState enum here, while the exam table declares it as Integer, so
        ' values read from the two tables differ in type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
        Me.m_Data_stateColumn.AllowDBNull = False
        Me.m_Data_stateColumn.Caption = "Data_state"

    End Sub

    ''' <summary>
    ''' Returns a detached row; the framework builds it through NewRowFromBuilder, and it joins the
    ''' table only when passed to AddEstimation_lineRow.
    ''' </summary>
    Public Function NewEstimation_lineRow() As Estimation_lineRow
        Return CType(Me.NewRow, Estimation_lineRow)

    End Function

    ''' <summary>
    ''' Every row creation in this table goes through this factory, including rows loaded by the
    ''' framework.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Estimation_lineRow(builder)

    End Function

    ''' <summary>
    ''' DataTable uses this type when it allocates arrays of rows for this table.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Estimation_lineRow)

    End Function

    ''' <summary>
    ''' This and the three overrides below only call the base method, which raises the public row
    ''' event; removing the MyBase call would stop subscribers from being notified.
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
    ''' Takes the row out of the collection immediately instead of marking it Deleted, so no pending
    ''' deletion remains for the row.
    ''' </summary>
    Public Sub RemoveEstimation_lineRow(ByVal row As Estimation_lineRow)
        Me.Rows.Remove(row)

    End Sub

    ''' <summary>
    ''' A one-element ItemArray assigns 0 to ordinal 0, Estimation_line_id, and leaves the other
    ''' columns at their defaults before the add. Two calls therefore produce two rows that both
    ''' have Estimation_line_id 0.
    ''' </summary>
    Public Function AddEstimation_lineRow() As Estimation_lineRow
        Dim rowEstimation_lineRow As Estimation_lineRow = CType(Me.NewRow, Estimation_lineRow)
        With rowEstimation_lineRow
            .ItemArray = New Object() {0}
        End With
        Me.Rows.Add(rowEstimation_lineRow)
        Return rowEstimation_lineRow

    End Function
End Class
End Namespace
