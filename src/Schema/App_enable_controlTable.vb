Namespace Schema
''' <summary>
''' The debugger steps over this class's members instead of stepping into them, so stepping through
''' calling code does not descend into the column plumbing below.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class App_enable_controlTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one DataColumn so typed code can reach a column without a lookup by name.
    ''' InitClass fills the fields when the table is constructed, and InitVars fills them again
    ''' after a clone. Both methods must use the same eleven column names.
    ''' </summary>
    Private m_App_enable_control_idColumn As DataColumn
    Private m_App_enable_control_flagColumn As DataColumn
    Private m_App_category_kbnColumn As DataColumn
    Private m_App_kbnColumn As DataColumn
    Private m_Enable_flagColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in the same assembly can construct the table. The base constructor sets the
    ''' TableName. InitClass then adds the columns in the order they are declared, which fixes their
    ''' ordinals: App_enable_control_id is 0 and Data_state is 10.
    ''' </summary>
    Friend Sub New()
        MyBase.New("App_enable_controlTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column. The value is Nothing only when InitVars ran against a column
    ''' collection that has no column of that name.
    ''' </summary>
    Friend ReadOnly Property App_enable_control_idColumn() As DataColumn
        Get
            Return Me.m_App_enable_control_idColumn
        End Get
    End Property

    Friend ReadOnly Property App_enable_control_flagColumn() As DataColumn
        Get
            Return Me.m_App_enable_control_flagColumn
        End Get
    End Property

    Friend ReadOnly Property App_category_kbnColumn() As DataColumn
        Get
            Return Me.m_App_category_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property App_kbnColumn() As DataColumn
        Get
            Return Me.m_App_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Enable_flagColumn() As DataColumn
        Get
            Return Me.m_Enable_flagColumn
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
    ''' Appends a row to this table's Rows. The base Rows.Add throws when the row is already in this
    ''' table or belongs to another table. Any column the caller left unset stays DBNull, because no
    ''' column here has a default value.
    ''' </summary>
    Public Sub AddApp_enable_controlRow(ByVal row As App_enable_controlRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone builds its new instance through CreateInstance and copies the schema but not
    ''' the rows. The clone's fields can therefore hold column objects that are not the ones in its
    ''' collection. InitVars re-reads every field by name so that each accessor returns a column the
    ''' clone really owns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As App_enable_controlTable = CType(MyBase.Clone, App_enable_controlTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs an empty table of the same type, as Clone does.
    ''' Returning this subclass, rather than a plain DataTable, is what lets the CType in Clone
    ''' succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New App_enable_controlTable()
    End Function

    ''' <summary>
    ''' Uses the string indexer, which returns Nothing for an absent name instead of throwing. If a
    ''' column is renamed in InitClass but not here, its field becomes Nothing without any error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_App_enable_control_idColumn = Me.Columns("App_enable_control_id")
        Me.m_App_enable_control_flagColumn = Me.Columns("App_enable_control_flag")
        Me.m_App_category_kbnColumn = Me.Columns("App_category_kbn")
        Me.m_App_kbnColumn = Me.Columns("App_kbn")
        Me.m_Enable_flagColumn = Me.Columns("Enable_flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Every column has no expression and element mapping. Each one therefore stores plain values
    ''' and is written as an XML element when the table is serialized. App_category_kbn, App_kbn and
    ''' Data_state take enum types as their DataType, so values read from them come back as those
    ''' enums.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_App_enable_control_idColumn = New DataColumn("App_enable_control_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_App_enable_control_idColumn)
        Me.m_App_enable_control_flagColumn = New DataColumn("App_enable_control_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_App_enable_control_flagColumn)
        Me.m_App_category_kbnColumn = New DataColumn("App_category_kbn", GetType(Global.FENDAZA.Common.Enums.AppCategoryKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_App_category_kbnColumn)
        Me.m_App_kbnColumn = New DataColumn("App_kbn", GetType(Global.FENDAZA.Common.Enums.AppKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_App_kbnColumn)
        Me.m_Enable_flagColumn = New DataColumn("Enable_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Enable_flagColumn)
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
    ''' The base NewRow builds the row through NewRowFromBuilder, so this cast cannot fail. The row
    ''' stays detached until it is passed to AddApp_enable_controlRow.
    ''' </summary>
    Public Function NewApp_enable_controlRow() As App_enable_controlRow
        Return CType(Me.NewRow, App_enable_controlRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates, including rows made while data is
    ''' loaded, so every row in the table is an App_enable_controlRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New App_enable_controlRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it allocates row arrays, for example for Select. It must
    ''' name the same class that NewRowFromBuilder creates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(App_enable_controlRow)
    End Function
End Class
End Namespace
