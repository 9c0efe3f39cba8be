Namespace Schema
''' <summary>
''' The debugger steps over every member of this class because of this attribute.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Cg_columnTable
    Inherits DataTable

    ''' <summary>
    ''' These fourteen fields cache the DataColumn objects created in InitClass. They stay valid
    ''' only while they refer to this instance's own Columns collection, which is why Clone calls
    ''' InitVars.
    ''' </summary>
    Private m_Column_idColumn As DataColumn
    Private m_Column_nameColumn As DataColumn
    Private m_Column_widthColumn As DataColumn
    Private m_Column_typeColumn As DataColumn
    Private m_Column_formatColumn As DataColumn
    Private m_MustColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Layout_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor names the table and immediately builds the fourteen columns. A row created
    ''' afterwards therefore always has every column, starting out as DBNull.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Cg_columnTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors hand out the cached column objects. Callers use them for typed reads and
    ''' writes, such as row(table.Column_idColumn), instead of passing a name string.
    ''' </summary>
    Friend ReadOnly Property Column_idColumn() As DataColumn
        Get
            Return Me.m_Column_idColumn
        End Get
    End Property

    Friend ReadOnly Property Column_nameColumn() As DataColumn
        Get
            Return Me.m_Column_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Column_widthColumn() As DataColumn
        Get
            Return Me.m_Column_widthColumn
        End Get
    End Property

    Friend ReadOnly Property Column_typeColumn() As DataColumn
        Get
            Return Me.m_Column_typeColumn
        End Get
    End Property

    Friend ReadOnly Property Column_formatColumn() As DataColumn
        Get
            Return Me.m_Column_formatColumn
        End Get
    End Property

    Friend ReadOnly Property MustColumn() As DataColumn
        Get
            Return Me.m_MustColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Layout_idColumn() As DataColumn
        Get
            Return Me.m_Layout_idColumn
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
    ''' The row must be detached and created by this table's NewCg_columnRow; otherwise Rows.Add
    ''' raises an exception. With no key declared, nothing stops duplicate Column_id or Seq values.
    ''' </summary>
    Public Sub AddCg_columnRow(ByVal row As Cg_columnRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies structure only, never rows, and obtains its instance from
    ''' CreateInstance below. InitVars is needed because the clone's fields must reference the
    ''' clone's columns, not this table's.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Cg_columnTable = CType(MyBase.Clone, Cg_columnTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' CreateInstance returns the typed subclass, so any framework routine that builds a fresh copy
    ''' of this table gets a Cg_columnTable rather than a plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Cg_columnTable()
    End Function

    ''' <summary>
    ''' Each name string must match InitClass exactly. A mismatch silently stores Nothing, because
    ''' the name indexer does not throw for a missing column.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Column_idColumn = Me.Columns("Column_id")
        Me.m_Column_nameColumn = Me.Columns("Column_name")
        Me.m_Column_widthColumn = Me.Columns("Column_width")
        Me.m_Column_typeColumn = Me.Columns("Column_type")
        Me.m_Column_formatColumn = Me.Columns("Column_format")
        Me.m_MustColumn = Me.Columns("Must")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Layout_idColumn = Me.Columns("Layout_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Insertion order fixes ordinals: Column_id is 0, Must is 5, Seq is 6 and Data_state is
        ' 13. None of these columns gets a default, so every field of a new row is DBNull until
        ' assigned.
        Me.m_Column_idColumn = New DataColumn("Column_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Column_idColumn)
        Me.m_Column_nameColumn = New DataColumn("Column_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Column_nameColumn)
        Me.m_Column_widthColumn = New DataColumn("Column_width", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Column_widthColumn)
        ' Column_type is typed to the CgColumnTypeEnum enum, so the table rejects a value that
        ' cannot convert to that enum type.
        Me.m_Column_typeColumn = New DataColumn("Column_type", GetType(Global.FENDAZA.Common.Enums.CgColumnTypeEnum), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Column_typeColumn)
        Me.m_Column_formatColumn = New DataColumn("Column_format", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Column_formatColumn)
        ' Must is Boolean with no DefaultValue, so an unassigned Must reads as DBNull rather than
        ' False. Code reading it must handle both.
        Me.m_MustColumn = New DataColumn("Must", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MustColumn)
        ' Seq is a plain Integer column. The table does not sort by it, so Rows stay in insertion
        ' order unless a view or query orders on Seq.
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        ' Layout_id is an ordinary Integer. No DataRelation or foreign key constraint ties it to
        ' another table here, so any value, or DBNull, is accepted.
        Me.m_Layout_idColumn = New DataColumn("Layout_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Layout_idColumn)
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
    ''' The cast holds because NewRow is routed through NewRowFromBuilder. The result is not in Rows
    ''' until AddCg_columnRow is called.
    ''' </summary>
    Public Function NewCg_columnRow() As Cg_columnRow
        Return CType(Me.NewRow, Cg_columnRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Cg_columnRow(builder)
    End Function

    ''' <summary>
    ''' This type must match what NewRowFromBuilder returns, since the framework uses it to build
    ''' typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Cg_columnRow)
    End Function
End Class
End Namespace
