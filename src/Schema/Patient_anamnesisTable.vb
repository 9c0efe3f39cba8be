Namespace Schema
''' <summary>
''' When stepping through calling code, the debugger steps over this class's members instead of into
''' them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_anamnesisTable
    Inherits DataTable

    ''' <summary>
    ''' Ten fields cache the columns. InitClass assigns them on construction, and InitVars assigns
    ''' them again by name after a Clone.
    ''' </summary>
    Private m_Anamnesis_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Disease_codeColumn As DataColumn
    Private m_Input_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Passes "Patient_anamnesisTable" to DataTable as the table's name. PatientAnamnesisTable has
    ''' the same columns under a different name and row class, so a DataSet keeps the two apart by
    ''' these names.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Patient_anamnesisTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' These accessors return the cached columns to code in this assembly.
    ''' </summary>
    Friend ReadOnly Property Anamnesis_idColumn() As DataColumn
        Get
            Return Me.m_Anamnesis_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_codeColumn() As DataColumn
        Get
            Return Me.m_Disease_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Input_dateColumn() As DataColumn
        Get
            Return Me.m_Input_dateColumn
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
    ''' Rows.Add throws if the row already belongs to a table. No key, relation or foreign-key
    ''' constraint is declared, so neither Anamnesis_id nor Patient_id is checked for duplicates or
    ''' for matching rows elsewhere.
    ''' </summary>
    Public Sub AddPatient_anamnesisRow(ByVal row As Patient_anamnesisRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone gets its instance through CreateInstance, so the cast to
        ' Patient_anamnesisTable holds. The copy has the schema and no rows.
        Dim cln As Patient_anamnesisTable = CType(MyBase.Clone, Patient_anamnesisTable)
        ' Re-reads the fields so the clone's accessors refer to the columns in its own collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The DataTable base calls this whenever it needs a new empty table of this type.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Patient_anamnesisTable()
    End Function

    ''' <summary>
    ''' Each lookup gives Nothing for an unknown name. Keep these strings identical to those in
    ''' InitClass, or the clone's fields will be empty.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Anamnesis_idColumn = Me.Columns("Anamnesis_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Disease_codeColumn = Me.Columns("Disease_code")
        Me.m_Input_dateColumn = Me.Columns("Input_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The Add order sets the ordinals from Anamnesis_id at 0 to Data_state at 9. No column
    ''' disallows DBNull, so a row can be added with only some columns set.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Anamnesis_idColumn = New DataColumn("Anamnesis_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Anamnesis_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Disease_code is stored as an unrestricted string.
        Me.m_Disease_codeColumn = New DataColumn("Disease_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_codeColumn)
        Me.m_Input_dateColumn = New DataColumn("Input_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_dateColumn)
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
        ' Global resolves FENDAZA from the root namespace, so a nested namespace of that name
        ' under Schema cannot intercept it. Values stored here are of that enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow routes through NewRowFromBuilder, so the cast always succeeds. The new row stays
    ''' detached until AddPatient_anamnesisRow adds it.
    ''' </summary>
    Public Function NewPatient_anamnesisRow() As Patient_anamnesisRow
        Return CType(Me.NewRow, Patient_anamnesisRow)
    End Function

    ''' <summary>
    ''' Every row this table creates, by NewRow or while loading, is constructed here as a
    ''' Patient_anamnesisRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Patient_anamnesisRow(builder)
    End Function

    ''' <summary>
    ''' Gives the DataTable base the row type it uses when it creates arrays of rows for this table.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Patient_anamnesisRow)
    End Function
End Class
End Namespace
