Namespace Schema
''' <summary>
''' A typed DataTable of ten stored columns whose rows are Tmp_priceRow objects, and the debugger
''' steps over its members instead of into them. Each column accessor returns a cached field, so the
''' fields must name columns held by this very instance: the constructor sets them through
''' InitClass, and Clone resets them through InitVars.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Tmp_priceTable
    Inherits DataTable

    ''' <summary>
    ''' Cached column references, Nothing until InitClass runs; the getters below return them
    ''' without a name lookup.
    ''' </summary>
    Private m_Tmp_price_idColumn As DataColumn
    Private m_Treatment_goods_kbnColumn As DataColumn
    Private m_Treatment_goods_idColumn As DataColumn
    Private m_PriceColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in this assembly can build the table. The base call sets TableName, the name a
    ''' containing DataSet and its XML use, and InitClass then adds the columns, so a new table
    ''' never starts without them.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Tmp_priceTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Tmp_price_idColumn() As DataColumn
        Get
            Return Me.m_Tmp_price_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_goods_kbnColumn() As DataColumn
        Get
            Return Me.m_Treatment_goods_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_goods_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_goods_idColumn
        End Get
    End Property

    Friend ReadOnly Property PriceColumn() As DataColumn
        Get
            Return Me.m_PriceColumn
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
    ''' Attaches a row from NewTmp_priceRow; the base Rows.Add throws for Nothing or for a row that
    ''' already belongs to a table.
    ''' </summary>
    Public Sub AddTmp_priceRow(ByVal row As Tmp_priceRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone copies the structure without any rows and creates the copy through
        ' CreateInstance, which is why this cast holds.
        Dim cln As Tmp_priceTable = CType(MyBase.Clone, Tmp_priceTable)
        ' Refills the copy's fields by column name so each accessor on the copy returns a column
        ' from the copy's own Columns collection.
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Tmp_priceTable()
    End Function

    ''' <summary>
    ''' A name the collection lacks yields Nothing, so a column renamed in InitClass must be renamed
    ''' here as well or its accessor returns Nothing on clones.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Tmp_price_idColumn = Me.Columns("Tmp_price_id")
        Me.m_Treatment_goods_kbnColumn = Me.Columns("Treatment_goods_kbn")
        Me.m_Treatment_goods_idColumn = Me.Columns("Treatment_goods_id")
        Me.m_PriceColumn = Me.Columns("Price")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The add order fixes the ordinals, for example Tmp_price_id 0, Price 3, Base_id 4 and
    ''' Data_state 9. No column has an expression, so each is stored rather than computed, and
    ''' AllowDBNull keeps its default, so a new row holds DBNull in every column until set. A second
    ''' call would add duplicate names, which Columns.Add rejects.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Tmp_price_idColumn = New DataColumn("Tmp_price_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tmp_price_idColumn)
        ' Treatment_goods_kbn and Data_state are typed by enums, not Integer like the id columns
        ' beside them.
        Me.m_Treatment_goods_kbnColumn = New DataColumn("Treatment_goods_kbn", GetType(Global.FENDAZA.Common.Enums.TreatmentGoods), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_goods_kbnColumn)
        Me.m_Treatment_goods_idColumn = New DataColumn("Treatment_goods_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_goods_idColumn)
        ' Decimal keeps prices in exact decimal digits, with no binary floating-point rounding.
        Me.m_PriceColumn = New DataColumn("Price", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PriceColumn)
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
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, so the cast holds; the row stays detached
    ''' until AddTmp_priceRow adds it.
    ''' </summary>
    Public Function NewTmp_priceRow() As Tmp_priceRow
        Return CType(Me.NewRow, Tmp_priceRow)
    End Function

    ''' <summary>
    ''' The base class calls this whenever it materialises a row, so the rows it creates for this
    ''' table are Tmp_priceRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Tmp_priceRow(builder)
    End Function

    ''' <summary>
    ''' Reports the row class so that arrays of rows the base class creates are typed as
    ''' Tmp_priceRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Tmp_priceRow)
    End Function
End Class
End Namespace
