Namespace Schema
''' <summary>
''' Defines a typed DataTable named "Search_stringTable" with ten columns and rows of type
''' Search_stringRow. Construction runs InitClass, which builds the columns and stores each in a
''' field exposed by a Friend property. Clone copies the table through the base and then refreshes
''' those fields with InitVars. Typed rows are produced through the NewRowFromBuilder and GetRowType
''' overrides, obtained from NewSearch_stringRow and attached with AddSearch_stringRow.
''' DebuggerStepThrough keeps the debugger from stepping into these members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Search_stringTable
    Inherits DataTable

    ''' <summary>
    ''' Cached references to the ten columns; they are valid only while they are the same objects
    ''' that this table's Columns collection holds, which InitVars restores after a clone.
    ''' </summary>
    Private m_Search_string_idColumn As DataColumn
    Private m_App_kbnColumn As DataColumn
    Private m_User_idColumn As DataColumn
    Private m_Search_nameColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        MyBase.New("Search_stringTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Friend scope limits the column properties to code in the same assembly; each returns the
    ''' cached field with no lookup.
    ''' </summary>
    Friend ReadOnly Property Search_string_idColumn() As DataColumn
        Get
            Return Me.m_Search_string_idColumn
        End Get
    End Property

    Friend ReadOnly Property App_kbnColumn() As DataColumn
        Get
            Return Me.m_App_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property User_idColumn() As DataColumn
        Get
            Return Me.m_User_idColumn
        End Get
    End Property

    Friend ReadOnly Property Search_nameColumn() As DataColumn
        Get
            Return Me.m_Search_nameColumn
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
    ''' DataRowCollection.Add throws if the row already belongs to this or another table, so a row
    ''' can be added only once.
    ''' </summary>
    Public Sub AddSearch_stringRow(ByVal row As Search_stringRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        Dim cln As Search_stringTable = CType(MyBase.Clone, Search_stringTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Supplies the new instance the base uses when copying, as in Clone; because it runs the
    ''' constructor, InitClass builds a full column set first.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Search_stringTable()
    End Function

    ''' <summary>
    ''' Names must match those given in InitClass, because a name not found in Columns yields
    ''' Nothing and leaves that field empty.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Search_string_idColumn = Me.Columns("Search_string_id")
        Me.m_App_kbnColumn = Me.Columns("App_kbn")
        Me.m_User_idColumn = Me.Columns("User_id")
        Me.m_Search_nameColumn = Me.Columns("Search_name")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Add order fixes ordinals: Search_string_id is index 0, Search_name 3 and Data_state 9. No
    ''' key or null restriction is set, so repeated Search_string_id values and null cells are
    ''' accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Search_string_idColumn = New DataColumn("Search_string_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Search_string_idColumn)
        Me.m_App_kbnColumn = New DataColumn("App_kbn", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_App_kbnColumn)
        Me.m_User_idColumn = New DataColumn("User_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_User_idColumn)
        Me.m_Search_nameColumn = New DataColumn("Search_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Search_nameColumn)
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
        ' Unlike the Integer, String and Date columns above it, Data_state holds values of the
        ' DataState enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    Public Function NewSearch_stringRow() As Search_stringRow
        Return CType(Me.NewRow, Search_stringRow)
    End Function

    ''' <summary>
    ''' The base calls this for each row it creates, so every row of this table is a
    ''' Search_stringRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Search_stringRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Search_stringRow)
    End Function
End Class
End Namespace
