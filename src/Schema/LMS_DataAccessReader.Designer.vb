Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports FENDAZA.Common

Namespace Schema

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Web_input_type_masterRow
        Inherits DataRow
        Private m_Web_input_type_masterTable As Web_input_type_masterTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)

            m_Web_input_type_masterTable = CType(Me.Table, Web_input_type_masterTable)
        End Sub

        Public Property Input_type_id() As Integer
            Get
                Return CType(Me(m_Web_input_type_masterTable.Input_type_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_input_type_masterTable.Input_type_idColumn) = Value
            End Set
        End Property

        Public Property Input_type_code() As String
            Get
                Return CType(Me(m_Web_input_type_masterTable.Input_type_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Web_input_type_masterTable.Input_type_codeColumn) = Value
            End Set
        End Property

        Public Property Input_type_name() As String
            Get
                Return CType(Me(m_Web_input_type_masterTable.Input_type_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Web_input_type_masterTable.Input_type_nameColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(m_Web_input_type_masterTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_input_type_masterTable.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(m_Web_input_type_masterTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Web_input_type_masterTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Web_input_type_masterTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_input_type_masterTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(m_Web_input_type_masterTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Web_input_type_masterTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Web_input_type_masterTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_input_type_masterTable.Update_user_idColumn) = Value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return CType(Me(m_Web_input_type_masterTable.Data_stateColumn), Enums.DataState)
            End Get
            Set(ByVal Value As Enums.DataState)
                Me(m_Web_input_type_masterTable.Data_stateColumn) = Value
            End Set
        End Property

        Public Function IsInput_type_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_input_type_masterTable.Input_type_idColumn)
        End Function

        Public Function IsInput_type_codeColumnNull() As Boolean
            Return Me.IsNull(m_Web_input_type_masterTable.Input_type_codeColumn)
        End Function

        Public Function IsInput_type_nameColumnNull() As Boolean
            Return Me.IsNull(m_Web_input_type_masterTable.Input_type_nameColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_input_type_masterTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Web_input_type_masterTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_input_type_masterTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Web_input_type_masterTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_input_type_masterTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_Web_input_type_masterTable.Data_stateColumn)
        End Function

        Public Sub SetInput_type_idColumnNull()
            Me(m_Web_input_type_masterTable.Input_type_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetInput_type_codeColumnNull()
            Me(m_Web_input_type_masterTable.Input_type_codeColumn) = Convert.DBNull
        End Sub

        Public Sub SetInput_type_nameColumnNull()
            Me(m_Web_input_type_masterTable.Input_type_nameColumn) = Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(m_Web_input_type_masterTable.Base_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(m_Web_input_type_masterTable.Create_dateColumn) = Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Web_input_type_masterTable.Create_user_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Web_input_type_masterTable.Update_dateColumn) = Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Web_input_type_masterTable.Update_user_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(m_Web_input_type_masterTable.Data_stateColumn) = Convert.DBNull
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Web_interview_answer_headerRow
        Inherits DataRow
        Private m_Web_interview_answer_headerTable As Web_interview_answer_headerTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)

            m_Web_interview_answer_headerTable = CType(Me.Table, Web_interview_answer_headerTable)
        End Sub

        Public Property Answer_header_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_headerTable.Answer_header_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_headerTable.Answer_header_idColumn) = Value
            End Set
        End Property

        Public Property Question_header_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_headerTable.Question_header_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_headerTable.Question_header_idColumn) = Value
            End Set
        End Property

        Public Property Version_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_headerTable.Version_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_headerTable.Version_idColumn) = Value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_headerTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_headerTable.Patient_idColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_headerTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_headerTable.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(m_Web_interview_answer_headerTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Web_interview_answer_headerTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_headerTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_headerTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(m_Web_interview_answer_headerTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Web_interview_answer_headerTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_headerTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_headerTable.Update_user_idColumn) = Value
            End Set
        End Property


        Public Function IsAnswer_header_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_headerTable.Answer_header_idColumn)
        End Function

        Public Function IsQuestion_header_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_headerTable.Question_header_idColumn)
        End Function

        Public Function IsVersion_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_headerTable.Version_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_headerTable.Patient_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_headerTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_headerTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_headerTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_headerTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_headerTable.Update_user_idColumn)
        End Function


        Public Sub SetAnswer_header_idColumnNull()
            Me(m_Web_interview_answer_headerTable.Answer_header_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetQuestion_header_idColumnNull()
            Me(m_Web_interview_answer_headerTable.Question_header_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetVersion_idColumnNull()
            Me(m_Web_interview_answer_headerTable.Version_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(m_Web_interview_answer_headerTable.Patient_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(m_Web_interview_answer_headerTable.Base_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(m_Web_interview_answer_headerTable.Create_dateColumn) = Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Web_interview_answer_headerTable.Create_user_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Web_interview_answer_headerTable.Update_dateColumn) = Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Web_interview_answer_headerTable.Update_user_idColumn) = Convert.DBNull
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Web_interview_answer_lineRow
        Inherits DataRow
        Private m_Web_interview_answer_lineTable As Web_interview_answer_lineTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)

            m_Web_interview_answer_lineTable = CType(Me.Table, Web_interview_answer_lineTable)
        End Sub

        Public Property Answer_line_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_lineTable.Answer_line_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_lineTable.Answer_line_idColumn) = Value
            End Set
        End Property

        Public Property Answer_header_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_lineTable.Answer_header_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_lineTable.Answer_header_idColumn) = Value
            End Set
        End Property

        Public Property Question_type_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_lineTable.Question_type_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_lineTable.Question_type_idColumn) = Value
            End Set
        End Property

        Public Property Answer_content() As String
            Get
                Return CType(Me(m_Web_interview_answer_lineTable.Answer_contentColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Web_interview_answer_lineTable.Answer_contentColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_lineTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_lineTable.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(m_Web_interview_answer_lineTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Web_interview_answer_lineTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_lineTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_lineTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(m_Web_interview_answer_lineTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Web_interview_answer_lineTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Web_interview_answer_lineTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_answer_lineTable.Update_user_idColumn) = Value
            End Set
        End Property

        Public Function IsAnswer_line_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_lineTable.Answer_line_idColumn)
        End Function

        Public Function IsAnswer_header_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_lineTable.Answer_header_idColumn)
        End Function

        Public Function IsQuestion_type_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_lineTable.Question_type_idColumn)
        End Function

        Public Function IsAnswer_contentColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_lineTable.Answer_contentColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_lineTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_lineTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_lineTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_lineTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_answer_lineTable.Update_user_idColumn)
        End Function

        Public Sub SetAnswer_line_idColumnNull()
            Me(m_Web_interview_answer_lineTable.Answer_line_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetAnswer_header_idColumnNull()
            Me(m_Web_interview_answer_lineTable.Answer_header_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetQuestion_type_idColumnNull()
            Me(m_Web_interview_answer_lineTable.Question_type_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetAnswer_contentColumnNull()
            Me(m_Web_interview_answer_lineTable.Answer_contentColumn) = Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(m_Web_interview_answer_lineTable.Base_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(m_Web_interview_answer_lineTable.Create_dateColumn) = Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Web_interview_answer_lineTable.Create_user_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Web_interview_answer_lineTable.Update_dateColumn) = Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Web_interview_answer_lineTable.Update_user_idColumn) = Convert.DBNull
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Web_interview_question_headerRow
        Inherits DataRow
        Private m_Web_interview_question_headerTable As Web_interview_question_headerTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)

            m_Web_interview_question_headerTable = CType(Me.Table, Web_interview_question_headerTable)
        End Sub

        Public Property Question_header_id() As Integer
            Get
                Return CType(Me(m_Web_interview_question_headerTable.Question_header_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_question_headerTable.Question_header_idColumn) = Value
            End Set
        End Property

        Public Property Version_id() As Integer
            Get
                Return CType(Me(m_Web_interview_question_headerTable.Version_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_question_headerTable.Version_idColumn) = Value
            End Set
        End Property

        Public Property Interview_name() As String
            Get
                Return CType(Me(m_Web_interview_question_headerTable.Interview_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Web_interview_question_headerTable.Interview_nameColumn) = Value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return CType(Me(m_Web_interview_question_headerTable.RemarksColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Web_interview_question_headerTable.RemarksColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(m_Web_interview_question_headerTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_question_headerTable.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(m_Web_interview_question_headerTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Web_interview_question_headerTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Web_interview_question_headerTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_question_headerTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(m_Web_interview_question_headerTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Web_interview_question_headerTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Web_interview_question_headerTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Web_interview_question_headerTable.Update_user_idColumn) = Value
            End Set
        End Property

        Public Function IsQuestion_header_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_question_headerTable.Question_header_idColumn)
        End Function

        Public Function IsVersion_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_question_headerTable.Version_idColumn)
        End Function

        Public Function IsInterview_nameColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_question_headerTable.Interview_nameColumn)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_question_headerTable.RemarksColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_question_headerTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_question_headerTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_question_headerTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_question_headerTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Web_interview_question_headerTable.Update_user_idColumn)
        End Function

        Public Sub SetQuestion_header_idColumnNull()
            Me(m_Web_interview_question_headerTable.Question_header_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetVersion_idColumnNull()
            Me(m_Web_interview_question_headerTable.Version_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetInterview_nameColumnNull()
            Me(m_Web_interview_question_headerTable.Interview_nameColumn) = Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(m_Web_interview_question_headerTable.RemarksColumn) = Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(m_Web_interview_question_headerTable.Base_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(m_Web_interview_question_headerTable.Create_dateColumn) = Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Web_interview_question_headerTable.Create_user_idColumn) = Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Web_interview_question_headerTable.Update_dateColumn) = Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Web_interview_question_headerTable.Update_user_idColumn) = Convert.DBNull
        End Sub
    End Class

End Namespace
