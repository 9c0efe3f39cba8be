Namespace Schema
''' <summary>
''' The debugger steps over this table class rather than into it, so the repetitive accessors and
''' setup code do not interrupt stepping from callers.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class App_log2Table
    Inherits DataTable

    ''' <summary>
    ''' There are twenty-one cached columns. Each field points at the DataColumn of the same name in
    ''' this table's collection. InitClass sets the fields at construction and InitVars sets them
    ''' after cloning, and the two methods must agree on every name or the matching field is left
    ''' Nothing.
    ''' </summary>
    Private m_App_log_idColumn As DataColumn
    Private m_App_kbnColumn As DataColumn
    Private m_App_function_kbnColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    ''' <summary>
    ''' Check_1 to Check_9 are nine separate Boolean columns, and each has its own field and
    ''' accessor. Adding a tenth one means editing the field list, the accessors, InitVars and
    ''' InitClass together.
    ''' </summary>
    Private m_Check_1Column As DataColumn
    Private m_Check_2Column As DataColumn
    Private m_Check_3Column As DataColumn
    Private m_Check_4Column As DataColumn
    Private m_Check_5Column As DataColumn
    Private m_Check_6Column As DataColumn
    Private m_Check_7Column As DataColumn
    Private m_Check_8Column As DataColumn
    Private m_Check_9Column As DataColumn
    ''' <summary>
    ''' Updatepatient_date and Updatepatient_user_id are distinct from Update_date and
    ''' Update_user_id further down. Each pair has its own column, so writing one pair leaves the
    ''' other unchanged.
    ''' </summary>
    Private m_Updatepatient_dateColumn As DataColumn
    Private m_Updatepatient_user_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Assembly-internal constructor. It names the table, then runs InitClass, so a new instance
    ''' always has the full column set before any caller touches it.
    ''' </summary>
    Friend Sub New()
        MyBase.New("App_log2Table")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Plain read of the cached field. It returns Nothing only when InitVars ran against a
    ''' collection that has no App_log_id column.
    ''' </summary>
    Friend ReadOnly Property App_log_idColumn() As DataColumn
        Get
            Return Me.m_App_log_idColumn
        End Get
    End Property

    Friend ReadOnly Property App_kbnColumn() As DataColumn
        Get
            Return Me.m_App_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property App_function_kbnColumn() As DataColumn
        Get
            Return Me.m_App_function_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    ''' <summary>
    ''' All nine Check accessors follow this pattern. Each returns the cached column, whose values
    ''' are Boolean or DBNull.
    ''' </summary>
    Friend ReadOnly Property Check_1Column() As DataColumn
        Get
            Return Me.m_Check_1Column
        End Get
    End Property

    Friend ReadOnly Property Check_2Column() As DataColumn
        Get
            Return Me.m_Check_2Column
        End Get
    End Property

    Friend ReadOnly Property Check_3Column() As DataColumn
        Get
            Return Me.m_Check_3Column
        End Get
    End Property

    Friend ReadOnly Property Check_4Column() As DataColumn
        Get
            Return Me.m_Check_4Column
        End Get
    End Property

    Friend ReadOnly Property Check_5Column() As DataColumn
        Get
            Return Me.m_Check_5Column
        End Get
    End Property

    Friend ReadOnly Property Check_6Column() As DataColumn
        Get
            Return Me.m_Check_6Column
        End Get
    End Property

    Friend ReadOnly Property Check_7Column() As DataColumn
        Get
            Return Me.m_Check_7Column
        End Get
    End Property

    Friend ReadOnly Property Check_8Column() As DataColumn
        Get
            Return Me.m_Check_8Column
        End Get
    End Property

    Friend ReadOnly Property Check_9Column() As DataColumn
        Get
            Return Me.m_Check_9Column
        End Get
    End Property

    ''' <summary>
    ''' Returns the column for the patient-update date. It is separate from the column that
    ''' Update_dateColumn returns.
    ''' </summary>
    Friend ReadOnly Property Updatepatient_dateColumn() As DataColumn
        Get
            Return Me.m_Updatepatient_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Updatepatient_user_idColumn() As DataColumn
        Get
            Return Me.m_Updatepatient_user_idColumn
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
    ''' Hands the row to the base Rows collection, which throws when the row already sits in this
    ''' table or belongs to another one. No constraints are defined in this class, so duplicate
    ''' App_log_id values are accepted.
    ''' </summary>
    Public Sub AddApp_log2Row(ByVal row As App_log2Row)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone creates the copy through CreateInstance and copies the schema without the
    ''' rows. The clone's cached fields may not match the column objects it ends up holding.
    ''' InitVars refreshes all twenty-one fields by name so that the accessors on the clone return
    ''' its own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As App_log2Table = CType(MyBase.Clone, App_log2Table)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this to get an empty instance of this exact subclass. Clone depends on
    ''' that to cast its result back to App_log2Table.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New App_log2Table()
    End Function

    ''' <summary>
    ''' Each lookup uses the string indexer, which returns Nothing when a name is missing. A
    ''' misspelled or renamed column here therefore shows up later as a null field, not as an error
    ''' at this point.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_App_log_idColumn = Me.Columns("App_log_id")
        Me.m_App_kbnColumn = Me.Columns("App_kbn")
        Me.m_App_function_kbnColumn = Me.Columns("App_function_kbn")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Check_1Column = Me.Columns("Check_1")
        Me.m_Check_2Column = Me.Columns("Check_2")
        Me.m_Check_3Column = Me.Columns("Check_3")
        Me.m_Check_4Column = Me.Columns("Check_4")
        Me.m_Check_5Column = Me.Columns("Check_5")
        Me.m_Check_6Column = Me.Columns("Check_6")
        Me.m_Check_7Column = Me.Columns("Check_7")
        Me.m_Check_8Column = Me.Columns("Check_8")
        Me.m_Check_9Column = Me.Columns("Check_9")
        Me.m_Updatepatient_dateColumn = Me.Columns("Updatepatient_date")
        Me.m_Updatepatient_user_idColumn = Me.Columns("Updatepatient_user_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in a fixed order that sets their ordinals. App_log_id is 0, App_kbn 1,
    ''' App_function_kbn 2 and Patient_id 3. Check_n then sits at ordinal n plus 3, so Check_1 is 4
    ''' and Check_9 is 12. Updatepatient_date follows at 13, and Data_state ends the list at 20.
    ''' Reordering these lines shifts every ordinal that code reads by position.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_App_log_idColumn = New DataColumn("App_log_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_App_log_idColumn)
        ' App_kbn and App_function_kbn take enum types as their DataType. Values read back are
        ' those enums rather than raw integers.
        Me.m_App_kbnColumn = New DataColumn("App_kbn", GetType(Global.FENDAZA.Common.Enums.AppKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_App_kbnColumn)
        Me.m_App_function_kbnColumn = New DataColumn("App_function_kbn", GetType(Global.FENDAZA.Common.Enums.AppFunctionKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_App_function_kbnColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' None of the nine Check columns sets a default value. On a fresh row from NewApp_log2Row,
        ' each Check column reads as DBNull until code assigns True or False.
        Me.m_Check_1Column = New DataColumn("Check_1", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_1Column)
        Me.m_Check_2Column = New DataColumn("Check_2", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_2Column)
        Me.m_Check_3Column = New DataColumn("Check_3", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_3Column)
        Me.m_Check_4Column = New DataColumn("Check_4", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_4Column)
        Me.m_Check_5Column = New DataColumn("Check_5", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_5Column)
        Me.m_Check_6Column = New DataColumn("Check_6", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_6Column)
        Me.m_Check_7Column = New DataColumn("Check_7", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_7Column)
        Me.m_Check_8Column = New DataColumn("Check_8", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_8Column)
        Me.m_Check_9Column = New DataColumn("Check_9", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_9Column)
        Me.m_Updatepatient_dateColumn = New DataColumn("Updatepatient_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Updatepatient_dateColumn)
        Me.m_Updatepatient_user_idColumn = New DataColumn("Updatepatient_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Updatepatient_user_idColumn)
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
        ' Data_state is also enum-typed. It is the last column added, so its ordinal is 20.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The base NewRow goes through NewRowFromBuilder, so the cast always succeeds. For example, if
    ''' a caller sets only App_log_id on the returned row, the other twenty columns stay DBNull
    ''' until the row is filled and added.
    ''' </summary>
    Public Function NewApp_log2Row() As App_log2Row
        Return CType(Me.NewRow, App_log2Row)
    End Function

    ''' <summary>
    ''' Row factory the base class uses for every row in this table, including rows created while
    ''' data is loaded. Every row is therefore an App_log2Row.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New App_log2Row(builder)
    End Function

    ''' <summary>
    ''' The base class uses this when it allocates typed row arrays, such as the results of Select.
    ''' It has to match the class created in NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(App_log2Row)
    End Function
End Class
End Namespace
