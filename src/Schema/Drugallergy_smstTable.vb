Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's code, so stepping into a column
''' accessor or AddDrugallergy_smstRow from a caller returns straight to the caller.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Drugallergy_smstTable
    Inherits DataTable

    ''' <summary>
    ''' The nine fields hold the DataColumn objects of this table's own Columns collection.
    ''' InitClass fills them as it creates the columns, and InitVars fills them again by name after
    ''' a clone, so the Friend accessors below are only meaningful once one of those two methods has
    ''' run.
    ''' </summary>
    Private m_Allergy_numColumn As DataColumn
    Private m_Allergy_nameColumn As DataColumn
    Private m_Allergy_keyColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in this assembly (or CreateInstance) can construct the table. The name
    ''' passed to the base constructor becomes TableName. InitClass must run exactly once per
    ''' instance: a second call would throw in Columns.Add, because a column named Allergy_num would
    ''' already exist.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Drugallergy_smstTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each accessor hands back the cached field without touching Columns, so it returns Nothing if
    ''' InitVars failed to find the matching column name.
    ''' </summary>
    Friend ReadOnly Property Allergy_numColumn() As DataColumn
        Get
            Return Me.m_Allergy_numColumn
        End Get
    End Property

    Friend ReadOnly Property Allergy_nameColumn() As DataColumn
        Get
            Return Me.m_Allergy_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Allergy_keyColumn() As DataColumn
        Get
            Return Me.m_Allergy_keyColumn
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
    ''' Rows.Add attaches the detached row made by NewDrugallergy_smstRow. It throws if the row
    ''' already belongs to this or another table, so each row can be added only once.
    ''' </summary>
    Public Sub AddDrugallergy_smstRow(ByVal row As Drugallergy_smstRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and copies the column structure but no
    ''' rows. InitVars then points the copy's fields at the copy's own columns, so its accessors
    ''' never return columns of the source table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Drugallergy_smstTable = CType(MyBase.Clone, Drugallergy_smstTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Drugallergy_smstTable()
    End Function

    ''' <summary>
    ''' DataColumnCollection's string indexer returns Nothing for an unknown name. If a column were
    ''' renamed or removed, the matching field would become Nothing here, and the failure would only
    ''' show where that accessor's value is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Allergy_numColumn = Me.Columns("Allergy_num")
        Me.m_Allergy_nameColumn = Me.Columns("Allergy_name")
        Me.m_Allergy_keyColumn = Me.Columns("Allergy_key")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in declaration order, which fixes their ordinals: Allergy_num is 0 and
    ''' Data_state is 8. Every expression argument is Nothing, so all values are stored rather than
    ''' computed. No primary key or unique constraint is set, and AllowDBNull keeps its default, so
    ''' the table itself accepts DBNull and duplicate Allergy_num values.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Allergy_numColumn = New DataColumn("Allergy_num", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_numColumn)
        Me.m_Allergy_nameColumn = New DataColumn("Allergy_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_nameColumn)
        Me.m_Allergy_keyColumn = New DataColumn("Allergy_key", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_keyColumn)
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
        ' Data_state's column type is the DataState enum, so a stored value must be of that enum
        ' type or convertible to it.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder below, which is why the CType to
    ''' Drugallergy_smstRow succeeds. The row is detached until it is passed to
    ''' AddDrugallergy_smstRow.
    ''' </summary>
    Public Function NewDrugallergy_smstRow() As Drugallergy_smstRow
        Return CType(Me.NewRow, Drugallergy_smstRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Drugallergy_smstRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it builds row arrays, so arrays such as the results of
    ''' Select can be cast to Drugallergy_smstRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Drugallergy_smstRow)
    End Function
End Class
End Namespace
