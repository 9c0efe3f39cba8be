Namespace Schema
''' <summary>
''' Typed table of 34 columns. Each column is cached in a field and handed out through a Friend
''' read-only property. InitClass sets no primary key, uniqueness or AllowDBNull rule, so every
''' column accepts DBNull and the table itself allows duplicate Master_code values.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Supporting_masterTable
    Inherits DataTable

    ''' <summary>
    ''' These fields are written twice in the table's life: by InitClass when the table is
    ''' constructed, and by InitVars after Clone. The properties below only return whatever the
    ''' fields hold at that moment.
    ''' </summary>
    Private m_Henkou_kbnColumn As DataColumn
    Private m_Master_codeColumn As DataColumn
    Private m_Master_nameColumn As DataColumn
    ''' <summary>
    ''' The Inclusive columns come in three numbered pairs. Each pair is an Integer unit followed by
    ''' a String group, and InitClass adds them interleaved in that order.
    ''' </summary>
    Private m_Inclusive_unit1Column As DataColumn
    Private m_Inclusive_group1Column As DataColumn
    Private m_Inclusive_unit2Column As DataColumn
    Private m_Inclusive_group2Column As DataColumn
    Private m_Inclusive_unit3Column As DataColumn
    Private m_Inclusive_group3Column As DataColumn
    ''' <summary>
    ''' Most Revolt columns are String, but Revolt_other3 and Revolt_other5 are Integer. Code that
    ''' writes them in a loop must not treat the six other columns alike.
    ''' </summary>
    Private m_Revolt_onedayColumn As DataColumn
    Private m_Revolt_monthColumn As DataColumn
    Private m_Revolt_synchroColumn As DataColumn
    Private m_Revolt_weekColumn As DataColumn
    Private m_Revolt_other1Column As DataColumn
    Private m_Revolt_other2Column As DataColumn
    Private m_Revolt_other3Column As DataColumn
    Private m_Revolt_other4Column As DataColumn
    Private m_Revolt_other5Column As DataColumn
    Private m_Revolt_other6Column As DataColumn
    Private m_HospColumn As DataColumn
    Private m_Calculate_limitColumn As DataColumn
    Private m_Other1Column As DataColumn
    Private m_Other2Column As DataColumn
    Private m_Other3Column As DataColumn
    Private m_Other4Column As DataColumn
    ''' <summary>
    ''' Henkou_date and Haishi_date are String columns. Start_date, End_date, Create_date and
    ''' Update_date are real Date columns.
    ''' </summary>
    Private m_Henkou_dateColumn As DataColumn
    Private m_Haishi_dateColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Data_state holds values of the DataState enum, not plain integers.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The name passed to the base becomes TableName. It is also the element name used when the
    ''' table is written as XML.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Supporting_masterTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each property returns a direct column reference, so internal callers avoid looking the
    ''' column up by name. If InitVars found no matching name after Clone, the property returns
    ''' Nothing.
    ''' </summary>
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

    ''' <summary>
    ''' Inclusive_unit1 is the Integer half of the first pair. Its String partner is exposed through
    ''' Inclusive_group1Column.
    ''' </summary>
    Friend ReadOnly Property Inclusive_unit1Column() As DataColumn
        Get
            Return Me.m_Inclusive_unit1Column
        End Get
    End Property

    Friend ReadOnly Property Inclusive_group1Column() As DataColumn
        Get
            Return Me.m_Inclusive_group1Column
        End Get
    End Property

    Friend ReadOnly Property Inclusive_unit2Column() As DataColumn
        Get
            Return Me.m_Inclusive_unit2Column
        End Get
    End Property

    Friend ReadOnly Property Inclusive_group2Column() As DataColumn
        Get
            Return Me.m_Inclusive_group2Column
        End Get
    End Property

    Friend ReadOnly Property Inclusive_unit3Column() As DataColumn
        Get
            Return Me.m_Inclusive_unit3Column
        End Get
    End Property

    Friend ReadOnly Property Inclusive_group3Column() As DataColumn
        Get
            Return Me.m_Inclusive_group3Column
        End Get
    End Property

    ''' <summary>
    ''' The Revolt properties follow the field order. Their column types are not uniform; see
    ''' InitClass.
    ''' </summary>
    Friend ReadOnly Property Revolt_onedayColumn() As DataColumn
        Get
            Return Me.m_Revolt_onedayColumn
        End Get
    End Property

    Friend ReadOnly Property Revolt_monthColumn() As DataColumn
        Get
            Return Me.m_Revolt_monthColumn
        End Get
    End Property

    Friend ReadOnly Property Revolt_synchroColumn() As DataColumn
        Get
            Return Me.m_Revolt_synchroColumn
        End Get
    End Property

    Friend ReadOnly Property Revolt_weekColumn() As DataColumn
        Get
            Return Me.m_Revolt_weekColumn
        End Get
    End Property

    Friend ReadOnly Property Revolt_other1Column() As DataColumn
        Get
            Return Me.m_Revolt_other1Column
        End Get
    End Property

    Friend ReadOnly Property Revolt_other2Column() As DataColumn
        Get
            Return Me.m_Revolt_other2Column
        End Get
    End Property

    Friend ReadOnly Property Revolt_other3Column() As DataColumn
        Get
            Return Me.m_Revolt_other3Column
        End Get
    End Property

    Friend ReadOnly Property Revolt_other4Column() As DataColumn
        Get
            Return Me.m_Revolt_other4Column
        End Get
    End Property

    Friend ReadOnly Property Revolt_other5Column() As DataColumn
        Get
            Return Me.m_Revolt_other5Column
        End Get
    End Property

    Friend ReadOnly Property Revolt_other6Column() As DataColumn
        Get
            Return Me.m_Revolt_other6Column
        End Get
    End Property

    ''' <summary>
    ''' Hosp and Calculate_limit are both String columns, added just after Revolt_other6.
    ''' </summary>
    Friend ReadOnly Property HospColumn() As DataColumn
        Get
            Return Me.m_HospColumn
        End Get
    End Property

    Friend ReadOnly Property Calculate_limitColumn() As DataColumn
        Get
            Return Me.m_Calculate_limitColumn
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

    ''' <summary>
    ''' Both properties return String columns, unlike Start_dateColumn and End_dateColumn, which
    ''' return Date columns.
    ''' </summary>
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

    ''' <summary>
    ''' The column this returns is typed to the DataState enum, which InitClass adds last, at
    ''' ordinal 33.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add raises an error if the row already belongs to a table, including this one. Create
    ''' the row with NewSupporting_masterRow, fill it, then add it once.
    ''' </summary>
    Public Sub AddSupporting_masterRow(ByVal row As Supporting_masterRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The cast holds because the base Clone obtains its empty copy from CreateInstance, which
    ''' returns this type. Without InitVars, the copy's properties would not refer to the columns in
    ''' its own Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Supporting_masterTable = CType(MyBase.Clone, Supporting_masterTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a blank table of the same type. Because this
    ''' goes through New, the instance already carries the columns InitClass builds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Supporting_masterTable()
    End Function

    ''' <summary>
    ''' The lookup strings repeat the names used in InitClass. A column renamed in only one of the
    ''' two places leaves its field Nothing in every clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
        Me.m_Master_codeColumn = Me.Columns("Master_code")
        Me.m_Master_nameColumn = Me.Columns("Master_name")
        Me.m_Inclusive_unit1Column = Me.Columns("Inclusive_unit1")
        Me.m_Inclusive_group1Column = Me.Columns("Inclusive_group1")
        Me.m_Inclusive_unit2Column = Me.Columns("Inclusive_unit2")
        Me.m_Inclusive_group2Column = Me.Columns("Inclusive_group2")
        Me.m_Inclusive_unit3Column = Me.Columns("Inclusive_unit3")
        Me.m_Inclusive_group3Column = Me.Columns("Inclusive_group3")
        Me.m_Revolt_onedayColumn = Me.Columns("Revolt_oneday")
        Me.m_Revolt_monthColumn = Me.Columns("Revolt_month")
        Me.m_Revolt_synchroColumn = Me.Columns("Revolt_synchro")
        Me.m_Revolt_weekColumn = Me.Columns("Revolt_week")
        Me.m_Revolt_other1Column = Me.Columns("Revolt_other1")
        Me.m_Revolt_other2Column = Me.Columns("Revolt_other2")
        Me.m_Revolt_other3Column = Me.Columns("Revolt_other3")
        Me.m_Revolt_other4Column = Me.Columns("Revolt_other4")
        Me.m_Revolt_other5Column = Me.Columns("Revolt_other5")
        Me.m_Revolt_other6Column = Me.Columns("Revolt_other6")
        Me.m_HospColumn = Me.Columns("Hosp")
        Me.m_Calculate_limitColumn = Me.Columns("Calculate_limit")
        Me.m_Other1Column = Me.Columns("Other1")
        Me.m_Other2Column = Me.Columns("Other2")
        Me.m_Other3Column = Me.Columns("Other3")
        Me.m_Other4Column = Me.Columns("Other4")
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
    ''' The order of Columns.Add calls fixes the ordinals, and ItemArray and positional access rely
    ''' on them. For example, Henkou_kbn is ordinal 0, Hosp is 19, Start_date is 27 and Data_state
    ''' is 33. Inserting a column shifts every later ordinal.
    ''' </summary>
    Friend Sub InitClass()
        ' Each column is built with a Nothing expression, so its value is stored rather than
        ' computed. MappingType.Element writes the value as a child element when the table is
        ' serialized to XML.
        Me.m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_kbnColumn)
        Me.m_Master_codeColumn = New DataColumn("Master_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_codeColumn)
        Me.m_Master_nameColumn = New DataColumn("Master_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_nameColumn)
        ' An Integer column accepts only values that convert to Integer. Assigning text such as
        ' "abc" fails when the value is set.
        Me.m_Inclusive_unit1Column = New DataColumn("Inclusive_unit1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inclusive_unit1Column)
        Me.m_Inclusive_group1Column = New DataColumn("Inclusive_group1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inclusive_group1Column)
        Me.m_Inclusive_unit2Column = New DataColumn("Inclusive_unit2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inclusive_unit2Column)
        Me.m_Inclusive_group2Column = New DataColumn("Inclusive_group2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inclusive_group2Column)
        Me.m_Inclusive_unit3Column = New DataColumn("Inclusive_unit3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inclusive_unit3Column)
        Me.m_Inclusive_group3Column = New DataColumn("Inclusive_group3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inclusive_group3Column)
        Me.m_Revolt_onedayColumn = New DataColumn("Revolt_oneday", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_onedayColumn)
        Me.m_Revolt_monthColumn = New DataColumn("Revolt_month", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_monthColumn)
        Me.m_Revolt_synchroColumn = New DataColumn("Revolt_synchro", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_synchroColumn)
        Me.m_Revolt_weekColumn = New DataColumn("Revolt_week", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_weekColumn)
        Me.m_Revolt_other1Column = New DataColumn("Revolt_other1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_other1Column)
        Me.m_Revolt_other2Column = New DataColumn("Revolt_other2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_other2Column)
        ' Revolt_other3 is Integer although the Revolt columns on either side are String.
        Me.m_Revolt_other3Column = New DataColumn("Revolt_other3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_other3Column)
        Me.m_Revolt_other4Column = New DataColumn("Revolt_other4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_other4Column)
        Me.m_Revolt_other5Column = New DataColumn("Revolt_other5", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_other5Column)
        Me.m_Revolt_other6Column = New DataColumn("Revolt_other6", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Revolt_other6Column)
        Me.m_HospColumn = New DataColumn("Hosp", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HospColumn)
        ' Calculate_limit is String, so sorting or comparing it in a DataView or Select compares
        ' text. For example, "10" orders before "9".
        Me.m_Calculate_limitColumn = New DataColumn("Calculate_limit", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Calculate_limitColumn)
        Me.m_Other1Column = New DataColumn("Other1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other1Column)
        Me.m_Other2Column = New DataColumn("Other2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other2Column)
        Me.m_Other3Column = New DataColumn("Other3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other3Column)
        Me.m_Other4Column = New DataColumn("Other4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other4Column)
        ' Henkou_date and Haishi_date are stored as text. Their ordering therefore depends on how
        ' the strings are formatted, not on calendar order.
        Me.m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_dateColumn)
        Me.m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Haishi_dateColumn)
        ' The four Date columns hold DateTime values, so sorting and range filters on them compare
        ' real dates.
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
        ' The Global prefix resolves the enum from the root namespace, so no type inside Schema
        ' can shadow it. Values must belong to DataState or convert to it.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The base NewRow creates the row through NewRowFromBuilder, so the cast succeeds. The new row
    ''' carries DBNull in every column until values are set.
    ''' </summary>
    Public Function NewSupporting_masterRow() As Supporting_masterRow
        Return CType(Me.NewRow, Supporting_masterRow)
    End Function

    ''' <summary>
    ''' The base class calls this for each row it creates, including rows loaded or imported into
    ''' the table.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Supporting_masterRow(builder)
    End Function

    ''' <summary>
    ''' Reports the typed row class to the base table, which uses it for the row arrays it
    ''' allocates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Supporting_masterRow)
    End Function
End Class
End Namespace
