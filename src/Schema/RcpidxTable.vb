Namespace Schema
''' <summary>
''' DebuggerStepThrough keeps the debugger from stepping into these generated-style members, so
''' stepping through a caller passes straight over them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class RcpidxTable
    Inherits DataTable

    ''' <summary>
    ''' Twelve column fields are set by InitClass on construction and refreshed by InitVars after
    ''' Clone. Code that reads them before either call has run would see Nothing.
    ''' </summary>
    Private m_Ri_own_bunshoColumn As DataColumn
    Private m_Ri_bun_cntColumn As DataColumn
    Private m_Ri_setu_cntColumn As DataColumn
    Private m_Ri_prm_codeColumn As DataColumn
    Private m_Ri_oya_codeColumn As DataColumn
    Private m_Ri_grp_codeColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The table is named RcpidxTable and receives its full column set before the constructor
    ''' returns; Friend keeps construction inside this assembly.
    ''' </summary>
    Friend Sub New()
        MyBase.New("RcpidxTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Ri_own_bunshoColumn() As DataColumn
        Get
            Return Me.m_Ri_own_bunshoColumn
        End Get
    End Property

    Friend ReadOnly Property Ri_bun_cntColumn() As DataColumn
        Get
            Return Me.m_Ri_bun_cntColumn
        End Get
    End Property

    Friend ReadOnly Property Ri_setu_cntColumn() As DataColumn
        Get
            Return Me.m_Ri_setu_cntColumn
        End Get
    End Property

    Friend ReadOnly Property Ri_prm_codeColumn() As DataColumn
        Get
            Return Me.m_Ri_prm_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Ri_oya_codeColumn() As DataColumn
        Get
            Return Me.m_Ri_oya_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Ri_grp_codeColumn() As DataColumn
        Get
            Return Me.m_Ri_grp_codeColumn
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
    ''' Only a detached row from this table can be added. Rows.Add throws for a row already in a
    ''' table, and the row otherwise stays out of Rows.
    ''' </summary>
    Public Sub AddRcpidxRow(ByVal row As RcpidxRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone rebuilds the columns on the new instance, so the constructor's fields in that
    ''' instance are stale. InitVars rebinds them by name; dropping the call would leave the clone's
    ''' accessors pointing at columns it does not own.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As RcpidxTable = CType(MyBase.Clone, RcpidxTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class uses this to create the blank instance for Clone, which is why the CType in
    ''' Clone can succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New RcpidxTable()
    End Function

    ''' <summary>
    ''' Lookups go by name and return Nothing for an unknown name. These strings must stay identical
    ''' to those in InitClass, or the matching accessor returns Nothing after Clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Ri_own_bunshoColumn = Me.Columns("Ri_own_bunsho")
        Me.m_Ri_bun_cntColumn = Me.Columns("Ri_bun_cnt")
        Me.m_Ri_setu_cntColumn = Me.Columns("Ri_setu_cnt")
        Me.m_Ri_prm_codeColumn = Me.Columns("Ri_prm_code")
        Me.m_Ri_oya_codeColumn = Me.Columns("Ri_oya_code")
        Me.m_Ri_grp_codeColumn = Me.Columns("Ri_grp_code")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in this order, fixing their ordinals and ItemArray positions. No primary
    ''' key is set, so Rows.Find is not available, and nothing stops two rows from having the same
    ''' Ri_prm_code.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Ri_own_bunshoColumn = New DataColumn("Ri_own_bunsho", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ri_own_bunshoColumn)
        ' Ri_bun_cnt and Ri_setu_cnt are String columns, so sorting or comparing them is done on
        ' text, not numbers. For example, "10" sorts before "9"; numeric use needs a conversion
        ' first, which fails on DBNull or non-digit text.
        Me.m_Ri_bun_cntColumn = New DataColumn("Ri_bun_cnt", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ri_bun_cntColumn)
        Me.m_Ri_setu_cntColumn = New DataColumn("Ri_setu_cnt", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ri_setu_cntColumn)
        ' The three code columns are also String. Comparisons through Select or a DataView filter
        ' on them are text comparisons, with case handled by the table's CaseSensitive setting.
        Me.m_Ri_prm_codeColumn = New DataColumn("Ri_prm_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ri_prm_codeColumn)
        Me.m_Ri_oya_codeColumn = New DataColumn("Ri_oya_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ri_oya_codeColumn)
        Me.m_Ri_grp_codeColumn = New DataColumn("Ri_grp_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ri_grp_codeColumn)
        ' Base_id and the audit columns after it follow the same set used by the other tables in
        ' this schema: Integer ids, Date timestamps and a DataState enum.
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
    ''' The returned row has this table's schema with every column DBNull. It is detached until
    ''' AddRcpidxRow adds it.
    ''' </summary>
    Public Function NewRcpidxRow() As RcpidxRow
        Return CType(Me.NewRow, RcpidxRow)
    End Function

    ''' <summary>
    ''' Every row the base class builds for this table, including rows it creates while loading
    ''' data, is an RcpidxRow made here.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New RcpidxRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which typed row class to use when it allocates row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(RcpidxRow)
    End Function
End Class
End Namespace
