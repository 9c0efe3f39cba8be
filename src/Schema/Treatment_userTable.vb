Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatment_userTable
    Inherits DataTable

    ''' <summary>
    ''' There are eleven cached columns, set by InitClass at construction and rebound by InitVars
    ''' after Clone. Treatment_user_id is Integer and Treatment_user_name is String.
    ''' </summary>
    Private m_Treatment_user_idColumn As DataColumn
    Private m_Treatment_user_nameColumn As DataColumn
    ''' <summary>
    ''' This String column has the same name and type as the one in Treatment_unitTable. No relation
    ''' or constraint between the two tables is declared here.
    ''' </summary>
    Private m_Treatment_unit_codeColumn As DataColumn
    ''' <summary>
    ''' Seq is an Integer column. Nothing in this table makes it unique or gives it a default.
    ''' </summary>
    Private m_SeqColumn As DataColumn
    ''' <summary>
    ''' Expire_date is a DateTime column, and Base_id is Integer.
    ''' </summary>
    Private m_Expire_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    ''' <summary>
    ''' The two dates are DateTime, the two user ids are Integer, and Data_state holds the DataState
    ''' enum.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' TableName becomes "Treatment_userTable", and InitClass adds all eleven columns before the
    ''' constructor returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Treatment_userTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each accessor hands back its cached field. After a Clone whose schema lacked a column name,
    ''' that accessor returns Nothing.
    ''' </summary>
    Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' This returns the column of this table, not the same-named column of Treatment_unitTable.
    ''' </summary>
    Friend ReadOnly Property Treatment_unit_codeColumn() As DataColumn
        Get
            Return Me.m_Treatment_unit_codeColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return Me.m_Expire_dateColumn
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
    ''' Rows.Add throws for a Nothing row or one already attached to a table, so add each new row
    ''' once.
    ''' </summary>
    Public Sub AddTreatment_userRow(ByVal row As Treatment_userRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone takes its instance from CreateInstance and copies the schema without rows.
    ''' InitVars then rebinds all eleven fields by name, so the clone's accessors refer to its own
    ''' columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Treatment_userTable = CType(MyBase.Clone, Treatment_userTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning a Treatment_userTable is what makes the CType in Clone valid.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Treatment_userTable()
    End Function

    ''' <summary>
    ''' Each lookup is by name and must match InitClass exactly. An unknown name yields Nothing
    ''' instead of an exception, so a mismatch only surfaces when the accessor is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Treatment_user_idColumn = Me.Columns("Treatment_user_id")
        Me.m_Treatment_user_nameColumn = Me.Columns("Treatment_user_name")
        Me.m_Treatment_unit_codeColumn = Me.Columns("Treatment_unit_code")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The add order fixes the ordinals: Treatment_user_id 0, Treatment_user_name 1,
    ''' Treatment_unit_code 2, Seq 3, Expire_date 4, Base_id 5, and the audit columns 6 to 10. Each
    ''' column has no expression and maps to an XML element. A second call throws
    ''' DuplicateNameException on the first repeated name.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_idColumn)
        Me.m_Treatment_user_nameColumn = New DataColumn("Treatment_user_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_nameColumn)
        Me.m_Treatment_unit_codeColumn = New DataColumn("Treatment_unit_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_unit_codeColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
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
    ''' The cast is valid because NewRowFromBuilder builds every row this table creates. The row is
    ''' detached until AddTreatment_userRow adds it.
    ''' </summary>
    Public Function NewTreatment_userRow() As Treatment_userRow
        Return CType(Me.NewRow, Treatment_userRow)
    End Function

    ''' <summary>
    ''' Rows the table creates itself, whether by NewRow or while loading data, are of type
    ''' Treatment_userRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Treatment_userRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it allocates arrays of this table's rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Treatment_userRow)
    End Function
End Class
End Namespace
