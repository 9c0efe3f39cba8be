Namespace Schema
''' <summary>
''' Every member of this class is passed over when stepping in the debugger.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Revolt1_userTable
    Inherits DataTable

    ''' <summary>
    ''' The eighteen fields cache this table's columns. They are the same as Revolt1Table's, with
    ''' one leading Revolt_user_id column added.
    ''' </summary>
    Private m_Revolt_user_idColumn As DataColumn
    Private m_Henkou_kbnColumn As DataColumn
    Private m_Master_code1Column As DataColumn
    Private m_Master_name1Column As DataColumn
    Private m_Master_code2Column As DataColumn
    Private m_Master_name2Column As DataColumn
    Private m_Revolt_kbnColumn As DataColumn
    Private m_Special_caseColumn As DataColumn
    Private m_Other1Column As DataColumn
    Private m_Henkou_dateColumn As DataColumn
    Private m_Haishi_dateColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in this assembly can create the table directly. TableName is set by the base
    ''' constructor, and InitClass builds the eighteen columns before the instance is usable.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Revolt1_userTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached Revolt_user_id column. This accessor, like the rest, holds a value only
    ''' after InitClass or InitVars has run on this instance.
    ''' </summary>
    Friend ReadOnly Property Revolt_user_idColumn() As DataColumn
        Get
            Return Me.m_Revolt_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Henkou_kbnColumn() As DataColumn
        Get
            Return Me.m_Henkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Master_code1Column() As DataColumn
        Get
            Return Me.m_Master_code1Column
        End Get
    End Property

    Friend ReadOnly Property Master_name1Column() As DataColumn
        Get
            Return Me.m_Master_name1Column
        End Get
    End Property

    Friend ReadOnly Property Master_code2Column() As DataColumn
        Get
            Return Me.m_Master_code2Column
        End Get
    End Property

    Friend ReadOnly Property Master_name2Column() As DataColumn
        Get
            Return Me.m_Master_name2Column
        End Get
    End Property

    Friend ReadOnly Property Revolt_kbnColumn() As DataColumn
        Get
            Return Me.m_Revolt_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Special_caseColumn() As DataColumn
        Get
            Return Me.m_Special_caseColumn
        End Get
    End Property

    Friend ReadOnly Property Other1Column() As DataColumn
        Get
            Return Me.m_Other1Column
        End Get
    End Property

    Friend ReadOnly Property Henkou_dateColumn() As DataColumn
        Get
            Return Me.m_Henkou_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Haishi_dateColumn() As DataColumn
        Get
            Return Me.m_Haishi_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return Me.m_End_dateColumn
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
    ''' Adds a detached row, such as one from NewRevolt1_userRow. A row already in some table is
    ''' rejected by Rows.Add.
    ''' </summary>
    Public Sub AddRevolt1_userRow(ByVal row As Revolt1_userRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone produces a structure-only copy through CreateInstance, so it can be cast to
    ''' this type. InitVars then rebinds every typed field to the copy's own columns, without which
    ''' the copy's accessors would not agree with its Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Revolt1_userTable = CType(MyBase.Clone, Revolt1_userTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs an empty table of this type, for example during
    ''' Clone. The instance runs the constructor and InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Revolt1_userTable()
    End Function

    ''' <summary>
    ''' Each field is found by name in Columns, and an absent name leaves its field Nothing. The
    ''' strings must therefore match those in InitClass, including the extra Revolt_user_id.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Revolt_user_idColumn = Me.Columns("Revolt_user_id")
        Me.m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
        Me.m_Master_code1Column = Me.Columns("Master_code1")
        Me.m_Master_name1Column = Me.Columns("Master_name1")
        Me.m_Master_code2Column = Me.Columns("Master_code2")
        Me.m_Master_name2Column = Me.Columns("Master_name2")
        Me.m_Revolt_kbnColumn = Me.Columns("Revolt_kbn")
        Me.m_Special_caseColumn = Me.Columns("Special_case")
        Me.m_Other1Column = Me.Columns("Other1")
        Me.m_Henkou_dateColumn = Me.Columns("Henkou_date")
        Me.m_Haishi_dateColumn = Me.Columns("Haishi_date")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Revolt_user_id takes ordinal 0, so every later column sits one place further on than in
    ''' Revolt1Table: Henkou_kbn is 1 here but 0 there, and Data_state is 17 here but 16 there.
    ''' Access by name reaches the same columns in both tables, but access by ordinal does not. No
    ''' key or constraint is set, so repeated Revolt_user_id values are accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Revolt_user_idColumn = New DataColumn("Revolt_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_user_idColumn)
        Me.m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_kbnColumn)
        Me.m_Master_code1Column = New DataColumn("Master_code1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_code1Column)
        Me.m_Master_name1Column = New DataColumn("Master_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_name1Column)
        Me.m_Master_code2Column = New DataColumn("Master_code2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_code2Column)
        Me.m_Master_name2Column = New DataColumn("Master_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_name2Column)
        Me.m_Revolt_kbnColumn = New DataColumn("Revolt_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_kbnColumn)
        Me.m_Special_caseColumn = New DataColumn("Special_case", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_caseColumn)
        Me.m_Other1Column = New DataColumn("Other1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other1Column)
        ' As in Revolt1Table, Henkou_date and Haishi_date are String columns, so ordering and
        ' comparison on them are textual, not chronological.
        Me.m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_dateColumn)
        Me.m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Haishi_dateColumn)
        ' Start_date and End_date are Date columns, so comparisons on them are chronological,
        ' unlike the two String date columns above.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state uses an enum type, and the audit user columns are Integer.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates rows through NewRowFromBuilder, so the cast succeeds. The row is not in Rows
    ''' until AddRevolt1_userRow is called.
    ''' </summary>
    Public Function NewRevolt1_userRow() As Revolt1_userRow
        Return CType(Me.NewRow, Revolt1_userRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this, and returning the typed row here is what makes the cast in
    ''' NewRevolt1_userRow valid.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Revolt1_userRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type for the row arrays it creates, such as those returned by
    ''' Select, so the arrays hold Revolt1_userRow elements.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Revolt1_userRow)
    End Function
End Class
End Namespace
