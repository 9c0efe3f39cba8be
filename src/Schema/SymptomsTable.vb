Namespace Schema
''' <summary>
''' Typed table of 12 columns. Each row holds a patient id, an examination month, a treating user
''' id, and a kbn and value pair, plus Base_id and audit fields. InitClass sets no key or non-null
''' rule, so several rows may share the same Patient_id and Examination_month, and any column may be
''' DBNull.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class SymptomsTable
    Inherits DataTable

    ''' <summary>
    ''' These fields are filled by InitClass when the table is constructed and refilled by InitVars
    ''' after Clone.
    ''' </summary>
    Private m_Symptoms_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    ''' <summary>
    ''' Examination_month is String, so the month's format is not checked here and comparisons on it
    ''' are textual.
    ''' </summary>
    Private m_Examination_monthColumn As DataColumn
    ''' <summary>
    ''' Treatment_user_id is Integer, like Create_user_id and Update_user_id.
    ''' </summary>
    Private m_Treatment_user_idColumn As DataColumn
    Private m_Symptom_record_kbnColumn As DataColumn
    Private m_Symptom_record_valueColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Here Data_state is declared Integer. Supporting_masterTable and Symptom_templateTable
    ''' declare it as the DataState enum instead.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only this assembly can construct the table. InitClass must run here so the fields are set
    ''' before rows exist.
    ''' </summary>
    Friend Sub New()
        MyBase.New("SymptomsTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each property returns its cached column. It is Nothing only if InitVars could not find the
    ''' name after Clone.
    ''' </summary>
    Friend ReadOnly Property Symptoms_idColumn() As DataColumn
        Get
            Return Me.m_Symptoms_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String month column, not a Date.
    ''' </summary>
    Friend ReadOnly Property Examination_monthColumn() As DataColumn
        Get
            Return Me.m_Examination_monthColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Symptom_record_kbnColumn() As DataColumn
        Get
            Return Me.m_Symptom_record_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Symptom_record_valueColumn() As DataColumn
        Get
            Return Me.m_Symptom_record_valueColumn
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

    ''' <summary>
    ''' The column this returns stores Integer values.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add raises an error for a row already attached to a table. Create the row with
    ''' NewSymptomsRow first.
    ''' </summary>
    Public Sub AddSymptomsRow(ByVal row As SymptomsRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The copy comes from CreateInstance and receives this table's schema. InitVars rebinds its
    ''' fields to the columns it now owns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As SymptomsTable = CType(MyBase.Clone, SymptomsTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Calls New, so the blank instance already has the columns from InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New SymptomsTable()
    End Function

    ''' <summary>
    ''' The names must match InitClass exactly, because an unmatched name silently leaves its field
    ''' Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Symptoms_idColumn = Me.Columns("Symptoms_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Examination_monthColumn = Me.Columns("Examination_month")
        Me.m_Treatment_user_idColumn = Me.Columns("Treatment_user_id")
        Me.m_Symptom_record_kbnColumn = Me.Columns("Symptom_record_kbn")
        Me.m_Symptom_record_valueColumn = Me.Columns("Symptom_record_value")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The add order fixes the ordinals: Symptoms_id is 0, Patient_id is 1, Base_id is 6 and
    ''' Data_state is 11. Inserting a column shifts every later ordinal used by ItemArray.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Symptoms_idColumn = New DataColumn("Symptoms_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Symptoms_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' The month is stored as text. Sorting on it is chronological only if every value uses the
        ' same zero-padded format, for example year then two-digit month.
        Me.m_Examination_monthColumn = New DataColumn("Examination_month", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_monthColumn)
        Me.m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_idColumn)
        Me.m_Symptom_record_kbnColumn = New DataColumn("Symptom_record_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Symptom_record_kbnColumn)
        Me.m_Symptom_record_valueColumn = New DataColumn("Symptom_record_value", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Symptom_record_valueColumn)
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
        ' Data_state is declared Integer here. Values assigned to it must convert to Integer.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder, so this cast succeeds. The row is detached
    ''' until AddSymptomsRow adds it.
    ''' </summary>
    Public Function NewSymptomsRow() As SymptomsRow
        Return CType(Me.NewRow, SymptomsRow)
    End Function

    ''' <summary>
    ''' The base table calls this for every row it creates, including rows added during loading.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New SymptomsRow(builder)
    End Function

    ''' <summary>
    ''' Reports SymptomsRow as this table's row class, which the base uses for the typed row arrays
    ''' it allocates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(SymptomsRow)
    End Function
End Class
End Namespace
