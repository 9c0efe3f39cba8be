Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports System.Data
#Region "Designer Schema"
Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Interview_choiceRow
    Inherits System.Data.DataRow

    Private m_Interview_choiceTable As Interview_choiceTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Interview_choiceTable = CType(Me.Table, Interview_choiceTable)
    End Sub

    Public Property Interview_choice_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.Interview_choice_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_choiceTable.Interview_choice_idColumn) = value
        End Set
    End Property

    Public Property Interview_choice_text() As String
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.Interview_choice_textColumn), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item(Me.m_Interview_choiceTable.Interview_choice_textColumn) = value
        End Set
    End Property

    Public Property Interview_choice_seq() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.Interview_choice_seqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_choiceTable.Interview_choice_seqColumn) = value
        End Set
    End Property

    Public Property Hidden() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.HiddenColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_choiceTable.HiddenColumn) = value
        End Set
    End Property

    Public Property With_memo() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.With_memoColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_choiceTable.With_memoColumn) = value
        End Set
    End Property

    Public Property Interview_question_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.Interview_question_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_choiceTable.Interview_question_idColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_choiceTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            MyBase.Item(Me.m_Interview_choiceTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_choiceTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            MyBase.Item(Me.m_Interview_choiceTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_choiceTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            Return CType(MyBase.Item(Me.m_Interview_choiceTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal value As Common.Enums.DataState)
            MyBase.Item(Me.m_Interview_choiceTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsInterview_choice_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.Interview_choice_idColumn)
    End Function

    Public Function IsInterview_choice_textColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.Interview_choice_textColumn)
    End Function

    Public Function IsInterview_choice_seqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.Interview_choice_seqColumn)
    End Function

    Public Function IsHiddenColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.HiddenColumn)
    End Function

    Public Function IsWith_memoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.With_memoColumn)
    End Function

    Public Function IsInterview_question_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.Interview_question_idColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_choiceTable.Data_stateColumn)
    End Function

    Public Sub SetInterview_choice_idColumnNull()
        Me(Me.m_Interview_choiceTable.Interview_choice_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInterview_choice_textColumnNull()
        Me(Me.m_Interview_choiceTable.Interview_choice_textColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInterview_choice_seqColumnNull()
        Me(Me.m_Interview_choiceTable.Interview_choice_seqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetHiddenColumnNull()
        Me(Me.m_Interview_choiceTable.HiddenColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetWith_memoColumnNull()
        Me(Me.m_Interview_choiceTable.With_memoColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInterview_question_idColumnNull()
        Me(Me.m_Interview_choiceTable.Interview_question_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Interview_choiceTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Interview_choiceTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Interview_choiceTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Interview_choiceTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Interview_choiceTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Interview_choiceTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

<System.Diagnostics.DebuggerStepThrough()> _
Public Class Interview_questionRow
    Inherits System.Data.DataRow

    Private m_Interview_questionTable As Interview_questionTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Interview_questionTable = CType(Me.Table, Interview_questionTable)
    End Sub

    Public Property Interview_question_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.Interview_question_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_questionTable.Interview_question_idColumn) = value
        End Set
    End Property

    Public Property Interview_question_text() As String
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.Interview_question_textColumn), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item(Me.m_Interview_questionTable.Interview_question_textColumn) = value
        End Set
    End Property

    Public Property Interview_question_no() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.Interview_question_noColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_questionTable.Interview_question_noColumn) = value
        End Set
    End Property

    Public Property Hidden() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.HiddenColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_questionTable.HiddenColumn) = value
        End Set
    End Property

    Public Property Selection_type() As Common.Enums.SelectionType
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.Selection_typeColumn), Common.Enums.SelectionType)
        End Get
        Set(ByVal value As Common.Enums.SelectionType)
            MyBase.Item(Me.m_Interview_questionTable.Selection_typeColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_questionTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            MyBase.Item(Me.m_Interview_questionTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_questionTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            MyBase.Item(Me.m_Interview_questionTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_questionTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            Return CType(MyBase.Item(Me.m_Interview_questionTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal value As Common.Enums.DataState)
            MyBase.Item(Me.m_Interview_questionTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsInterview_question_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.Interview_question_idColumn)
    End Function

    Public Function IsInterview_question_textColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.Interview_question_textColumn)
    End Function

    Public Function IsInterview_question_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.Interview_question_noColumn)
    End Function

    Public Function IsHiddenColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.HiddenColumn)
    End Function

    Public Function IsSelection_typeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.Selection_typeColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_questionTable.Data_stateColumn)
    End Function

    Public Sub SetInterview_question_idColumnNull()
        Me(Me.m_Interview_questionTable.Interview_question_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInterview_question_textColumnNull()
        Me(Me.m_Interview_questionTable.Interview_question_textColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInterview_question_noColumnNull()
        Me(Me.m_Interview_questionTable.Interview_question_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetHiddenColumnNull()
        Me(Me.m_Interview_questionTable.HiddenColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSelection_typeColumnNull()
        Me(Me.m_Interview_questionTable.Selection_typeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Interview_questionTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Interview_questionTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Interview_questionTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Interview_questionTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Interview_questionTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Interview_questionTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

<System.Diagnostics.DebuggerStepThrough()> _
Public Class Interview_sheet_search_viewRow
    Inherits System.Data.DataRow

    Private m_Interview_sheet_search_viewTable As Interview_sheet_search_viewTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Interview_sheet_search_viewTable = CType(Me.Table, Interview_sheet_search_viewTable)
    End Sub

    Public Property Interview_sheet_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Interview_sheet_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Interview_sheet_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Medical_no() As String
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Medical_noColumn), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Medical_noColumn) = value
        End Set
    End Property

    Public Property Patient_name() As String
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Patient_nameColumn), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Patient_nameColumn) = value
        End Set
    End Property

    Public Property Recording_date() As Date
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Recording_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Recording_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheet_search_viewTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal value As Common.Enums.DataState)
            MyBase.Item(Me.m_Interview_sheet_search_viewTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsInterview_sheet_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Interview_sheet_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Patient_idColumn)
    End Function

    Public Function IsMedical_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Medical_noColumn)
    End Function

    Public Function IsPatient_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Patient_nameColumn)
    End Function

    Public Function IsRecording_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Recording_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheet_search_viewTable.Data_stateColumn)
    End Function

    Public Sub SetInterview_sheet_idColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Interview_sheet_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_noColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Medical_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_nameColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Patient_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetRecording_dateColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Recording_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Interview_sheet_search_viewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

