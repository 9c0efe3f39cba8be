Namespace Schema
''' <summary>
''' Typed DataTable holding Receipt_returning rows, with 17 columns. It follows the same pattern as
''' the other tables: the constructor calls InitClass to build the columns, Clone calls InitVars to
''' rebind the cached fields, and the overrides make the table create Receipt_returningRow objects.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Receipt_returningTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache the columns. No primary key, uniqueness rule or auto-increment is set on
    ''' Receipt_returning_id or on any other column, so this table does not reject duplicate or
    ''' missing ids.
    ''' </summary>
    Private m_Receipt_returning_idColumn As DataColumn
    Private m_Returning_dateColumn As DataColumn
    Private m_Traceability_no01Column As DataColumn
    Private m_Traceability_no02Column As DataColumn
    Private m_Traceability_no03Column As DataColumn
    Private m_Record_kbnColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Examination_warekiColumn As DataColumn
    Private m_In_recordColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets TableName. InitClass runs before the table is used, so every
    ''' column exists before the first NewReceipt_returningRow call.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Receipt_returningTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Receipt_returning_idColumn() As DataColumn
        Get
            Return Me.m_Receipt_returning_idColumn
        End Get
    End Property

    Friend ReadOnly Property Returning_dateColumn() As DataColumn
        Get
            Return Me.m_Returning_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Traceability_no01Column() As DataColumn
        Get
            Return Me.m_Traceability_no01Column
        End Get
    End Property

    Friend ReadOnly Property Traceability_no02Column() As DataColumn
        Get
            Return Me.m_Traceability_no02Column
        End Get
    End Property

    Friend ReadOnly Property Traceability_no03Column() As DataColumn
        Get
            Return Me.m_Traceability_no03Column
        End Get
    End Property

    Friend ReadOnly Property Record_kbnColumn() As DataColumn
        Get
            Return Me.m_Record_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_warekiColumn() As DataColumn
        Get
            Return Me.m_Examination_warekiColumn
        End Get
    End Property

    Friend ReadOnly Property In_recordColumn() As DataColumn
        Get
            Return Me.m_In_recordColumn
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
    ''' Attaches a row that was created detached by NewReceipt_returningRow. DataRowCollection.Add
    ''' throws if the row already belongs to a table.
    ''' </summary>
    Public Sub AddReceipt_returningRow(ByVal row As Receipt_returningRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema and no rows into an instance made by CreateInstance.
    ''' InitVars then makes the clone's typed column properties refer to the clone's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Receipt_returningTable = CType(MyBase.Clone, Receipt_returningTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Receipt_returningTable()
    End Function

    ''' <summary>
    ''' Looks each column up by the exact names used in InitClass. If a name does not match, the
    ''' field is left as Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Receipt_returning_idColumn = Me.Columns("Receipt_returning_id")
        Me.m_Returning_dateColumn = Me.Columns("Returning_date")
        Me.m_Traceability_no01Column = Me.Columns("Traceability_no01")
        Me.m_Traceability_no02Column = Me.Columns("Traceability_no02")
        Me.m_Traceability_no03Column = Me.Columns("Traceability_no03")
        Me.m_Record_kbnColumn = Me.Columns("Record_kbn")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Examination_warekiColumn = Me.Columns("Examination_wareki")
        Me.m_In_recordColumn = Me.Columns("In_record")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column ordinals follow the order of these Adds. All columns are nullable, stored values with
    ''' no defaults, so a new row starts with every field set to DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Receipt_returning_idColumn = New DataColumn("Receipt_returning_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_returning_idColumn)
        Me.m_Returning_dateColumn = New DataColumn("Returning_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Returning_dateColumn)
        Me.m_Traceability_no01Column = New DataColumn("Traceability_no01", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Traceability_no01Column)
        Me.m_Traceability_no02Column = New DataColumn("Traceability_no02", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Traceability_no02Column)
        Me.m_Traceability_no03Column = New DataColumn("Traceability_no03", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Traceability_no03Column)
        Me.m_Record_kbnColumn = New DataColumn("Record_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Record_kbnColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Examination_wareki is kept as a String and is not parsed into a date by this table.
        Me.m_Examination_warekiColumn = New DataColumn("Examination_wareki", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_warekiColumn)
        Me.m_In_recordColumn = New DataColumn("In_record", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_In_recordColumn)
        ' Start_date and End_date are String columns, while Returning_date, Create_date and
        ' Update_date are DateTime columns. Sorting or comparing the two String columns is
        ' therefore textual unless callers convert them.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' The Create and Update date and user columns are only declared here. Nothing in this
        ' table fills them when rows are added or changed.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is a plain Integer in this table, whereas RecommendTable and ReportTable type
        ' it as the DataState enum. Values copied between these tables need an explicit
        ' conversion.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast is sound because NewRow goes through NewRowFromBuilder below. The returned row is
    ''' not yet in Rows.
    ''' </summary>
    Public Function NewReceipt_returningRow() As Receipt_returningRow
        Return CType(Me.NewRow, Receipt_returningRow)
    End Function

    ''' <summary>
    ''' The base class calls this factory for each row it creates internally, so every row in this
    ''' table is a Receipt_returningRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Receipt_returningRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the row type to use when it builds row arrays internally.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Receipt_returningRow)
    End Function
End Class
End Namespace
