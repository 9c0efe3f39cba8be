Namespace Schema
''' <summary>
''' The debugger steps over this class's members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Advertise_costTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache the eleven columns. The constructor sets them through InitClass, and
    ''' Clone resets them through InitVars.
    ''' </summary>
    Private m_Advertise_cost_idColumn As DataColumn
    Private m_Advertise_idColumn As DataColumn
    Private m_MonthColumn As DataColumn
    Private m_Server_info_idColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor names the table and builds its columns, so the instance is complete before
    ''' any row is added. Being Friend, it can only be called from within this assembly.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Advertise_costTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each column property returns its stored field. The value is Nothing only if InitVars failed
    ''' to find the column by name.
    ''' </summary>
    Friend ReadOnly Property Advertise_cost_idColumn() As DataColumn
        Get
            Return Me.m_Advertise_cost_idColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_idColumn() As DataColumn
        Get
            Return Me.m_Advertise_idColumn
        End Get
    End Property

    Friend ReadOnly Property MonthColumn() As DataColumn
        Get
            Return Me.m_MonthColumn
        End Get
    End Property

    Friend ReadOnly Property Server_info_idColumn() As DataColumn
        Get
            Return Me.m_Server_info_idColumn
        End Get
    End Property

    Friend ReadOnly Property AmountColumn() As DataColumn
        Get
            Return Me.m_AmountColumn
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
    ''' Pass only a row obtained from NewAdvertise_costRow on this table. DataRowCollection.Add
    ''' throws an ArgumentException for a row that already belongs to this table or to another one.
    ''' </summary>
    Public Sub AddAdvertise_costRow(ByVal row As Advertise_costRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the structure, not the data, into the object returned by
    ''' CreateInstance. That is why the cast to Advertise_costTable holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Advertise_costTable = CType(MyBase.Clone, Advertise_costTable)
        ' Points the clone's fields at the clone's own columns by name, so they never refer to
        ' columns of the table that was cloned.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Supplies the derived type whenever DataTable needs a new empty instance, as Clone does.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Advertise_costTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the same name string as InitClass. A name missing from Columns yields
    ''' Nothing, and the matching property then returns Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Advertise_cost_idColumn = Me.Columns("Advertise_cost_id")
        Me.m_Advertise_idColumn = Me.Columns("Advertise_id")
        Me.m_MonthColumn = Me.Columns("Month")
        Me.m_Server_info_idColumn = Me.Columns("Server_info_id")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Insertion order fixes the ordinals: Advertise_cost_id is 0 and Data_state is 10. None of the
    ''' columns has an expression.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Advertise_cost_idColumn = New DataColumn("Advertise_cost_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_cost_idColumn)
        Me.m_Advertise_idColumn = New DataColumn("Advertise_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_idColumn)
        ' Month is stored as a String, so any text is accepted and values compare as text. For
        ' example, "10" sorts before "9".
        Me.m_MonthColumn = New DataColumn("Month", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MonthColumn)
        Me.m_Server_info_idColumn = New DataColumn("Server_info_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Server_info_idColumn)
        ' Amount is Decimal, which keeps currency-style fractions exact.
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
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
        ' Data_state stores the DataState enum, matching the other tables shown.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, so the cast to Advertise_costRow is valid.
    ''' The row stays detached, with all values DBNull, until it is added.
    ''' </summary>
    Public Function NewAdvertise_costRow() As Advertise_costRow
        Return CType(Me.NewRow, Advertise_costRow)
    End Function

    ''' <summary>
    ''' DataTable calls this factory for every row it creates for this table.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Advertise_costRow(builder)
    End Function

    ''' <summary>
    ''' Must name the same class that NewRowFromBuilder builds.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Advertise_costRow)
    End Function
End Class
End Namespace