<System.Diagnostics.DebuggerStepThrough()> _
Public Class Interview_sheetRow
    Inherits System.Data.DataRow

    Private m_Interview_sheetTable As Interview_sheetTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Interview_sheetTable = CType(Me.Table, Interview_sheetTable)
    End Sub

    Public Property Interview_sheet_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheetTable.Interview_sheet_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_sheetTable.Interview_sheet_idColumn) = value
        End Set
    End Property

    Public Property Patient_no() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheetTable.Patient_noColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_sheetTable.Patient_noColumn) = value
        End Set
    End Property

    Public Property Recording_date() As Date
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheetTable.Recording_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            MyBase.Item(Me.m_Interview_sheetTable.Recording_dateColumn) = value
        End Set
    End Property

    Public Property Memo() As String
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheetTable.MemoColumn), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item(Me.m_Interview_sheetTable.MemoColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheetTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_sheetTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheetTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            MyBase.Item(Me.m_Interview_sheetTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheetTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_sheetTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheetTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            MyBase.Item(Me.m_Interview_sheetTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheetTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            MyBase.Item(Me.m_Interview_sheetTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            Return CType(MyBase.Item(Me.m_Interview_sheetTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal value As Common.Enums.DataState)
            MyBase.Item(Me.m_Interview_sheetTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsInterview_sheet_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheetTable.Interview_sheet_idColumn)
    End Function

    Public Function IsPatient_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheetTable.Patient_noColumn)
    End Function

    Public Function IsRecording_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheetTable.Recording_dateColumn)
    End Function

    Public Function IsMemoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheetTable.MemoColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheetTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheetTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheetTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheetTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheetTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Interview_sheetTable.Data_stateColumn)
    End Function

    Public Sub SetInterview_sheet_idColumnNull()
        Me(Me.m_Interview_sheetTable.Interview_sheet_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_noColumnNull()
        Me(Me.m_Interview_sheetTable.Patient_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetRecording_dateColumnNull()
        Me(Me.m_Interview_sheetTable.Recording_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMemoColumnNull()
        Me(Me.m_Interview_sheetTable.MemoColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Interview_sheetTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Interview_sheetTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Interview_sheetTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Interview_sheetTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Interview_sheetTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Interview_sheetTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
#End Region
