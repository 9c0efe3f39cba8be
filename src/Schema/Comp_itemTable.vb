Namespace Schema
''' <summary>
''' Typed DataTable whose constructor builds ten columns. The m_ fields cache those columns,
''' InitVars re-binds them by name on a clone, and the row overrides make every row a Comp_itemRow.
''' DebuggerStepThrough makes the debugger step over all of its members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Comp_itemTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one DataColumn, set by InitClass on construction and reset by name in
    ''' InitVars after Clone. Seven of the ten columns are Integer.
    ''' </summary>
    Private m_Comp_item_idColumn As DataColumn
    Private m_Image_comp_idColumn As DataColumn
    Private m_Image_idColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend, so construction stays inside this assembly. The string becomes
    ''' TableName, and InitClass adds the columns so that CreateInstance, and with it Clone, yields
    ''' a fully columned table.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Comp_itemTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors return the cached field. It is Nothing only if InitVars could not find that
    ''' column name.
    ''' </summary>
    Friend ReadOnly Property Comp_item_idColumn() As DataColumn
        Get
            Return Me.m_Comp_item_idColumn
        End Get
    End Property

    Friend ReadOnly Property Image_comp_idColumn() As DataColumn
        Get
            Return Me.m_Image_comp_idColumn
        End Get
    End Property

    Friend ReadOnly Property Image_idColumn() As DataColumn
        Get
            Return Me.m_Image_idColumn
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
    ''' Appends a row, normally one from NewComp_itemRow. Rows.Add raises an exception for a row
    ''' that already belongs to a table.
    ''' </summary>
    Public Sub AddComp_itemRow(ByVal row As Comp_itemRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone creates the copy through CreateInstance, so the cast holds. InitVars then
    ''' re-reads each field by name from the clone's own Columns. Only the schema is copied.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Comp_itemTable = CType(MyBase.Clone, Comp_itemTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returns a new table with all ten columns. The base class uses this for Clone and wherever
    ''' else it needs an empty table of this type.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Comp_itemTable()
    End Function

    ''' <summary>
    ''' Rebinds each field by its exact column name. A name that does not match InitClass leaves
    ''' that field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Comp_item_idColumn = Me.Columns("Comp_item_id")
        Me.m_Image_comp_idColumn = Me.Columns("Image_comp_id")
        Me.m_Image_idColumn = Me.Columns("Image_id")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds the columns in a fixed order that sets their ordinals, from Comp_item_id at 0 to
    ''' Data_state at 9. No expression is given, MappingType.Element writes each column as an XML
    ''' element, and no key or relation to another table is declared.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Comp_item_idColumn = New DataColumn("Comp_item_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Comp_item_idColumn)
        Me.m_Image_comp_idColumn = New DataColumn("Image_comp_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Image_comp_idColumn)
        Me.m_Image_idColumn = New DataColumn("Image_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Image_idColumn)
        ' Seq is a plain Integer column. Nothing here makes it unique, auto-incrementing or
        ' ordered, so any numbering comes from the code that fills the rows.
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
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
        ' Data_state is typed by the DataState enum, so its values come back as that enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast succeeds. The row remains detached until
    ''' AddComp_itemRow is called.
    ''' </summary>
    Public Function NewComp_itemRow() As Comp_itemRow
        Return CType(Me.NewRow, Comp_itemRow)
    End Function

    ''' <summary>
    ''' Factory the base class calls for each row it creates, so every row of this table is a
    ''' Comp_itemRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Comp_itemRow(builder)
    End Function

    ''' <summary>
    ''' Reports the row type to the base class. It must match the type NewRowFromBuilder constructs.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Comp_itemRow)
    End Function
End Class
End Namespace
