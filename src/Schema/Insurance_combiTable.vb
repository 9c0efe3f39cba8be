Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Insurance_combiTable
    Inherits DataTable

    ''' <summary>
    ''' These nineteen fields are filled by InitClass and refreshed by InitVars after a clone.
    ''' Patient_public_money_id1 through 4 are four separate columns, not a collection.
    ''' </summary>
    Private m_Insurance_combi_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Insurance_combi_seqColumn As DataColumn
    Private m_Primary_patient_insurance_idColumn As DataColumn
    Private m_Patient_public_money_id1Column As DataColumn
    Private m_Patient_public_money_id2Column As DataColumn
    Private m_Patient_public_money_id3Column As DataColumn
    Private m_Patient_public_money_id4Column As DataColumn
    Private m_Application_start_dateColumn As DataColumn
    Private m_Application_end_dateColumn As DataColumn
    Private m_DisplayColumn As DataColumn
    Private m_Delete_kbnColumn As DataColumn
    Private m_Insurance_kindColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Construction adds the 19 columns at once. Insurance_combi_id is ordinal 0, Patient_id 1,
    ''' Insurance_combi_seq 2 and Primary_patient_insurance_id 3. The four Patient_public_money_id
    ''' columns take ordinals 4 to 7, Application_start_date and Application_end_date 8 and 9,
    ''' Insurance_kind 12, and Data_state 18.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Insurance_combiTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Insurance_combi_idColumn() As DataColumn
        Get
            Return Me.m_Insurance_combi_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_combi_seqColumn() As DataColumn
        Get
            Return Me.m_Insurance_combi_seqColumn
        End Get
    End Property

    Friend ReadOnly Property Primary_patient_insurance_idColumn() As DataColumn
        Get
            Return Me.m_Primary_patient_insurance_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id1Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id1Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id2Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id2Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id3Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id3Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id4Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id4Column
        End Get
    End Property

    Friend ReadOnly Property Application_start_dateColumn() As DataColumn
        Get
            Return Me.m_Application_start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Application_end_dateColumn() As DataColumn
        Get
            Return Me.m_Application_end_dateColumn
        End Get
    End Property

    Friend ReadOnly Property DisplayColumn() As DataColumn
        Get
            Return Me.m_DisplayColumn
        End Get
    End Property

    Friend ReadOnly Property Delete_kbnColumn() As DataColumn
        Get
            Return Me.m_Delete_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_kindColumn() As DataColumn
        Get
            Return Me.m_Insurance_kindColumn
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
    ''' The row should come from NewInsurance_combiRow on this instance. Rows.Add throws for a row
    ''' owned by another table or one that is already attached.
    ''' </summary>
    Public Sub AddInsurance_combiRow(ByVal row As Insurance_combiRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base clone copies all 19 columns and no rows. InitVars must follow so that accessors
    ''' such as Insurance_kindColumn return the copy's column rather than a column the copy does not
    ''' contain.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Insurance_combiTable = CType(MyBase.Clone, Insurance_combiTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Insurance_combiTable()
    End Function

    ''' <summary>
    ''' The lookups are by name, so their order does not matter, but each name must equal the one
    ''' InitClass used. An unmatched name sets its field to Nothing without any error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Insurance_combi_idColumn = Me.Columns("Insurance_combi_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Insurance_combi_seqColumn = Me.Columns("Insurance_combi_seq")
        Me.m_Primary_patient_insurance_idColumn = Me.Columns("Primary_patient_insurance_id")
        Me.m_Patient_public_money_id1Column = Me.Columns("Patient_public_money_id1")
        Me.m_Patient_public_money_id2Column = Me.Columns("Patient_public_money_id2")
        Me.m_Patient_public_money_id3Column = Me.Columns("Patient_public_money_id3")
        Me.m_Patient_public_money_id4Column = Me.Columns("Patient_public_money_id4")
        Me.m_Application_start_dateColumn = Me.Columns("Application_start_date")
        Me.m_Application_end_dateColumn = Me.Columns("Application_end_date")
        Me.m_DisplayColumn = Me.Columns("Display")
        Me.m_Delete_kbnColumn = Me.Columns("Delete_kbn")
        Me.m_Insurance_kindColumn = Me.Columns("Insurance_kind")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' The id, patient and sequence columns are plain Integers with no AutoIncrement, key or
        ' unique constraint. Two rows with the same Patient_id and Insurance_combi_seq are
        ' therefore accepted by the table.
        Me.m_Insurance_combi_idColumn = New DataColumn("Insurance_combi_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_combi_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Insurance_combi_seqColumn = New DataColumn("Insurance_combi_seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_combi_seqColumn)
        Me.m_Primary_patient_insurance_idColumn = New DataColumn("Primary_patient_insurance_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Primary_patient_insurance_idColumn)
        ' The four Patient_public_money_id columns are independent Integers. The schema allows the
        ' same id in two slots, DBNull in a lower slot with a value in a higher one, or all four
        ' empty.
        Me.m_Patient_public_money_id1Column = New DataColumn("Patient_public_money_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id1Column)
        Me.m_Patient_public_money_id2Column = New DataColumn("Patient_public_money_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id2Column)
        Me.m_Patient_public_money_id3Column = New DataColumn("Patient_public_money_id3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id3Column)
        Me.m_Patient_public_money_id4Column = New DataColumn("Patient_public_money_id4", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id4Column)
        ' The start and end dates are separate Date columns with no constraint between them. A row
        ' whose end precedes its start, or whose end is DBNull, is stored as given.
        Me.m_Application_start_dateColumn = New DataColumn("Application_start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Application_start_dateColumn)
        Me.m_Application_end_dateColumn = New DataColumn("Application_end_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Application_end_dateColumn)
        Me.m_DisplayColumn = New DataColumn("Display", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DisplayColumn)
        ' Display and Delete_kbn are free Strings. No expression or constraint links Delete_kbn to
        ' Data_state, so each must be set on its own.
        Me.m_Delete_kbnColumn = New DataColumn("Delete_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Delete_kbnColumn)
        ' The DataType of Insurance_kind is the InsuranceKind enum rather than Integer, so values
        ' read back through the typed row are of that enum type.
        Me.m_Insurance_kindColumn = New DataColumn("Insurance_kind", GetType(Global.FENDAZA.Common.EnumsReceipt.InsuranceKind), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_kindColumn)
        ' The six closing columns, Base_id through Data_state, match the other tables of this
        ' namespace in name and type, so code that handles them by column name works the same for
        ' each table.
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
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Every value of the new detached row starts as DBNull. Callers set the needed columns before
    ''' AddInsurance_combiRow attaches the row.
    ''' </summary>
    Public Function NewInsurance_combiRow() As Insurance_combiRow
        Return CType(Me.NewRow, Insurance_combiRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Insurance_combiRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Insurance_combiRow)
    End Function
End Class
End Namespace
