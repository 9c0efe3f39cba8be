Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over all members of this class. Take it off
''' temporarily to step through InitClass or InitVars.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ExistenceTable
    Inherits DataTable

    ''' <summary>
    ''' Sixteen cached column fields, one per column added in InitClass. Unlike the other Schema
    ''' tables shown, this one has no Base_id column.
    ''' </summary>
    Private m_Existence_idColumn As DataColumn
    Private m_Henkou_kbnColumn As DataColumn
    Private m_Master_code1Column As DataColumn
    Private m_Master_name1Column As DataColumn
    Private m_Check_codeColumn As DataColumn
    Private m_Check_nameColumn As DataColumn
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
    ''' The constructor passes the fixed name ExistenceTable to the base and builds the schema at
    ''' once. Every instance, including those from CreateInstance, therefore has all sixteen
    ''' columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("ExistenceTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Existence_idColumn() As DataColumn
        Get
            Return Me.m_Existence_idColumn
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

    Friend ReadOnly Property Check_codeColumn() As DataColumn
        Get
            Return Me.m_Check_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Check_nameColumn() As DataColumn
        Get
            Return Me.m_Check_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Other1Column() As DataColumn
        Get
            Return Me.m_Other1Column
        End Get
    End Property

    ''' <summary>
    ''' Henkou_date and Haishi_date are typed String while Start_date and End_date are typed Date.
    ''' Sorting or filtering on the first two compares text, not dates.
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

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Accepts only a detached row created by NewExistenceRow on this table. Rows.Add raises an
    ''' error for a row that is already in a table or that belongs to another one. Without a
    ''' declared key, rows with the same Existence_id can coexist.
    ''' </summary>
    Public Sub AddExistenceRow(ByVal row As ExistenceRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone produces an empty table with the same columns, created through
    ''' CreateInstance. InitVars then rebinds all sixteen cached fields to the clone's own
    ''' DataColumn objects so the typed properties stay usable on the copy.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As ExistenceTable = CType(MyBase.Clone, ExistenceTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returns the typed table so the base Clone yields an ExistenceTable and the CType in Clone
    ''' does not fail.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New ExistenceTable()
    End Function

    ''' <summary>
    ''' Fetches every column by the name InitClass gave it. The string indexer returns Nothing for
    ''' an unmatched name, so a typo or a rename done in only one place leaves that property
    ''' returning Nothing on clones.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Existence_idColumn = Me.Columns("Existence_id")
        Me.m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
        Me.m_Master_code1Column = Me.Columns("Master_code1")
        Me.m_Master_name1Column = Me.Columns("Master_name1")
        Me.m_Check_codeColumn = Me.Columns("Check_code")
        Me.m_Check_nameColumn = Me.Columns("Check_name")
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
    ''' The columns are added in a fixed sequence that defines their ordinals, from Existence_id at
    ''' 0 to Data_state at 15. Most descriptive columns are typed String, including the two
    ''' date-named ones at ordinals 7 and 8. Nothing sets AllowDBNull, defaults or a primary key, so
    ''' any field may stay DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Existence_idColumn = New DataColumn("Existence_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Existence_idColumn)
        Me.m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_kbnColumn)
        Me.m_Master_code1Column = New DataColumn("Master_code1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_code1Column)
        Me.m_Master_name1Column = New DataColumn("Master_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_name1Column)
        Me.m_Check_codeColumn = New DataColumn("Check_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_codeColumn)
        Me.m_Check_nameColumn = New DataColumn("Check_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_nameColumn)
        Me.m_Other1Column = New DataColumn("Other1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other1Column)
        Me.m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_dateColumn)
        Me.m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Haishi_dateColumn)
        ' Start_date and End_date are real Date columns. Unlike Henkou_date and Haishi_date, they
        ' sort and compare chronologically in filters and views.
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
        ' The DataType is an enum, so Data_state holds enum members and code reading it must cast
        ' to that enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast is safe because NewRow delegates to NewRowFromBuilder, which always returns an
    ''' ExistenceRow. The new row is detached until AddExistenceRow adds it.
    ''' </summary>
    Public Function NewExistenceRow() As ExistenceRow
        Return CType(Me.NewRow, ExistenceRow)
    End Function

    ''' <summary>
    ''' This is the base class's row factory. Every row this table creates comes from here, so it
    ''' must stay typed for NewExistenceRow to work.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New ExistenceRow(builder)
    End Function

    ''' <summary>
    ''' Declares ExistenceRow as the row type, which the base class uses when it builds row arrays
    ''' for this table.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(ExistenceRow)
    End Function
End Class
End Namespace
