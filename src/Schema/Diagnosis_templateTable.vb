Namespace Schema
''' <summary>
''' Typed DataTable with 11 columns, built and cloned the same way as DiagnosisTable, with
''' DebuggerStepThrough making step-into pass over it. Diagnosis_template_id sits at ordinal 0 and
''' Data_state at 10. No key or constraint is declared, so two templates with the same id or name
''' are both accepted.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Diagnosis_templateTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one column. InitClass sets it at construction and InitVars re-points it on
    ''' a clone, so both methods must list the same 11 names.
    ''' </summary>
    Private m_Diagnosis_template_idColumn As DataColumn
    Private m_Diagnosis_template_nameColumn As DataColumn
    Private m_Doctor_idColumn As DataColumn
    Private m_DiseasenameColumn As DataColumn
    ''' <summary>
    ''' Seq is a plain Integer column; the table neither fills nor checks it, and Rows keep the
    ''' order in which rows were added whatever Seq holds.
    ''' </summary>
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in the same assembly can construct the table. InitClass runs before any property
    ''' can be read, so none of them returns Nothing on a fresh instance.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Diagnosis_templateTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Like the other column properties, this returns the cached field with no lookup; the column
    ''' sits at ordinal 0.
    ''' </summary>
    Friend ReadOnly Property Diagnosis_template_idColumn() As DataColumn
        Get
            Return Me.m_Diagnosis_template_idColumn
        End Get
    End Property

    Friend ReadOnly Property Diagnosis_template_nameColumn() As DataColumn
        Get
            Return Me.m_Diagnosis_template_nameColumn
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

    ''' <summary>
    ''' SeqColumn is the handle to pass when sorting or filtering rows by Seq, for example in a
    ''' DataView.
    ''' </summary>
    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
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
    ''' Appends a row created by NewDiagnosis_templateRow; Rows.Add rejects a row already in this
    ''' table or owned by another one.
    ''' </summary>
    Public Sub AddDiagnosis_templateRow(ByVal row As Diagnosis_templateRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The copy gets the schema only. InitVars must run on it because its Columns hold copied
    ''' column objects, and the fields must refer to those objects rather than to the ones built
    ''' when the copy was constructed.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Diagnosis_templateTable = CType(MyBase.Clone, Diagnosis_templateTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Gives the base Clone a Diagnosis_templateTable rather than a plain DataTable, so the cast in
    ''' Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Diagnosis_templateTable()
    End Function

    ''' <summary>
    ''' Each lookup is by exact name, and an unknown name yields Nothing. For example, renaming
    ''' "Seq" in InitClass alone would leave m_SeqColumn Nothing after Clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Diagnosis_template_idColumn = Me.Columns("Diagnosis_template_id")
        Me.m_Diagnosis_template_nameColumn = Me.Columns("Diagnosis_template_name")
        Me.m_Doctor_idColumn = Me.Columns("Doctor_id")
        Me.m_DiseasenameColumn = Me.Columns("Diseasename")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls fixes the ordinals: Diagnosis_template_id 0,
    ''' Diagnosis_template_name 1, Doctor_id 2, Diseasename 3, Seq 4, and so on to Data_state 10. A
    ''' repeated name would make Columns.Add throw.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Diagnosis_template_idColumn = New DataColumn("Diagnosis_template_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Diagnosis_template_idColumn)
        ' The template name and Diseasename are the only String columns here; the ids and Seq are
        ' Integer, and the three audit dates are Date.
        Me.m_Diagnosis_template_nameColumn = New DataColumn("Diagnosis_template_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Diagnosis_template_nameColumn)
        Me.m_Doctor_idColumn = New DataColumn("Doctor_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Doctor_idColumn)
        Me.m_DiseasenameColumn = New DataColumn("Diseasename", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DiseasenameColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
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
        ' The same DataState enum type used for Data_state in DiagnosisTable.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Returns a detached row whose 11 values are DBNull until assigned; the cast succeeds because
    ''' NewRowFromBuilder creates Diagnosis_templateRow.
    ''' </summary>
    Public Function NewDiagnosis_templateRow() As Diagnosis_templateRow
        Return CType(Me.NewRow, Diagnosis_templateRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this, so every row this table creates is a Diagnosis_templateRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Diagnosis_templateRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it builds row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Diagnosis_templateRow)
    End Function
End Class
End Namespace
