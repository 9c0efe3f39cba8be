Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of stopping inside
''' them. The whole schema of the table is built in InitClass and mirrored by the cached column
''' fields below.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Auto_updateTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches a column object that InitClass creates and adds, so the Friend properties
    ''' return it with no name lookup. InitVars reassigns all nine fields from Columns after a
    ''' clone.
    ''' </summary>
    Private m_Auto_update_idColumn As DataColumn
    Private m_File_nameColumn As DataColumn
    Private m_Update_flagColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Passes the fixed table name to DataTable and then builds the nine columns, so an instance
    ''' can take rows as soon as it is constructed.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Auto_updateTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Auto_update_idColumn() As DataColumn
        Get
            Return Me.m_Auto_update_idColumn
        End Get
    End Property

    Friend ReadOnly Property File_nameColumn() As DataColumn
        Get
            Return Me.m_File_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Update_flagColumn() As DataColumn
        Get
            Return Me.m_Update_flagColumn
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
    ''' The row must come from this table's NewAuto_updateRow. Rows.Add rejects a row that belongs
    ''' to another table, and also one that is already in this table. No primary key is defined, so
    ''' duplicate Auto_update_id values are accepted.
    ''' </summary>
    Public Sub AddAuto_updateRow(ByVal row As Auto_updateRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone makes the copy through CreateInstance and copies the schema but no rows.
    ''' InitVars then points every cached field at the copy's own columns, looked up by name, so the
    ''' clone holds no references into the source table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Auto_updateTable = CType(MyBase.Clone, Auto_updateTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this whenever it needs a fresh instance of this table, as in Clone.
    ''' Returning an Auto_updateTable keeps the copy typed, with its own columns and row type.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Auto_updateTable()
    End Function

    ''' <summary>
    ''' Columns(name) returns Nothing when no column has that name. The names here must therefore
    ''' match InitClass exactly, or the matching field ends up Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Auto_update_idColumn = Me.Columns("Auto_update_id")
        Me.m_File_nameColumn = Me.Columns("File_name")
        Me.m_Update_flagColumn = Me.Columns("Update_flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls fixes ordinals from 0 (Auto_update_id) to 8 (Data_state).
    ''' Columns.Add throws DuplicateNameException on a repeated name, so this runs once per
    ''' instance, from the constructor. No column has an expression, and each column maps to an XML
    ''' element.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Auto_update_idColumn = New DataColumn("Auto_update_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Auto_update_idColumn)
        Me.m_File_nameColumn = New DataColumn("File_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_File_nameColumn)
        Me.m_Update_flagColumn = New DataColumn("Update_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_flagColumn)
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
    ''' NewRow builds the row through NewRowFromBuilder, so this cast always succeeds. The row stays
    ''' detached, with DBNull in every column, until it is passed to AddAuto_updateRow.
    ''' </summary>
    Public Function NewAuto_updateRow() As Auto_updateRow
        Return CType(Me.NewRow, Auto_updateRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates, which makes each row of this table an
    ''' Auto_updateRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Auto_updateRow(builder)
    End Function

    ''' <summary>
    ''' Reports the typed row class to DataTable, so the base class knows which row type this table
    ''' holds.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Auto_updateRow)
    End Function
End Class
End Namespace
