Namespace Schema
''' <summary>
''' The step-through attribute makes the debugger skip this class's members when stepping. This
''' table has the same columns as Calculate_limitTable with one extra column placed first.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Calculate_limit_userTable
    Inherits DataTable

    ''' <summary>
    ''' Calculate_limit_user_id is the extra column relative to Calculate_limitTable. It holds an
    ''' Integer at ordinal 0, which pushes every later column up by one position.
    ''' </summary>
    Private m_Calculate_limit_user_idColumn As DataColumn
    ''' <summary>
    ''' The remaining 21 fields mirror Calculate_limitTable in name and type. Each is set by
    ''' InitClass, rebound by InitVars on clones, and returned by its Friend property.
    ''' </summary>
    Private m_Henkou_kbnColumn As DataColumn
    Private m_Master_codeColumn As DataColumn
    Private m_Master_nameColumn As DataColumn
    Private m_Calculate_codeColumn As DataColumn
    Private m_Calculate_nameColumn As DataColumn
    Private m_Calculate_limitColumn As DataColumn
    Private m_Special_caseColumn As DataColumn
    Private m_Other1Column As DataColumn
    Private m_Other2Column As DataColumn
    Private m_Other3Column As DataColumn
    Private m_Other4Column As DataColumn
    ''' <summary>
    ''' Other1 and Other2 are Integer columns, while Other3 to Other5 are String. Values moved
    ''' between same-named Other columns of different indexes need conversion.
    ''' </summary>
    Private m_Other5Column As DataColumn
    ''' <summary>
    ''' Henkou_date and Haishi_date are stored as String, while Start_date and End_date are Date.
    ''' Only the latter two order and compare as dates.
    ''' </summary>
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
    ''' Friend scope limits construction to this assembly. TableName is set by the base call, and
    ''' InitClass builds all 22 columns before any row can be created.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Calculate_limit_userTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Friend scope keeps this column object inside the assembly. The value is set only by
    ''' InitClass or InitVars.
    ''' </summary>
    Friend ReadOnly Property Calculate_limit_user_idColumn() As DataColumn
        Get
            Return Me.m_Calculate_limit_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Henkou_kbnColumn() As DataColumn
        Get
            Return Me.m_Henkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Master_codeColumn() As DataColumn
        Get
            Return Me.m_Master_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Master_nameColumn() As DataColumn
        Get
            Return Me.m_Master_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Calculate_codeColumn() As DataColumn
        Get
            Return Me.m_Calculate_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Calculate_nameColumn() As DataColumn
        Get
            Return Me.m_Calculate_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Calculate_limitColumn() As DataColumn
        Get
            Return Me.m_Calculate_limitColumn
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

    Friend ReadOnly Property Other2Column() As DataColumn
        Get
            Return Me.m_Other2Column
        End Get
    End Property

    Friend ReadOnly Property Other3Column() As DataColumn
        Get
            Return Me.m_Other3Column
        End Get
    End Property

    Friend ReadOnly Property Other4Column() As DataColumn
        Get
            Return Me.m_Other4Column
        End Get
    End Property

    Friend ReadOnly Property Other5Column() As DataColumn
        Get
            Return Me.m_Other5Column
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
    ''' Rows.Add appends the row as Added. It throws for a row already in this table or made by
    ''' another table, including a Calculate_limitTable row, despite the shared column names.
    ''' </summary>
    Public Sub AddCalculate_limit_userRow(ByVal row As Calculate_limit_userRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone produces a structure-only copy through CreateInstance. InitVars then rebinds
    ''' all 22 fields by name, so the copy's properties return the copy's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Calculate_limit_userTable = CType(MyBase.Clone, Calculate_limit_userTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Clone depends on this returning a Calculate_limit_userTable. Any other class would make its
    ''' CType throw.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Calculate_limit_userTable()
    End Function

    ''' <summary>
    ''' Each name must match InitClass exactly, because the string indexer returns Nothing for a
    ''' name it lacks. A typo leaves that property Nothing on clones while the original table still
    ''' works.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Calculate_limit_user_idColumn = Me.Columns("Calculate_limit_user_id")
        Me.m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
        Me.m_Master_codeColumn = Me.Columns("Master_code")
        Me.m_Master_nameColumn = Me.Columns("Master_name")
        Me.m_Calculate_codeColumn = Me.Columns("Calculate_code")
        Me.m_Calculate_nameColumn = Me.Columns("Calculate_name")
        Me.m_Calculate_limitColumn = Me.Columns("Calculate_limit")
        Me.m_Special_caseColumn = Me.Columns("Special_case")
        Me.m_Other1Column = Me.Columns("Other1")
        Me.m_Other2Column = Me.Columns("Other2")
        Me.m_Other3Column = Me.Columns("Other3")
        Me.m_Other4Column = Me.Columns("Other4")
        Me.m_Other5Column = Me.Columns("Other5")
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
    ''' Ordinals here are one higher than in Calculate_limitTable for every shared column. For
    ''' example, Henkou_kbn is 1 here but 0 there, and Data_state is 21 here but 20 there. Code that
    ''' reads or copies values by index cannot be shared between the two tables, while code that
    ''' goes by column name can. No key, unique constraint or AllowDBNull = False is set, so
    ''' Calculate_limit_user_id accepts duplicates and DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Calculate_limit_user_idColumn = New DataColumn("Calculate_limit_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Calculate_limit_user_idColumn)
        Me.m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_kbnColumn)
        Me.m_Master_codeColumn = New DataColumn("Master_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_codeColumn)
        Me.m_Master_nameColumn = New DataColumn("Master_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_nameColumn)
        ' Calculate_code is Integer, but Master_code above is String. Lookups must pass values of
        ' the matching type.
        Me.m_Calculate_codeColumn = New DataColumn("Calculate_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Calculate_codeColumn)
        Me.m_Calculate_nameColumn = New DataColumn("Calculate_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Calculate_nameColumn)
        ' Calculate_limit is an Integer with no range set by the table, so zero or negative values
        ' are kept as given.
        Me.m_Calculate_limitColumn = New DataColumn("Calculate_limit", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Calculate_limitColumn)
        Me.m_Special_caseColumn = New DataColumn("Special_case", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_caseColumn)
        ' Other1 starts the two Integer Other columns. Other3 begins the three String ones.
        Me.m_Other1Column = New DataColumn("Other1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other1Column)
        Me.m_Other2Column = New DataColumn("Other2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other2Column)
        Me.m_Other3Column = New DataColumn("Other3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other3Column)
        Me.m_Other4Column = New DataColumn("Other4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other4Column)
        Me.m_Other5Column = New DataColumn("Other5", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other5Column)
        ' Henkou_date is declared as String, so any text is accepted with no date check.
        Me.m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_dateColumn)
        Me.m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Haishi_dateColumn)
        ' Start_date and End_date are Date columns. The table does not enforce any order between
        ' them.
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
        ' Data_state is typed as the DataState enum, as in the other tables here.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow routes through NewRowFromBuilder, so this cast holds. The row stays detached until
    ''' AddCalculate_limit_userRow adds it.
    ''' </summary>
    Public Function NewCalculate_limit_userRow() As Calculate_limit_userRow
        Return CType(Me.NewRow, Calculate_limit_userRow)
    End Function

    ''' <summary>
    ''' This is the factory NewRow uses. It must build the same class that GetRowType returns.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Calculate_limit_userRow(builder)
    End Function

    ''' <summary>
    ''' Row arrays, such as those Select returns, are allocated with this element type.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Calculate_limit_userRow)
    End Function
End Class
End Namespace
