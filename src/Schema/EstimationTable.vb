Namespace Schema
''' <summary>
''' Because of DebuggerStepThrough, the debugger passes over this class's members when stepping from
''' calling code.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class EstimationTable
    Inherits DataTable

    ''' <summary>
    ''' There are twenty-three cached column references in this block. InitClass assigns them when
    ''' building the schema and InitVars reassigns them by name after a clone. The Friend accessors
    ''' return these fields directly.
    ''' </summary>
    Private m_Estimation_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Estimation_dateColumn As DataColumn
    Private m_Estimation_nameColumn As DataColumn
    Private m_Estimation_amount_total_atColumn As DataColumn
    Private m_Estimation_amount_total_taxColumn As DataColumn
    Private m_Estimation_amount_totalColumn As DataColumn
    Private m_Estimation_amount_depositColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_AgeColumn As DataColumn
    Private m_Discount_idColumn As DataColumn
    Private m_Print_estimation_flagColumn As DataColumn
    Private m_Staff1_idColumn As DataColumn
    Private m_Staff2_idColumn As DataColumn
    Private m_Estimation_expireColumn As DataColumn
    Private m_Fixed_flagColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Sets TableName to "EstimationTable" and builds the twenty-three columns once. A second
    ''' InitClass call on the same instance would throw, because Estimation_id would already exist.
    ''' </summary>
    Friend Sub New()
        MyBase.New("EstimationTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Like every accessor below, this returns the cached field without a lookup, so it reflects
    ''' whatever InitClass or InitVars last stored.
    ''' </summary>
    Friend ReadOnly Property Estimation_idColumn() As DataColumn
        Get
            Return Me.m_Estimation_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_dateColumn() As DataColumn
        Get
            Return Me.m_Estimation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_nameColumn() As DataColumn
        Get
            Return Me.m_Estimation_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_amount_total_atColumn() As DataColumn
        Get
            Return Me.m_Estimation_amount_total_atColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_amount_total_taxColumn() As DataColumn
        Get
            Return Me.m_Estimation_amount_total_taxColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_amount_totalColumn() As DataColumn
        Get
            Return Me.m_Estimation_amount_totalColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_amount_depositColumn() As DataColumn
        Get
            Return Me.m_Estimation_amount_depositColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return Me.m_AgeColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_idColumn() As DataColumn
        Get
            Return Me.m_Discount_idColumn
        End Get
    End Property

    Friend ReadOnly Property Print_estimation_flagColumn() As DataColumn
        Get
            Return Me.m_Print_estimation_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Staff1_idColumn() As DataColumn
        Get
            Return Me.m_Staff1_idColumn
        End Get
    End Property

    Friend ReadOnly Property Staff2_idColumn() As DataColumn
        Get
            Return Me.m_Staff2_idColumn
        End Get
    End Property

    Friend ReadOnly Property Estimation_expireColumn() As DataColumn
        Get
            Return Me.m_Estimation_expireColumn
        End Get
    End Property

    Friend ReadOnly Property Fixed_flagColumn() As DataColumn
        Get
            Return Me.m_Fixed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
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
    ''' Rows.Add attaches the detached row made by NewEstimationRow. It throws if the row already
    ''' belongs to a table, so each EstimationRow is added once.
    ''' </summary>
    Public Sub AddEstimationRow(ByVal row As EstimationRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema and no rows into an instance from CreateInstance. InitVars
    ''' then rebinds the fields to that instance's own columns, keeping its accessors consistent
    ''' with its Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As EstimationTable = CType(MyBase.Clone, EstimationTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New EstimationTable()
    End Function

    ''' <summary>
    ''' Each name is looked up with the string indexer, which returns Nothing when the name is
    ''' absent. A mismatch with an InitClass name therefore leaves just that field Nothing instead
    ''' of failing here.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Estimation_idColumn = Me.Columns("Estimation_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Estimation_dateColumn = Me.Columns("Estimation_date")
        Me.m_Estimation_nameColumn = Me.Columns("Estimation_name")
        Me.m_Estimation_amount_total_atColumn = Me.Columns("Estimation_amount_total_at")
        Me.m_Estimation_amount_total_taxColumn = Me.Columns("Estimation_amount_total_tax")
        Me.m_Estimation_amount_totalColumn = Me.Columns("Estimation_amount_total")
        Me.m_Estimation_amount_depositColumn = Me.Columns("Estimation_amount_deposit")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_AgeColumn = Me.Columns("Age")
        Me.m_Discount_idColumn = Me.Columns("Discount_id")
        Me.m_Print_estimation_flagColumn = Me.Columns("Print_estimation_flag")
        Me.m_Staff1_idColumn = Me.Columns("Staff1_id")
        Me.m_Staff2_idColumn = Me.Columns("Staff2_id")
        Me.m_Estimation_expireColumn = Me.Columns("Estimation_expire")
        Me.m_Fixed_flagColumn = Me.Columns("Fixed_flag")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in declaration order, so ordinals follow it: Estimation_id is 0,
    ''' Estimation_amount_total is 6, Base_id is 17 and Data_state is 22. No primary key or unique
    ''' constraint is set, so the table itself accepts two rows with the same Estimation_id.
    ''' AllowDBNull keeps its default, so any column may hold DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Estimation_idColumn = New DataColumn("Estimation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Estimation_dateColumn = New DataColumn("Estimation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_dateColumn)
        Me.m_Estimation_nameColumn = New DataColumn("Estimation_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_nameColumn)
        ' The four amount columns are Decimal with expression Nothing. Estimation_amount_total is
        ' stored, not computed from the _at and _tax columns, so the table keeps no arithmetic
        ' relation between them. For example, 1000 and 100 may sit beside a total of anything.
        Me.m_Estimation_amount_total_atColumn = New DataColumn("Estimation_amount_total_at", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_amount_total_atColumn)
        Me.m_Estimation_amount_total_taxColumn = New DataColumn("Estimation_amount_total_tax", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_amount_total_taxColumn)
        Me.m_Estimation_amount_totalColumn = New DataColumn("Estimation_amount_total", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_amount_totalColumn)
        Me.m_Estimation_amount_depositColumn = New DataColumn("Estimation_amount_deposit", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_amount_depositColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        ' Age is a stored Integer; nothing in this table derives it from another column.
        Me.m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AgeColumn)
        Me.m_Discount_idColumn = New DataColumn("Discount_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Discount_idColumn)
        ' Print_estimation_flag and Fixed_flag are Boolean and allow DBNull, so each holds True,
        ' False or DBNull.
        Me.m_Print_estimation_flagColumn = New DataColumn("Print_estimation_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Print_estimation_flagColumn)
        Me.m_Staff1_idColumn = New DataColumn("Staff1_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff1_idColumn)
        Me.m_Staff2_idColumn = New DataColumn("Staff2_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff2_idColumn)
        ' Estimation_expire is an Integer column, not a Date, so it holds a whole number.
        Me.m_Estimation_expireColumn = New DataColumn("Estimation_expire", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Estimation_expireColumn)
        Me.m_Fixed_flagColumn = New DataColumn("Fixed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Fixed_flagColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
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
        ' Data_state is a plain Integer column in this table, while the other tables in this
        ' folder type their Data_state column with the DataState enum. Values read from it come
        ' back as Integer.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The CType succeeds because NewRowFromBuilder builds an EstimationRow. The row stays detached
    ''' until AddEstimationRow attaches it.
    ''' </summary>
    Public Function NewEstimationRow() As EstimationRow
        Return CType(Me.NewRow, EstimationRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New EstimationRow(builder)
    End Function

    ''' <summary>
    ''' Row arrays the base class creates, such as Select results, use this element type and can be
    ''' cast to EstimationRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(EstimationRow)
    End Function
End Class
End Namespace
