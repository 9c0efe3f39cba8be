Namespace Schema
''' <summary>
''' The debugger steps over these members when stepping in from calling code, because of
''' DebuggerStepThrough.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Web_interview_question_lineTable
    Inherits DataTable

    ''' <summary>
    ''' Eleven column fields, the most of these question and answer tables. Each is set by
    ''' InitClass, reset by InitVars after Clone, and read by its Friend property.
    ''' </summary>
    Private m_Question_line_idColumn As DataColumn
    Private m_Question_header_idColumn As DataColumn
    Private m_Version_idColumn As DataColumn
    Private m_Question_type_idColumn As DataColumn
    Private m_Question_nameColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn

    ''' <summary>
    ''' Sets TableName via the base constructor and adds all eleven columns before any row is
    ''' created.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Web_interview_question_lineTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached field with no lookup; its value comes from InitClass or the last
    ''' InitVars.
    ''' </summary>
    Friend ReadOnly Property Question_line_idColumn() As DataColumn
        Get
            Return Me.m_Question_line_idColumn
        End Get
    End Property

    Friend ReadOnly Property Question_header_idColumn() As DataColumn
        Get
            Return Me.m_Question_header_idColumn
        End Get
    End Property

    Friend ReadOnly Property Version_idColumn() As DataColumn
        Get
            Return Me.m_Version_idColumn
        End Get
    End Property

    Friend ReadOnly Property Question_type_idColumn() As DataColumn
        Get
            Return Me.m_Question_type_idColumn
        End Get
    End Property

    Friend ReadOnly Property Question_nameColumn() As DataColumn
        Get
            Return Me.m_Question_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Seq is only a stored Integer. The table keeps rows in insertion order, so reading questions
    ''' in Seq order needs an explicit sort, for example a DataView or a Select with a sort
    ''' expression.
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

    ''' <summary>
    ''' Accepts only a row not yet in any table, normally one from NewWeb_interview_question_lineRow
    ''' on this instance; Rows.Add throws otherwise.
    ''' </summary>
    Public Sub AddWeb_interview_question_lineRow(ByVal row As Web_interview_question_lineRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone creates the copy through CreateInstance and copies the eleven columns without
    ''' rows. InitVars then rebinds every field by name to the clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Web_interview_question_lineTable = CType(MyBase.Clone, Web_interview_question_lineTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' This override is what lets Clone return a Web_interview_question_lineTable that survives the
    ''' CType.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Web_interview_question_lineTable()
    End Function

    ''' <summary>
    ''' Lookup by name returns Nothing for a missing column, so each of these eleven strings must
    ''' equal its counterpart in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Question_line_idColumn = Me.Columns("Question_line_id")
        Me.m_Question_header_idColumn = Me.Columns("Question_header_id")
        Me.m_Version_idColumn = Me.Columns("Version_id")
        Me.m_Question_type_idColumn = Me.Columns("Question_type_id")
        Me.m_Question_nameColumn = Me.Columns("Question_name")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
    End Sub

    ''' <summary>
    ''' Add order fixes the ordinals: Question_line_id 0, Question_header_id 1, Version_id 2,
    ''' Question_type_id 3, Question_name 4, Seq 5 and Update_user_id 10. No key, uniqueness or
    ''' relation is set here, so duplicate Seq values within one header are accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Question_line_idColumn = New DataColumn("Question_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Question_line_idColumn)
        Me.m_Question_header_idColumn = New DataColumn("Question_header_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Question_header_idColumn)
        Me.m_Version_idColumn = New DataColumn("Version_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Version_idColumn)
        Me.m_Question_type_idColumn = New DataColumn("Question_type_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Question_type_idColumn)
        Me.m_Question_nameColumn = New DataColumn("Question_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Question_nameColumn)
        ' Seq starts as DBNull in a new row; sorting on it places those rows apart from numbered
        ' ones until a value is assigned.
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
    End Sub

    ''' <summary>
    ''' Returns a detached row produced through NewRowFromBuilder; it is not in Rows until
    ''' AddWeb_interview_question_lineRow is called.
    ''' </summary>
    Public Function NewWeb_interview_question_lineRow() As Web_interview_question_lineRow
        Return CType(Me.NewRow, Web_interview_question_lineRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this for each new row. The class must match GetRowType, or the cast in
    ''' NewWeb_interview_question_lineRow fails.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Web_interview_question_lineRow(builder)
    End Function

    ''' <summary>
    ''' Reports the row class to the base DataTable wherever it needs the row type itself.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Web_interview_question_lineRow)
    End Function
End Class
End Namespace
