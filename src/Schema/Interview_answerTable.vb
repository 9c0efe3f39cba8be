Namespace Schema
''' <summary>
''' Typed table for interview answers, with 13 columns. Each answer row carries its own Patient_no,
''' Interview_sheet_id, Interview_question_id and Interview_choice_id. This class declares no
''' relation or constraint tying those ids to other tables. Debugger stepping passes over its
''' members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Interview_answerTable
    Inherits DataTable

    ''' <summary>
    ''' These cached columns are assigned by InitClass on construction and by InitVars on a copy.
    ''' The column name strings in the two methods must stay identical, or a field is left Nothing.
    ''' </summary>
    Private m_Interview_answer_idColumn As DataColumn
    Private m_Interview_answer_valueColumn As DataColumn
    Private m_MemoColumn As DataColumn
    Private m_Patient_noColumn As DataColumn
    Private m_Interview_sheet_idColumn As DataColumn
    Private m_Interview_question_idColumn As DataColumn
    Private m_Interview_choice_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Runs InitClass before returning, so a table created here already has all 13 columns when
    ''' NewInterview_answerRow is first called.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Interview_answerTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column, or Nothing if InitVars found no column named Interview_answer_id.
    ''' </summary>
    Friend ReadOnly Property Interview_answer_idColumn() As DataColumn
        Get
            Return Me.m_Interview_answer_idColumn
        End Get
    End Property

    Friend ReadOnly Property Interview_answer_valueColumn() As DataColumn
        Get
            Return Me.m_Interview_answer_valueColumn
        End Get
    End Property

    Friend ReadOnly Property MemoColumn() As DataColumn
        Get
            Return Me.m_MemoColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_noColumn() As DataColumn
        Get
            Return Me.m_Patient_noColumn
        End Get
    End Property

    Friend ReadOnly Property Interview_sheet_idColumn() As DataColumn
        Get
            Return Me.m_Interview_sheet_idColumn
        End Get
    End Property

    Friend ReadOnly Property Interview_question_idColumn() As DataColumn
        Get
            Return Me.m_Interview_question_idColumn
        End Get
    End Property

    Friend ReadOnly Property Interview_choice_idColumn() As DataColumn
        Get
            Return Me.m_Interview_choice_idColumn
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
    ''' Adds a detached row from NewInterview_answerRow. Without a primary key, rows with the same
    ''' Interview_answer_id are not rejected here.
    ''' </summary>
    Public Sub AddInterview_answerRow(ByVal row As Interview_answerRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' After the base copies the schema into an instance from CreateInstance, InitVars re-points
    ''' the copy's fields at its own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Interview_answerTable = CType(MyBase.Clone, Interview_answerTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Interview_answerTable()
    End Function

    ''' <summary>
    ''' Lookup by name, not by position, so the cached fields stay correct even if ordinals differ
    ''' in the copied table.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Interview_answer_idColumn = Me.Columns("Interview_answer_id")
        Me.m_Interview_answer_valueColumn = Me.Columns("Interview_answer_value")
        Me.m_MemoColumn = Me.Columns("Memo")
        Me.m_Patient_noColumn = Me.Columns("Patient_no")
        Me.m_Interview_sheet_idColumn = Me.Columns("Interview_sheet_id")
        Me.m_Interview_question_idColumn = Me.Columns("Interview_question_id")
        Me.m_Interview_choice_idColumn = Me.Columns("Interview_choice_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The column order here fixes the ordinals: Interview_answer_id is 0 and Data_state is 12. All
    ''' columns accept DBNull because none sets AllowDBNull to False.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Interview_answer_idColumn = New DataColumn("Interview_answer_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Interview_answer_idColumn)
        ' Interview_answer_value is an Integer, so a free-text answer has to go in Memo.
        Me.m_Interview_answer_valueColumn = New DataColumn("Interview_answer_value", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Interview_answer_valueColumn)
        Me.m_MemoColumn = New DataColumn("Memo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MemoColumn)
        ' Patient_no is Integer here, and the four ids that follow are also Integer.
        Me.m_Patient_noColumn = New DataColumn("Patient_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_noColumn)
        Me.m_Interview_sheet_idColumn = New DataColumn("Interview_sheet_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Interview_sheet_idColumn)
        Me.m_Interview_question_idColumn = New DataColumn("Interview_question_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Interview_question_idColumn)
        Me.m_Interview_choice_idColumn = New DataColumn("Interview_choice_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Interview_choice_idColumn)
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
        ' Data_state uses the same DataState enumeration type as the other tables.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Returns a detached row with all fields DBNull. The cast holds because of the
    ''' NewRowFromBuilder override.
    ''' </summary>
    Public Function NewInterview_answerRow() As Interview_answerRow
        Return CType(Me.NewRow, Interview_answerRow)
    End Function

    ''' <summary>
    ''' Called by the base for every row it creates, so every row in this table is an
    ''' Interview_answerRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Interview_answerRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Interview_answerRow)
    End Function
End Class
End Namespace
