Namespace Schema
''' <summary>
''' DebuggerStepThrough tells the debugger to step over this table's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Kwdidx_l1_17Table
    Inherits DataTable

    ''' <summary>
    ''' Nine cached column references. InitClass sets them on construction and InitVars on a clone,
    ''' and the accessors return them directly.
    ''' </summary>
    Private m_Kwd_wrd_codeColumn As DataColumn
    Private m_Kwd_prm_codeColumn As DataColumn
    Private m_Kwd_bunsho_noColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Passes the table name to the base constructor, then builds the nine columns through
    ''' InitClass. Friend restricts construction to the assembly.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Kwdidx_l1_17Table")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached field, which is Nothing only if InitVars could not find a column named
    ''' Kwd_wrd_code.
    ''' </summary>
    Friend ReadOnly Property Kwd_wrd_codeColumn() As DataColumn
        Get
            Return Me.m_Kwd_wrd_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Kwd_prm_codeColumn() As DataColumn
        Get
            Return Me.m_Kwd_prm_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Kwd_bunsho_noColumn() As DataColumn
        Get
            Return Me.m_Kwd_bunsho_noColumn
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
    ''' Adds a typed row to Rows. If the row is already attached to any table, Rows.Add raises an
    ''' ArgumentException.
    ''' </summary>
    Public Sub AddKwdidx_l1_17Row(ByVal row As Kwdidx_l1_17Row)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema into a new instance made by CreateInstance. InitVars then
    ''' rebinds the nine fields by name to the clone's Columns, so its accessors refer to its own
    ''' columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Kwdidx_l1_17Table = CType(MyBase.Clone, Kwdidx_l1_17Table)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Used by the base class to create an empty table of this class. Clone depends on it for its
    ''' CType to succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Kwdidx_l1_17Table()
    End Function

    ''' <summary>
    ''' Name lookups in Columns give Nothing when no column matches. These names must therefore
    ''' match InitClass exactly.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Kwd_wrd_codeColumn = Me.Columns("Kwd_wrd_code")
        Me.m_Kwd_prm_codeColumn = Me.Columns("Kwd_prm_code")
        Me.m_Kwd_bunsho_noColumn = Me.Columns("Kwd_bunsho_no")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The ordinals follow the Add order: Kwd_wrd_code 0, Kwd_prm_code 1, Kwd_bunsho_no 2, Base_id
    ''' 3, and the bookkeeping columns 4 to 8. All three Kwd columns are String, so Kwd_bunsho_no
    ''' keeps any leading zeros. No key is declared, so duplicate code pairs are accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Kwd_wrd_codeColumn = New DataColumn("Kwd_wrd_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_wrd_codeColumn)
        Me.m_Kwd_prm_codeColumn = New DataColumn("Kwd_prm_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_prm_codeColumn)
        Me.m_Kwd_bunsho_noColumn = New DataColumn("Kwd_bunsho_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_bunsho_noColumn)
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
        ' Data_state is typed with the DataState enum, as in every table of this schema.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow calls NewRowFromBuilder, so the cast to Kwdidx_l1_17Row always holds. The row stays
    ''' detached until it is added.
    ''' </summary>
    Public Function NewKwdidx_l1_17Row() As Kwdidx_l1_17Row
        Return CType(Me.NewRow, Kwdidx_l1_17Row)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Kwdidx_l1_17Row(builder)
    End Function

    ''' <summary>
    ''' Reports the typed row class to the base class for building row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Kwdidx_l1_17Row)
    End Function
End Class
End Namespace
