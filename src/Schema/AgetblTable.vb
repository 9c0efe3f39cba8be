Namespace Schema
''' <summary>
''' With DebuggerStepThrough, stepping in the debugger passes over this class's members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class AgetblTable
    Inherits DataTable

    ''' <summary>
    ''' These fields hold the thirteen columns. InitClass creates them, and InitVars rebinds them on
    ''' a clone, so the properties can return them directly.
    ''' </summary>
    Private m_Wrd_codeColumn As DataColumn
    Private m_Kwd_codeColumn As DataColumn
    Private m_Wrd_nameColumn As DataColumn
    Private m_Age_minColumn As DataColumn
    Private m_Age_maxColumn As DataColumn
    Private m_Age_taniColumn As DataColumn
    Private m_Sex_distinctionColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend and so can only be used inside this assembly. It names the table
    ''' and then calls InitClass, so every column exists as soon as the object does.
    ''' </summary>
    Friend Sub New()
        MyBase.New("AgetblTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each column property returns its cached column. It gives Nothing only if InitVars found no
    ''' column with that name.
    ''' </summary>
    Friend ReadOnly Property Wrd_codeColumn() As DataColumn
        Get
            Return Me.m_Wrd_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Kwd_codeColumn() As DataColumn
        Get
            Return Me.m_Kwd_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Wrd_nameColumn() As DataColumn
        Get
            Return Me.m_Wrd_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Age_minColumn() As DataColumn
        Get
            Return Me.m_Age_minColumn
        End Get
    End Property

    Friend ReadOnly Property Age_maxColumn() As DataColumn
        Get
            Return Me.m_Age_maxColumn
        End Get
    End Property

    Friend ReadOnly Property Age_taniColumn() As DataColumn
        Get
            Return Me.m_Age_taniColumn
        End Get
    End Property

    Friend ReadOnly Property Sex_distinctionColumn() As DataColumn
        Get
            Return Me.m_Sex_distinctionColumn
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
    ''' The row must be new and detached, for example one returned by NewAgetblRow. Adding a row
    ''' that already belongs to this table or to another one makes DataRowCollection.Add throw an
    ''' ArgumentException.
    ''' </summary>
    Public Sub AddAgetblRow(ByVal row As AgetblRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone copies the schema without the rows into the instance returned by
    ''' CreateInstance. Because that instance is an AgetblTable, the cast succeeds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As AgetblTable = CType(MyBase.Clone, AgetblTable)
        ' Reattaches the cached fields to the columns the clone itself holds, looked up by name.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Clone and any other DataTable code that needs a new instance get the derived type from this
    ''' method, so the copy keeps its typed members.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New AgetblTable()
    End Function

    ''' <summary>
    ''' Each assignment looks up a column by name. The strings must stay identical to those in
    ''' InitClass, because a name that is not found leaves the field as Nothing without raising an
    ''' error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Wrd_codeColumn = Me.Columns("Wrd_code")
        Me.m_Kwd_codeColumn = Me.Columns("Kwd_code")
        Me.m_Wrd_nameColumn = Me.Columns("Wrd_name")
        Me.m_Age_minColumn = Me.Columns("Age_min")
        Me.m_Age_maxColumn = Me.Columns("Age_max")
        Me.m_Age_taniColumn = Me.Columns("Age_tani")
        Me.m_Sex_distinctionColumn = Me.Columns("Sex_distinction")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in order, so Wrd_code has ordinal 0 and Data_state has ordinal 12. All of
    ''' them are plain stored values that are serialized to XML as child elements.
    ''' </summary>
    Friend Sub InitClass()
        ' Wrd_code and Kwd_code are text columns, and nothing here makes either of them unique or
        ' a primary key, so duplicate values are accepted.
        Me.m_Wrd_codeColumn = New DataColumn("Wrd_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Wrd_codeColumn)
        Me.m_Kwd_codeColumn = New DataColumn("Kwd_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_codeColumn)
        Me.m_Wrd_nameColumn = New DataColumn("Wrd_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Wrd_nameColumn)
        ' Age_min and Age_max are stored as String, so they compare as text. For example, "9" is
        ' greater than "10", so they give numeric order only after being converted to numbers.
        Me.m_Age_minColumn = New DataColumn("Age_min", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Age_minColumn)
        Me.m_Age_maxColumn = New DataColumn("Age_max", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Age_maxColumn)
        Me.m_Age_taniColumn = New DataColumn("Age_tani", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Age_taniColumn)
        ' Sex_distinction is also free text; nothing here restricts which values it may hold.
        Me.m_Sex_distinctionColumn = New DataColumn("Sex_distinction", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sex_distinctionColumn)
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
        ' Data_state holds the DataState enum, like the matching column in the other tables.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the returned row really is an AgetblRow. It stays
    ''' detached, with DBNull in every column, until it is added.
    ''' </summary>
    Public Function NewAgetblRow() As AgetblRow
        Return CType(Me.NewRow, AgetblRow)
    End Function

    ''' <summary>
    ''' DataTable calls this to construct each row of this table.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New AgetblRow(builder)
    End Function

    ''' <summary>
    ''' Reports AgetblRow as the row type, which must stay in step with NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(AgetblRow)
    End Function
End Class
End Namespace
