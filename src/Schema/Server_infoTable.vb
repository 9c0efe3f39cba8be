Namespace Schema
''' <summary>
''' Defines a typed DataTable named "Server_infoTable" with eighteen columns and Server_infoRow
''' objects as its rows. The columns include a server name, the database fields Db_dsn, Db_server,
''' Db_name, Db_port, Db_uid and Db_pwd, Cachedir, Endpoint_address and Seq, plus the shared base,
''' audit and Data_state columns. InitClass, run by the constructor, creates the columns and caches
''' each in a field that a Friend property exposes. Clone obtains a typed copy through
''' CreateInstance and calls InitVars so the cache follows the copy's columns. NewServer_infoRow and
''' AddServer_infoRow create and attach rows, while NewRowFromBuilder and GetRowType make the base
''' build Server_infoRow objects.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Server_infoTable
    Inherits DataTable

    ''' <summary>
    ''' Cached columns, one per column built in InitClass; the Friend properties read them directly,
    ''' so InitVars must refresh them whenever the Columns collection is replaced, as in Clone.
    ''' </summary>
    Private m_Server_info_idColumn As DataColumn
    Private m_Server_info_nameColumn As DataColumn
    Private m_Db_dsnColumn As DataColumn
    Private m_Db_serverColumn As DataColumn
    Private m_Db_nameColumn As DataColumn
    Private m_Db_portColumn As DataColumn
    Private m_Db_uidColumn As DataColumn
    Private m_Db_pwdColumn As DataColumn
    Private m_CachedirColumn As DataColumn
    Private m_Endpoint_addressColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Extra_pathColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' TableName is set to "Server_infoTable" before InitClass adds the columns, so the table is
    ''' complete once the constructor returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Server_infoTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column, which is valid for a constructed table and, once InitVars has
    ''' run, for a clone.
    ''' </summary>
    Friend ReadOnly Property Server_info_idColumn() As DataColumn
        Get
            Return Me.m_Server_info_idColumn
        End Get
    End Property

    Friend ReadOnly Property Server_info_nameColumn() As DataColumn
        Get
            Return Me.m_Server_info_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Db_dsnColumn() As DataColumn
        Get
            Return Me.m_Db_dsnColumn
        End Get
    End Property

    Friend ReadOnly Property Db_serverColumn() As DataColumn
        Get
            Return Me.m_Db_serverColumn
        End Get
    End Property

    Friend ReadOnly Property Db_nameColumn() As DataColumn
        Get
            Return Me.m_Db_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Db_portColumn() As DataColumn
        Get
            Return Me.m_Db_portColumn
        End Get
    End Property

    Friend ReadOnly Property Db_uidColumn() As DataColumn
        Get
            Return Me.m_Db_uidColumn
        End Get
    End Property

    Friend ReadOnly Property Db_pwdColumn() As DataColumn
        Get
            Return Me.m_Db_pwdColumn
        End Get
    End Property

    Friend ReadOnly Property CachedirColumn() As DataColumn
        Get
            Return Me.m_CachedirColumn
        End Get
    End Property

    Friend ReadOnly Property Endpoint_addressColumn() As DataColumn
        Get
            Return Me.m_Endpoint_addressColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Extra_pathColumn() As DataColumn
        Get
            Return Me.m_Extra_pathColumn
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
    ''' Rows.Add raises an error for a row that already belongs to a table, so each row from
    ''' NewServer_infoRow can be added only once.
    ''' </summary>
    Public Sub AddServer_infoRow(ByVal row As Server_infoRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base copy holds its own column objects, not the ones cached on this table, so InitVars
    ''' re-reads them by name before the clone is returned.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Server_infoTable = CType(MyBase.Clone, Server_infoTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Gives the base a new Server_infoTable for copies; its constructor runs InitClass, so the
    ''' instance starts with a full column set.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Server_infoTable()
    End Function

    ''' <summary>
    ''' Each name must equal the one in InitClass; Columns(name) yields Nothing for an unknown name,
    ''' which leaves that field and its property Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Server_info_idColumn = Me.Columns("Server_info_id")
        Me.m_Server_info_nameColumn = Me.Columns("Server_info_name")
        Me.m_Db_dsnColumn = Me.Columns("Db_dsn")
        Me.m_Db_serverColumn = Me.Columns("Db_server")
        Me.m_Db_nameColumn = Me.Columns("Db_name")
        Me.m_Db_portColumn = Me.Columns("Db_port")
        Me.m_Db_uidColumn = Me.Columns("Db_uid")
        Me.m_Db_pwdColumn = Me.Columns("Db_pwd")
        Me.m_CachedirColumn = Me.Columns("Cachedir")
        Me.m_Endpoint_addressColumn = Me.Columns("Endpoint_address")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Extra_pathColumn = Me.Columns("Extra_path")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Ordinals follow the Add order, so Server_info_id is index 0, Db_port 5, Seq 10 and
    ''' Data_state 17. No key, uniqueness or null restriction is set, so repeated ids and empty
    ''' cells are accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Server_info_idColumn = New DataColumn("Server_info_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Server_info_idColumn)
        Me.m_Server_info_nameColumn = New DataColumn("Server_info_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Server_info_nameColumn)
        Me.m_Db_dsnColumn = New DataColumn("Db_dsn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Db_dsnColumn)
        Me.m_Db_serverColumn = New DataColumn("Db_server", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Db_serverColumn)
        Me.m_Db_nameColumn = New DataColumn("Db_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Db_nameColumn)
        ' Db_port is the only Integer among the Db_ columns; the other database fields are String.
        Me.m_Db_portColumn = New DataColumn("Db_port", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Db_portColumn)
        Me.m_Db_uidColumn = New DataColumn("Db_uid", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Db_uidColumn)
        Me.m_Db_pwdColumn = New DataColumn("Db_pwd", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Db_pwdColumn)
        Me.m_CachedirColumn = New DataColumn("Cachedir", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CachedirColumn)
        Me.m_Endpoint_addressColumn = New DataColumn("Endpoint_address", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Endpoint_addressColumn)
        ' Seq is stored as Integer, and the table itself does not order its rows by it.
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_Extra_pathColumn = New DataColumn("Extra_path", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Extra_pathColumn)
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
        ' Data_state uses the DataState enum type, unlike the Integer id and user columns.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast works because NewRow creates rows through NewRowFromBuilder; the result stays
    ''' detached until AddServer_infoRow is called.
    ''' </summary>
    Public Function NewServer_infoRow() As Server_infoRow
        Return CType(Me.NewRow, Server_infoRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Server_infoRow(builder)
    End Function

    ''' <summary>
    ''' Reports Server_infoRow as the row type the base creates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Server_infoRow)
    End Function
End Class
End Namespace
