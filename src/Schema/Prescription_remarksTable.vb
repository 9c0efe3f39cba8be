Namespace Schema
''' <summary>
''' Step Into passes over the members of this class, so stepping from calling code does not enter
''' its accessors or column setup.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Prescription_remarksTable
    Inherits DataTable

    ''' <summary>
    ''' Cached column references, filled by InitClass during construction and refreshed by InitVars
    ''' after cloning. Each accessor property below returns one of them unchanged.
    ''' </summary>
    Private m_Prescription_remarks_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_Treatment_user_idColumn As DataColumn
    Private m_Syoho_kbnColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' TableName is fixed to "Prescription_remarksTable", and all twelve columns are built before
    ''' the constructor returns. The constructor is Friend, so outside the assembly copies can only
    ''' be obtained through Clone.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Prescription_remarksTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Prescription_remarks_idColumn() As DataColumn
        Get
            Return Me.m_Prescription_remarks_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Syoho_kbnColumn() As DataColumn
        Get
            Return Me.m_Syoho_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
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
    ''' Rows.Add throws if the row already belongs to a table, so pass a row from
    ''' NewPrescription_remarksRow and add it only once.
    ''' </summary>
    Public Sub AddPrescription_remarksRow(ByVal row As Prescription_remarksRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The copy that MyBase.Clone returns has the schema but no rows. InitVars points its fields at
    ''' the columns in its own Columns collection so that its accessors return those columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Prescription_remarksTable = CType(MyBase.Clone, Prescription_remarksTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Prescription_remarksTable()
    End Function

    ''' <summary>
    ''' Each name must match one created in InitClass. A name that is not found leaves its field as
    ''' Nothing without raising an error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Prescription_remarks_idColumn = Me.Columns("Prescription_remarks_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Treatment_user_idColumn = Me.Columns("Treatment_user_id")
        Me.m_Syoho_kbnColumn = Me.Columns("Syoho_kbn")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The creation order fixes the ordinals, from Prescription_remarks_id at 0 through Data_state
    ''' at 11. No key, constraint, default or AllowDBNull setting is applied, so every column
    ''' accepts DBNull and duplicate ids are not rejected here.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Prescription_remarks_idColumn = New DataColumn("Prescription_remarks_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prescription_remarks_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_idColumn)
        ' Syoho_kbn uses the ShohoKbn enumeration from the common Enums namespace as its column
        ' type. Remarks, added next, is the only String column in this table.
        Me.m_Syoho_kbnColumn = New DataColumn("Syoho_kbn", GetType(Global.FENDAZA.Common.Enums.ShohoKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Syoho_kbnColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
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
        ' Data_state is Integer here, while the column of the same name in
        ' Prescription_glassesTable uses the DataState enumeration.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates its row through NewRowFromBuilder, so this cast succeeds. The row remains
    ''' detached until AddPrescription_remarksRow is called.
    ''' </summary>
    Public Function NewPrescription_remarksRow() As Prescription_remarksRow
        Return CType(Me.NewRow, Prescription_remarksRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Prescription_remarksRow(builder)
    End Function

    ''' <summary>
    ''' DataTable uses this type when it allocates row arrays, such as the result of Select, so
    ''' those arrays can be cast to Prescription_remarksRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Prescription_remarksRow)
    End Function
End Class
End Namespace
