Namespace Schema
''' <summary>
''' With this attribute the debugger steps over, rather than into, the members of this class.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Cities_code_naganoTable
    Inherits DataTable

    ''' <summary>
    ''' The nine cached DataColumn fields are filled by InitClass when the table is built and
    ''' refilled by InitVars on a clone. The typed accessors return them without a lookup by name.
    ''' </summary>
    Private m_Cities_code_nagano_idColumn As DataColumn
    Private m_Cities_codeColumn As DataColumn
    Private m_Cities_nameColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor sets the table name and calls InitClass, so every row built afterwards has
    ''' all nine columns, each starting as DBNull.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Cities_code_naganoTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors only return the cached field. They give Nothing when InitVars could not locate
    ''' the named column.
    ''' </summary>
    Friend ReadOnly Property Cities_code_nagano_idColumn() As DataColumn
        Get
            Return Me.m_Cities_code_nagano_idColumn
        End Get
    End Property

    Friend ReadOnly Property Cities_codeColumn() As DataColumn
        Get
            Return Me.m_Cities_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Cities_nameColumn() As DataColumn
        Get
            Return Me.m_Cities_nameColumn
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
    ''' Rows.Add raises an exception if the row already belongs to a table. No unique constraint is
    ''' declared, so two rows with the same Cities_code are both kept.
    ''' </summary>
    Public Sub AddCities_code_naganoRow(ByVal row As Cities_code_naganoRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone copies the structure, not the rows, into an instance from CreateInstance, so
    ''' the cast holds. InitVars then points the clone's fields at the clone's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Cities_code_naganoTable = CType(MyBase.Clone, Cities_code_naganoTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Cities_code_naganoTable()
    End Function

    ''' <summary>
    ''' Names must match the literals in InitClass exactly. An unmatched name stores Nothing,
    ''' because the name indexer returns Nothing rather than throwing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Cities_code_nagano_idColumn = Me.Columns("Cities_code_nagano_id")
        Me.m_Cities_codeColumn = Me.Columns("Cities_code")
        Me.m_Cities_nameColumn = Me.Columns("Cities_name")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Add order fixes the ordinals: Cities_code_nagano_id is 0, Cities_code is 1, Cities_name
        ' is 2 and Data_state is 8. Each column is stored, serialized as an XML element and allows
        ' DBNull.
        Me.m_Cities_code_nagano_idColumn = New DataColumn("Cities_code_nagano_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cities_code_nagano_idColumn)
        ' Cities_code is a String, not an Integer, so a code such as "0123" is kept as written
        ' instead of becoming 123.
        Me.m_Cities_codeColumn = New DataColumn("Cities_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cities_codeColumn)
        Me.m_Cities_nameColumn = New DataColumn("Cities_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cities_nameColumn)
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
        ' Data_state takes values of the DataState enum type, so assignments must convert to that
        ' enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast succeeds because NewRow calls the NewRowFromBuilder override. The row is detached
    ''' until AddCities_code_naganoRow is called.
    ''' </summary>
    Public Function NewCities_code_naganoRow() As Cities_code_naganoRow
        Return CType(Me.NewRow, Cities_code_naganoRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Cities_code_naganoRow(builder)
    End Function

    ''' <summary>
    ''' This type must match the class built in NewRowFromBuilder, since the framework uses it to
    ''' allocate typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Cities_code_naganoRow)
    End Function
End Class
End Namespace
