Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over the members of this class rather than into
''' them, so stepping from calling code passes straight through the column setup and row creation
''' below.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Division_work_sumTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one column object so lookups by name are not repeated on every access;
    ''' InitClass fills them when the table is built, and InitVars refills them from Columns by name
    ''' after Clone, so both methods must cover the same fourteen columns.
    ''' </summary>
    Private m_Division_work_sum_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Medicalrecord_idColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_Division_categoryColumn As DataColumn
    Private m_Treatment_user_idColumn As DataColumn
    Private m_Receipt_created_flagColumn As DataColumn
    Private m_Create_division_receipt_sum_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend keeps construction inside this assembly; the base constructor sets the table name,
    ''' and InitClass then adds the full schema before any row can be created.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Division_work_sumTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The column properties return the cached fields and do no lookup, so they reflect the last
    ''' InitClass or InitVars call; a column later removed from Columns would still be returned
    ''' here.
    ''' </summary>
    Friend ReadOnly Property Division_work_sum_idColumn() As DataColumn
        Get
            Return Me.m_Division_work_sum_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medicalrecord_idColumn() As DataColumn
        Get
            Return Me.m_Medicalrecord_idColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Division_categoryColumn() As DataColumn
        Get
            Return Me.m_Division_categoryColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Receipt_created_flagColumn() As DataColumn
        Get
            Return Me.m_Receipt_created_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Create_division_receipt_sum_idColumn() As DataColumn
        Get
            Return Me.m_Create_division_receipt_sum_idColumn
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
    ''' Rows.Add attaches a row made by NewDivision_work_sumRow. No primary key or unique constraint
    ''' is defined, so a repeated Division_work_sum_id is accepted; adding a row that already
    ''' belongs to a table raises ArgumentException.
    ''' </summary>
    Public Sub AddDivision_work_sumRow(ByVal row As Division_work_sumRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and gives it this table's schema but
    ''' none of its rows; InitVars then re-reads every cached field from the clone's own Columns
    ''' collection, so the clone's properties refer to the columns it actually holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Division_work_sumTable = CType(MyBase.Clone, Division_work_sumTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Base operations that need a new table of the same kind, such as Clone, call this, and so
    ''' receive a Division_work_sumTable whose constructor has already run InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Division_work_sumTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the exact name given in InitClass; a name that is not found sets the field
    ''' to Nothing, and the matching property then returns Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Division_work_sum_idColumn = Me.Columns("Division_work_sum_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Medicalrecord_idColumn = Me.Columns("Medicalrecord_id")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Division_categoryColumn = Me.Columns("Division_category")
        Me.m_Treatment_user_idColumn = Me.Columns("Treatment_user_id")
        Me.m_Receipt_created_flagColumn = Me.Columns("Receipt_created_flag")
        Me.m_Create_division_receipt_sum_idColumn = Me.Columns("Create_division_receipt_sum_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in this order, so Division_work_sum_id has ordinal 0 and Data_state
    ''' ordinal 13, which any access by index depends on. Every column has no expression, is written
    ''' as an XML element, and keeps the default of allowing DBNull, so no field is required on a
    ''' row.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Division_work_sum_idColumn = New DataColumn("Division_work_sum_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_work_sum_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Medicalrecord_idColumn = New DataColumn("Medicalrecord_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medicalrecord_idColumn)
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        ' Division_category is typed as the divisionCategory enum, so a value assigned to it must
        ' convert to that type or the assignment raises ArgumentException.
        Me.m_Division_categoryColumn = New DataColumn("Division_category", GetType(Global.FENDAZA.Common.EnumsReceipt.divisionCategory), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_categoryColumn)
        Me.m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_idColumn)
        Me.m_Receipt_created_flagColumn = New DataColumn("Receipt_created_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_created_flagColumn)
        Me.m_Create_division_receipt_sum_idColumn = New DataColumn("Create_division_receipt_sum_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_division_receipt_sum_idColumn)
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
        ' Data_state is typed Integer in this table, so reads from it yield an Integer rather than
        ' an enum value.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder, so the cast succeeds; the row has this
    ''' schema but stays detached until AddDivision_work_sumRow adds it.
    ''' </summary>
    Public Function NewDivision_work_sumRow() As Division_work_sumRow
        Return CType(Me.NewRow, Division_work_sumRow)
    End Function

    ''' <summary>
    ''' DataTable calls this whenever it creates a row, which makes every row of this table a
    ''' Division_work_sumRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Division_work_sumRow(builder)
    End Function

    ''' <summary>
    ''' The base uses this type when it builds row arrays, for example for Select, so those arrays
    ''' can be cast to Division_work_sumRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Division_work_sumRow)
    End Function
End Class
End Namespace
