Namespace Schema
''' <summary>
''' Typed table of 11 columns for templates. Each template has an Integer id, a String name, a
''' String record kbn and value pair, and an Integer Seq, followed by Base_id and the audit columns.
''' No key or uniqueness rule is set, so the table itself allows two rows with the same
''' Symptom_template_id.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Symptom_templateTable
    Inherits DataTable

    ''' <summary>
    ''' Set by InitClass at construction and by InitVars after Clone; the properties only return
    ''' them.
    ''' </summary>
    Private m_Symptom_template_idColumn As DataColumn
    Private m_Symptom_template_nameColumn As DataColumn
    Private m_Symptom_record_kbnColumn As DataColumn
    ''' <summary>
    ''' The record value is String whatever kind of content it carries, so any parsing of it happens
    ''' outside this table.
    ''' </summary>
    Private m_Symptom_record_valueColumn As DataColumn
    ''' <summary>
    ''' Seq is Integer, so sorting on it in a DataView orders numerically. For example, 2 comes
    ''' before 10.
    ''' </summary>
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' InitClass must run before any row is created, because NewRowFromBuilder's rows depend on the
    ''' columns being present.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Symptom_templateTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column, which is faster than looking it up by name. After a Clone whose
    ''' name lookup failed, it returns Nothing.
    ''' </summary>
    Friend ReadOnly Property Symptom_template_idColumn() As DataColumn
        Get
            Return Me.m_Symptom_template_idColumn
        End Get
    End Property

    Friend ReadOnly Property Symptom_template_nameColumn() As DataColumn
        Get
            Return Me.m_Symptom_template_nameColumn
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

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    ''' <summary>
    ''' Base_id is an Integer column placed between Seq and the audit columns, at ordinal 5.
    ''' </summary>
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
    ''' This column is typed to the DataState enum, not to Integer.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add fails for a row that already belongs to any table. Build the row through
    ''' NewSymptom_templateRow before adding it.
    ''' </summary>
    Public Sub AddSymptom_templateRow(ByVal row As Symptom_templateRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema into a fresh instance from CreateInstance. InitVars then
    ''' rebinds the fields to that instance's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Symptom_templateTable = CType(MyBase.Clone, Symptom_templateTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Symptom_templateTable()
    End Function

    ''' <summary>
    ''' Each string must equal the name given in InitClass. A mismatch leaves that field Nothing in
    ''' every clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Symptom_template_idColumn = Me.Columns("Symptom_template_id")
        Me.m_Symptom_template_nameColumn = Me.Columns("Symptom_template_name")
        Me.m_Symptom_record_kbnColumn = Me.Columns("Symptom_record_kbn")
        Me.m_Symptom_record_valueColumn = Me.Columns("Symptom_record_value")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The add order sets ordinals 0 to 10: Symptom_template_id is 0, Seq is 4 and Data_state is
    ''' 10. ItemArray follows the same order.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Symptom_template_idColumn = New DataColumn("Symptom_template_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Symptom_template_idColumn)
        Me.m_Symptom_template_nameColumn = New DataColumn("Symptom_template_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Symptom_template_nameColumn)
        Me.m_Symptom_record_kbnColumn = New DataColumn("Symptom_record_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Symptom_record_kbnColumn)
        Me.m_Symptom_record_valueColumn = New DataColumn("Symptom_record_value", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Symptom_record_valueColumn)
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
        ' The Global prefix binds DataState from the root namespace, so no type inside Schema can
        ' shadow it.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast works because NewRow creates the row through NewRowFromBuilder. The row is detached
    ''' and filled with DBNull until it is set and added.
    ''' </summary>
    Public Function NewSymptom_templateRow() As Symptom_templateRow
        Return CType(Me.NewRow, Symptom_templateRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Symptom_templateRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base table which row class it produces when it allocates typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Symptom_templateRow)
    End Function
End Class
End Namespace
