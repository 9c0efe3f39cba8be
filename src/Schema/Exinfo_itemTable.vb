Namespace Schema
''' <summary>
''' DebuggerStepThrough on the class makes the debugger step over all of its members. Breakpoints
''' set inside the accessors or the column setup are skipped while stepping, so remove it for a
''' while to trace how columns are built.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Exinfo_itemTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches the DataColumn that InitClass creates. The Friend properties below only
    ''' return these references, so callers can index rows by column object instead of repeating
    ''' name strings.
    ''' </summary>
    Private m_Item_idColumn As DataColumn
    Private m_CaptionColumn As DataColumn
    Private m_ItemtypeColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_HeightColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' InitClass runs in the constructor, so every instance, including the one CreateInstance
    ''' returns, starts with the same twelve columns in the same order.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Exinfo_itemTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Item_idColumn() As DataColumn
        Get
            Return Me.m_Item_idColumn
        End Get
    End Property

    Friend ReadOnly Property CaptionColumn() As DataColumn
        Get
            Return Me.m_CaptionColumn
        End Get
    End Property

    Friend ReadOnly Property ItemtypeColumn() As DataColumn
        Get
            Return Me.m_ItemtypeColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return Me.m_Expire_dateColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property HeightColumn() As DataColumn
        Get
            Return Me.m_HeightColumn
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
    ''' The row must come from NewExinfo_itemRow on this same table. ADO.NET's Rows.Add rejects a
    ''' row that is already in a table or that belongs to a different one. InitClass declares no key
    ''' or unique constraint, so two rows with the same Item_id are both accepted.
    ''' </summary>
    Public Sub AddExinfo_itemRow(ByVal row As Exinfo_itemRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and copies the schema but not the rows.
    ''' InitVars then re-reads every cached field by name from the copy's own Columns. As a result,
    ''' the clone's column properties point at the clone's columns and not at objects from another
    ''' table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Exinfo_itemTable = CType(MyBase.Clone, Exinfo_itemTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Overriding CreateInstance makes base operations such as Clone produce an Exinfo_itemTable
    ''' rather than a plain DataTable, which is why the CType in Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Exinfo_itemTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the exact name that InitClass gave the column. The string indexer yields
    ''' Nothing for a missing name, so renaming a column in InitClass alone leaves the matching
    ''' property returning Nothing on clones.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Item_idColumn = Me.Columns("Item_id")
        Me.m_CaptionColumn = Me.Columns("Caption")
        Me.m_ItemtypeColumn = Me.Columns("Itemtype")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_HeightColumn = Me.Columns("Height")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are created with no expression and MappingType.Element, then added in sequence. That
    ''' sequence fixes the ordinals, for example Item_id at 0 and Data_state at 11. No AllowDBNull,
    ''' default value or primary key is set, so any column may hold DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Item_idColumn = New DataColumn("Item_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_idColumn)
        Me.m_CaptionColumn = New DataColumn("Caption", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CaptionColumn)
        ' The column's DataType is an enum type, not Integer. Code that reads it gets enum values
        ' back, and ADO.NET converts assigned values to that type.
        Me.m_ItemtypeColumn = New DataColumn("Itemtype", GetType(Global.FENDAZA.Common.Enums.ItemTypeEnum), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ItemtypeColumn)
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_HeightColumn = New DataColumn("Height", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HeightColumn)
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
    ''' NewRow goes through NewRowFromBuilder below, so the object is already an Exinfo_itemRow and
    ''' the cast holds. The row stays detached until AddExinfo_itemRow is called.
    ''' </summary>
    Public Function NewExinfo_itemRow() As Exinfo_itemRow
        Return CType(Me.NewRow, Exinfo_itemRow)
    End Function

    ''' <summary>
    ''' This override is what makes the table produce typed rows. The casts in NewExinfo_itemRow
    ''' depend on it.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Exinfo_itemRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it allocates row arrays, so those arrays
    ''' match the rows NewRowFromBuilder creates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Exinfo_itemRow)
    End Function
End Class
End Namespace
