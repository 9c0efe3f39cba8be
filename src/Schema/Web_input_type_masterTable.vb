Namespace Schema
''' <summary>
''' Stepping into this class from a caller passes over its members, because DebuggerStepThrough
''' marks them as code the debugger skips.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Web_input_type_masterTable
    Inherits DataTable

    ''' <summary>
    ''' These nine fields hold the columns built by InitClass. InitVars reassigns them after Clone,
    ''' and the Friend properties read them directly.
    ''' </summary>
    Private m_Input_type_idColumn As DataColumn
    Private m_Input_type_codeColumn As DataColumn
    Private m_Input_type_nameColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' TableName comes from the string passed to the base. Columns are added by InitClass before
    ''' the constructor returns, so NewRow on a fresh instance already sees all nine.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Web_input_type_masterTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the field as last set by InitClass or InitVars; no lookup happens here.
    ''' </summary>
    Friend ReadOnly Property Input_type_idColumn() As DataColumn
        Get
            Return Me.m_Input_type_idColumn
        End Get
    End Property

    Friend ReadOnly Property Input_type_codeColumn() As DataColumn
        Get
            Return Me.m_Input_type_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Input_type_nameColumn() As DataColumn
        Get
            Return Me.m_Input_type_nameColumn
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
    ''' The row must come from NewWeb_input_type_masterRow on this same instance. Rows.Add throws
    ''' for a row that is already attached to a table.
    ''' </summary>
    Public Sub AddWeb_input_type_masterRow(ByVal row As Web_input_type_masterRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone builds the copy via CreateInstance and copies columns but not rows. InitVars
    ''' then re-reads each field by name so the properties refer to the columns actually held by the
    ''' clone.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Web_input_type_masterTable = CType(MyBase.Clone, Web_input_type_masterTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' This override lets Clone produce a Web_input_type_masterTable; without it, the cast in Clone
    ''' would fail.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Web_input_type_masterTable()
    End Function

    ''' <summary>
    ''' A name that doesn't match a column yields Nothing rather than an error. Renaming a column in
    ''' InitClass needs the same edit here.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Input_type_idColumn = Me.Columns("Input_type_id")
        Me.m_Input_type_codeColumn = Me.Columns("Input_type_code")
        Me.m_Input_type_nameColumn = Me.Columns("Input_type_name")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns take ordinals in the order they are added: Input_type_id is 0, Input_type_code 1,
    ''' Input_type_name 2 and Data_state 8. Nothing here sets a primary key, uniqueness or a
    ''' non-null rule. Duplicate codes or ids are therefore not rejected by the table as built, and
    ''' unset columns read as DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Input_type_idColumn = New DataColumn("Input_type_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_type_idColumn)
        ' Code and name are both free text with no length limit set, so an empty code is accepted
        ' like any other value.
        Me.m_Input_type_codeColumn = New DataColumn("Input_type_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_type_codeColumn)
        Me.m_Input_type_nameColumn = New DataColumn("Input_type_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_type_nameColumn)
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
        ' Typed as the DataState enum from the root FENDAZA namespace, which the Global prefix
        ' selects regardless of the enclosing Schema namespace.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Creates a detached row carrying this table's nine columns; it is not in Rows until
    ''' AddWeb_input_type_masterRow is called.
    ''' </summary>
    Public Function NewWeb_input_type_masterRow() As Web_input_type_masterRow
        Return CType(Me.NewRow, Web_input_type_masterRow)
    End Function

    ''' <summary>
    ''' Called by the base NewRow to construct each row. It must return the same class that
    ''' GetRowType reports, or the cast in NewWeb_input_type_masterRow fails.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Web_input_type_masterRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base DataTable the row class to use where it works with the row type itself.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Web_input_type_masterRow)
    End Function
End Class
End Namespace
