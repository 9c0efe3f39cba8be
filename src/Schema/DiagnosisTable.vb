Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class DiagnosisTable
    Inherits DataTable

    Private m_Diagnosis_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Created_dateColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_Doctor_idColumn As DataColumn
    Private m_DiseasenameColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        MyBase.New("DiagnosisTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Diagnosis_idColumn() As DataColumn
        Get
            Return Me.m_Diagnosis_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Created_dateColumn() As DataColumn
        Get
            Return Me.m_Created_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Doctor_idColumn() As DataColumn
        Get
            Return Me.m_Doctor_idColumn
        End Get
    End Property

    Friend ReadOnly Property DiseasenameColumn() As DataColumn
        Get
            Return Me.m_DiseasenameColumn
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
    ''' Rows.Add appends the row and checks it against the table's constraints. It throws if the row
    ''' belongs to another table or is already in this one, so pass rows made by NewDiagnosisRow on
    ''' this instance.
    ''' </summary>
    Public Sub AddDiagnosisRow(ByVal row As DiagnosisRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and copies the schema but none of the
    ''' rows. The copy's Columns then hold the copied schema, so InitVars re-reads every field by
    ''' name. Without it, the clone's properties could return columns that are not in its own
    ''' Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As DiagnosisTable = CType(MyBase.Clone, DiagnosisTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base DataTable calls this whenever it needs a fresh instance, as in Clone. That keeps
    ''' copies typed as DiagnosisTable rather than plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New DiagnosisTable()
    End Function

    ''' <summary>
    ''' Looks up each column by the exact name InitClass gave it. The name indexer returns Nothing
    ''' for an unknown name, so renaming a column in only one of the two methods leaves its field
    ''' Nothing. No error appears here; it shows up later where the property is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Diagnosis_idColumn = Me.Columns("Diagnosis_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Created_dateColumn = Me.Columns("Created_date")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Doctor_idColumn = Me.Columns("Doctor_id")
        Me.m_DiseasenameColumn = Me.Columns("Diseasename")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds the 12 columns in order, so Diagnosis_id gets ordinal 0 and Data_state ordinal 11.
    ''' Columns.Add throws on a second column with the same name, so this can run only once per
    ''' instance. No expression, key or AllowDBNull setting is given: every column stores plain
    ''' values, accepts DBNull and allows duplicates, Diagnosis_id included. MappingType.Element
    ''' writes each value as a child element in XML output.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Diagnosis_idColumn = New DataColumn("Diagnosis_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Diagnosis_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Created_date (ordinal 2) and Create_date (ordinal 7) are two separate Date columns, so
        ' lookups by name must use the exact spelling.
        Me.m_Created_dateColumn = New DataColumn("Created_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Created_dateColumn)
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_Doctor_idColumn = New DataColumn("Doctor_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Doctor_idColumn)
        Me.m_DiseasenameColumn = New DataColumn("Diseasename", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DiseasenameColumn)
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
        ' Data_state stores values of the DataState enum type rather than a plain number or
        ' string.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, so the cast to DiagnosisRow succeeds. The
    ''' row has this table's schema but stays detached until it is added. Its columns hold DBNull
    ''' until set, since no column has a DefaultValue.
    ''' </summary>
    Public Function NewDiagnosisRow() As DiagnosisRow
        Return CType(Me.NewRow, DiagnosisRow)
    End Function

    ''' <summary>
    ''' Called by the base NewRow for every new row; this is where DiagnosisRow is created instead
    ''' of a plain DataRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New DiagnosisRow(builder)
    End Function

    ''' <summary>
    ''' Reports the row class to the base DataTable, which uses it for the row arrays it creates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(DiagnosisRow)
    End Function
End Class
End Namespace
