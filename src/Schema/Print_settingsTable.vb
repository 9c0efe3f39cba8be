Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of stopping in
''' them, so stepping through a caller passes straight through the accessors, InitClass and
''' InitVars.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Print_settingsTable
    Inherits DataTable

    ''' <summary>
    ''' Each column field is set in two places: InitClass fills it when a table is built, and
    ''' InitVars resets it after Clone. The accessor properties below only return these fields, so
    ''' they are only as current as the last of those two calls.
    ''' </summary>
    Private m_Print_settings_idColumn As DataColumn
    Private m_Print_app_kbnColumn As DataColumn
    Private m_Font_sizeColumn As DataColumn
    Private m_Grid_size_is_font_flagColumn As DataColumn
    Private m_All_preview_flagColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend limits construction to this assembly. The constructor fixes the TableName and runs
    ''' InitClass, so each new instance starts with all eleven columns and no rows.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Print_settingsTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Print_settings_idColumn() As DataColumn
        Get
            Return Me.m_Print_settings_idColumn
        End Get
    End Property

    Friend ReadOnly Property Print_app_kbnColumn() As DataColumn
        Get
            Return Me.m_Print_app_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Font_sizeColumn() As DataColumn
        Get
            Return Me.m_Font_sizeColumn
        End Get
    End Property

    Friend ReadOnly Property Grid_size_is_font_flagColumn() As DataColumn
        Get
            Return Me.m_Grid_size_is_font_flagColumn
        End Get
    End Property

    Friend ReadOnly Property All_preview_flagColumn() As DataColumn
        Get
            Return Me.m_All_preview_flagColumn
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
    ''' A row from NewPrint_settingsRow stays detached until it is passed here. Rows.Add throws if
    ''' the row already belongs to a table or would break a constraint on the table.
    ''' </summary>
    Public Sub AddPrint_settingsRow(ByVal row As Print_settingsRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema, without rows, onto an instance obtained from
    ''' CreateInstance. The column objects the clone ends up with are not the ones its constructor
    ''' stored in the fields, so InitVars must rebind them by name before the clone is returned.
    ''' Without that step the accessors would point at columns outside the clone.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Print_settingsTable = CType(MyBase.Clone, Print_settingsTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs a blank table of the same type, as in Clone, so the
    ''' result is a Print_settingsTable rather than a plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Print_settingsTable()
    End Function

    ''' <summary>
    ''' Lookups go by column name, and the collection's name indexer returns Nothing when no column
    ''' matches. Each string here must therefore equal the name used in InitClass, or the field
    ''' quietly becomes Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Print_settings_idColumn = Me.Columns("Print_settings_id")
        Me.m_Print_app_kbnColumn = Me.Columns("Print_app_kbn")
        Me.m_Font_sizeColumn = Me.Columns("Font_size")
        Me.m_Grid_size_is_font_flagColumn = Me.Columns("Grid_size_is_font_flag")
        Me.m_All_preview_flagColumn = Me.Columns("All_preview_flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in the order written, which fixes their ordinals and the order of
    ''' ItemArray. Nothing here sets AllowDBNull or a PrimaryKey, so any column of a row may hold
    ''' DBNull and Rows.Find cannot be used on this table.
    ''' </summary>
    Friend Sub InitClass()
        ' Nothing as the expression means the column stores values rather than computing them.
        ' MappingType.Element writes each value as a child element when the table is serialized to
        ' XML.
        Me.m_Print_settings_idColumn = New DataColumn("Print_settings_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Print_settings_idColumn)
        ' The column's type is the PrintAppKbn enum, so values stored in it are held as that enum;
        ' Data_state below works the same way with the DataState enum.
        Me.m_Print_app_kbnColumn = New DataColumn("Print_app_kbn", GetType(Global.FENDAZA.Common.Enums.PrintAppKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Print_app_kbnColumn)
        Me.m_Font_sizeColumn = New DataColumn("Font_size", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Font_sizeColumn)
        Me.m_Grid_size_is_font_flagColumn = New DataColumn("Grid_size_is_font_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Grid_size_is_font_flagColumn)
        Me.m_All_preview_flagColumn = New DataColumn("All_preview_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_All_preview_flagColumn)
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
    ''' The base NewRow builds the row through NewRowFromBuilder below, which is why this cast
    ''' holds. The row has the table's schema but is not in Rows until AddPrint_settingsRow is
    ''' called.
    ''' </summary>
    Public Function NewPrint_settingsRow() As Print_settingsRow
        Return CType(Me.NewRow, Print_settingsRow)
    End Function

    ''' <summary>
    ''' Overriding this makes every row the table creates a Print_settingsRow, including rows
    ''' created by the base class during loads and merges.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Print_settingsRow(builder)
    End Function

    ''' <summary>
    ''' Reports the typed row class to the base class, which uses it when it allocates arrays of
    ''' rows, such as the results of Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Print_settingsRow)
    End Function
End Class
End Namespace
