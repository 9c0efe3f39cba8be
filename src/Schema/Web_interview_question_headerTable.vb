Namespace Schema
''' <summary>
''' DebuggerStepThrough makes step-into skip this class's members, so inspecting them means breaking
''' inside them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Web_interview_question_headerTable
    Inherits DataTable

    ''' <summary>
    ''' Nine cached columns with no Data_state column among them. InitClass sets them at
    ''' construction and InitVars resets them after Clone.
    ''' </summary>
    Private m_Question_header_idColumn As DataColumn
    Private m_Version_idColumn As DataColumn
    Private m_Interview_nameColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn

    ''' <summary>
    ''' The base constructor takes the table name; InitClass then adds all columns before any row
    ''' can be made.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Web_interview_question_headerTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Exposes the cached field, as set by InitClass or the most recent InitVars.
    ''' </summary>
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

    Friend ReadOnly Property Interview_nameColumn() As DataColumn
        Get
            Return Me.m_Interview_nameColumn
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

    ''' <summary>
    ''' Attaches a detached row from NewWeb_interview_question_headerRow. A row already belonging to
    ''' a table makes Rows.Add throw.
    ''' </summary>
    Public Sub AddWeb_interview_question_headerRow(ByVal row As Web_interview_question_headerRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone calls CreateInstance, copies the column schema and leaves out the rows.
    ''' InitVars then rebinds the fields, so the Friend properties refer to columns actually in the
    ''' clone.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Web_interview_question_headerTable = CType(MyBase.Clone, Web_interview_question_headerTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Without this override the base Clone would create a plain DataTable, and the CType in Clone
    ''' would throw.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Web_interview_question_headerTable()
    End Function

    ''' <summary>
    ''' Each name must match InitClass exactly, because a lookup that finds no column returns
    ''' Nothing instead of failing loudly.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Question_header_idColumn = Me.Columns("Question_header_id")
        Me.m_Version_idColumn = Me.Columns("Version_id")
        Me.m_Interview_nameColumn = Me.Columns("Interview_name")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
    End Sub

    ''' <summary>
    ''' Ordinals follow the Add order: Question_header_id 0, Version_id 1, Interview_name 2, Remarks
    ''' 3 and Update_user_id 8. No key is defined, so two rows with the same Question_header_id and
    ''' Version_id are both accepted by the table as built.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Question_header_idColumn = New DataColumn("Question_header_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Question_header_idColumn)
        Me.m_Version_idColumn = New DataColumn("Version_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Version_idColumn)
        ' Interview_name and Remarks are unconstrained Strings; left unset they hold DBNull rather
        ' than an empty string.
        Me.m_Interview_nameColumn = New DataColumn("Interview_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Interview_nameColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' The date columns carry no default value, so callers must set Create_date and Update_date
        ' themselves.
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
    ''' The cast is valid because the base NewRow builds rows through NewRowFromBuilder. The row is
    ''' detached until added.
    ''' </summary>
    Public Function NewWeb_interview_question_headerRow() As Web_interview_question_headerRow
        Return CType(Me.NewRow, Web_interview_question_headerRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this to create each row object. It must name the same class as
    ''' GetRowType.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Web_interview_question_headerRow(builder)
    End Function

    ''' <summary>
    ''' Supplies the row class to the base DataTable for work done by row type.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Web_interview_question_headerRow)
    End Function
End Class
End Namespace
