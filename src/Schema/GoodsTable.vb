Namespace Schema
''' <summary>
''' The debugger steps over the members of this class when stepping instead of stopping inside them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class GoodsTable
    Inherits DataTable

    ''' <summary>
    ''' Twenty-three column references, one for each column InitClass adds. The same list has to
    ''' appear in InitVars, or the property for a missing entry returns Nothing after a clone.
    ''' </summary>
    Private m_LevelColumn As DataColumn
    Private m_Goods_idColumn As DataColumn
    ''' <summary>
    ''' Parent_goods_id is a plain Integer column. No DataRelation or constraint ties it to
    ''' Goods_id, so the table does not check that the value refers to an existing row.
    ''' </summary>
    Private m_Parent_goods_idColumn As DataColumn
    Private m_Goods_nameColumn As DataColumn
    Private m_Short_nameColumn As DataColumn
    Private m_StandardColumn As DataColumn
    Private m_Jan_codeColumn As DataColumn
    Private m_Maker_idColumn As DataColumn
    Private m_Saler_idColumn As DataColumn
    ''' <summary>
    ''' Price and Purchase_price are Decimal, so amounts such as 0.1 are stored exactly rather than
    ''' rounded as binary floating point would round them.
    ''' </summary>
    Private m_PriceColumn As DataColumn
    Private m_Stock_pointColumn As DataColumn
    ''' <summary>
    ''' Both flags are Boolean columns that allow DBNull, so each one can hold True, False or
    ''' DBNull.
    ''' </summary>
    Private m_Sale_flagColumn As DataColumn
    Private m_Point_flagColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Purchase_priceColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only this assembly can construct the table directly. The constructor names the table and
    ''' calls InitClass, so all 23 columns exist before the first NewRow.
    ''' </summary>
    Friend Sub New()
        MyBase.New("GoodsTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Like every column property below, this one returns the field as it was last set by InitClass
    ''' or InitVars. It is Nothing only if InitVars did not find the name.
    ''' </summary>
    Friend ReadOnly Property LevelColumn() As DataColumn
        Get
            Return Me.m_LevelColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_idColumn() As DataColumn
        Get
            Return Me.m_Goods_idColumn
        End Get
    End Property

    Friend ReadOnly Property Parent_goods_idColumn() As DataColumn
        Get
            Return Me.m_Parent_goods_idColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_nameColumn() As DataColumn
        Get
            Return Me.m_Goods_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Short_nameColumn() As DataColumn
        Get
            Return Me.m_Short_nameColumn
        End Get
    End Property

    Friend ReadOnly Property StandardColumn() As DataColumn
        Get
            Return Me.m_StandardColumn
        End Get
    End Property

    ''' <summary>
    ''' Jan_code is a String column, so codes keep leading zeros and are never parsed as numbers.
    ''' </summary>
    Friend ReadOnly Property Jan_codeColumn() As DataColumn
        Get
            Return Me.m_Jan_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Maker_idColumn() As DataColumn
        Get
            Return Me.m_Maker_idColumn
        End Get
    End Property

    Friend ReadOnly Property Saler_idColumn() As DataColumn
        Get
            Return Me.m_Saler_idColumn
        End Get
    End Property

    Friend ReadOnly Property PriceColumn() As DataColumn
        Get
            Return Me.m_PriceColumn
        End Get
    End Property

    Friend ReadOnly Property Stock_pointColumn() As DataColumn
        Get
            Return Me.m_Stock_pointColumn
        End Get
    End Property

    Friend ReadOnly Property Sale_flagColumn() As DataColumn
        Get
            Return Me.m_Sale_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Point_flagColumn() As DataColumn
        Get
            Return Me.m_Point_flagColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    ''' <summary>
    ''' Expire_date is a Date column that allows DBNull, so a row can have no expiry value at all.
    ''' </summary>
    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return Me.m_Expire_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Purchase_priceColumn() As DataColumn
        Get
            Return Me.m_Purchase_priceColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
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
    ''' The row has to be detached and made by NewGoodsRow. Rows.Add raises an error for a row
    ''' already owned by this table or another one, and it also checks any constraints on the table.
    ''' None are declared here, so repeated Goods_id values are accepted.
    ''' </summary>
    Public Sub AddGoodsRow(ByVal row As GoodsRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone builds an empty copy with the same 23 columns through CreateInstance and
    ''' copies no rows. InitVars then looks up each column by name in the copy, so the copy's
    ''' properties return columns it actually holds rather than ones created elsewhere.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As GoodsTable = CType(MyBase.Clone, GoodsTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base class create GoodsTable instances. The CType cast in Clone fails if this
    ''' returns any other type.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New GoodsTable()
    End Function

    ''' <summary>
    ''' Each string must equal the name used in InitClass. The string indexer of the column
    ''' collection returns Nothing for an unknown name, so a typo here surfaces later as a Nothing
    ''' column property rather than as an error in this method.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_LevelColumn = Me.Columns("Level")
        Me.m_Goods_idColumn = Me.Columns("Goods_id")
        Me.m_Parent_goods_idColumn = Me.Columns("Parent_goods_id")
        Me.m_Goods_nameColumn = Me.Columns("Goods_name")
        Me.m_Short_nameColumn = Me.Columns("Short_name")
        Me.m_StandardColumn = Me.Columns("Standard")
        Me.m_Jan_codeColumn = Me.Columns("Jan_code")
        Me.m_Maker_idColumn = Me.Columns("Maker_id")
        Me.m_Saler_idColumn = Me.Columns("Saler_id")
        Me.m_PriceColumn = Me.Columns("Price")
        Me.m_Stock_pointColumn = Me.Columns("Stock_point")
        Me.m_Sale_flagColumn = Me.Columns("Sale_flag")
        Me.m_Point_flagColumn = Me.Columns("Point_flag")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_Purchase_priceColumn = Me.Columns("Purchase_price")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in this order, which fixes the ordinals: Level is 0, Goods_id is 1, Price
    ''' is 9, Expire_date is 14, Base_id is 17 and Data_state is 22. Reordering these lines changes
    ''' every later ordinal, so any code reading columns by position would read different fields.
    ''' </summary>
    Friend Sub InitClass()
        ' Each column is created with no expression, so none is computed, and with Element
        ' mapping, so each is written as a child element in XML. AllowDBNull stays at its default
        ' of true for all of them.
        Me.m_LevelColumn = New DataColumn("Level", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_LevelColumn)
        Me.m_Goods_idColumn = New DataColumn("Goods_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_idColumn)
        Me.m_Parent_goods_idColumn = New DataColumn("Parent_goods_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Parent_goods_idColumn)
        Me.m_Goods_nameColumn = New DataColumn("Goods_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_nameColumn)
        Me.m_Short_nameColumn = New DataColumn("Short_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Short_nameColumn)
        Me.m_StandardColumn = New DataColumn("Standard", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_StandardColumn)
        Me.m_Jan_codeColumn = New DataColumn("Jan_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Jan_codeColumn)
        Me.m_Maker_idColumn = New DataColumn("Maker_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Maker_idColumn)
        Me.m_Saler_idColumn = New DataColumn("Saler_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Saler_idColumn)
        Me.m_PriceColumn = New DataColumn("Price", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PriceColumn)
        Me.m_Stock_pointColumn = New DataColumn("Stock_point", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Stock_pointColumn)
        Me.m_Sale_flagColumn = New DataColumn("Sale_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sale_flagColumn)
        Me.m_Point_flagColumn = New DataColumn("Point_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_flagColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
        Me.m_Purchase_priceColumn = New DataColumn("Purchase_price", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Purchase_priceColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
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
        ' Data_state is typed as the DataState enum, so a value stored here has to be of that enum
        ' type or DBNull.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder, which returns a GoodsRow, so this cast
    ''' succeeds. The row's fields start as DBNull, and the row is not part of Rows until
    ''' AddGoodsRow is called.
    ''' </summary>
    Public Function NewGoodsRow() As GoodsRow
        Return CType(Me.NewRow, GoodsRow)
    End Function

    ''' <summary>
    ''' The base class calls this override for every new row, which is how typed GoodsRow objects
    ''' replace plain DataRow objects in this table.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New GoodsRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it allocates arrays of rows, so arrays returned by Select
    ''' can hold GoodsRow instances.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(GoodsRow)
    End Function
End Class
End Namespace
