' Holds one interview-answer record as a typed DataRow, where each property reads or writes one
' column of the owning Interview_answerTable with a direct cast to its declared type. The
' constructor casts and caches the table once, and every property, null test and null setter
' reaches its DataColumn through that field. Getters never translate DBNull, so callers test
' IsXxxColumnNull before reading an optional column and call SetXxxColumnNull to empty one.
Imports FENDAZA.Common
Imports System.Data

Namespace Schema


''' <summary>
''' 問診回答
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Interview_answerRow
  Inherits DataRow

  ''' <summary>
  ''' The cached owning table, assigned only in the constructor and read by every member to obtain
  ''' its DataColumn.
  ''' </summary>
  Private m_Interview_answerTable As Interview_answerTable

  ''' <summary>
  ''' Only the DataTable row-creation path can supply a DataRowBuilder. The cast below throws
  ''' InvalidCastException if the row's table is not an Interview_answerTable.
  ''' </summary>
  Friend Sub New(ByVal rb As DataRowBuilder)
    MyBase.New(rb)
    Me.m_Interview_answerTable = CType(Me.Table, Interview_answerTable)
  End Sub

  ''' <summary>
  ''' Accessor to [interview_answer_id]
  ''' </summary>
  Public Property Interview_answer_id() As Integer
    Get
      ' Read with a direct cast, so a DBNull in this column throws InvalidCastException instead of
      ' yielding 0.
      Return CType(Me(Me.m_Interview_answerTable.Interview_answer_idColumn), Integer)
    End Get
    Set(ByVal value As Integer)
      ' Goes through the DataRow indexer, so the column's DataType, constraints and change events
      ' apply, and an Unchanged row becomes Modified.
      Me(Me.m_Interview_answerTable.Interview_answer_idColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [interview_answer_value]
  ''' </summary>
  Public Property Interview_answer_value() As Integer
    Get
      Return CType(Me(Me.m_Interview_answerTable.Interview_answer_valueColumn), Integer)
    End Get
    Set(ByVal value As Integer)
      ' Stored as a plain Integer; the row does not relate it to Interview_choice_id or check its
      ' range.
      Me(Me.m_Interview_answerTable.Interview_answer_valueColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [memo]
  ''' </summary>
  Public Property Memo() As String
    Get
      ' Memo is the only String column in this row. Its getter throws on DBNull just like the
      ' numeric ones, so detect an empty memo with IsMemoColumnNull, not by comparing to Nothing.
      Return CType(Me(Me.m_Interview_answerTable.MemoColumn), String)
    End Get
    Set(ByVal value As String)
      Me(Me.m_Interview_answerTable.MemoColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [patient_no]
  ''' </summary>
  Public Property Patient_no() As Integer
    Get
      ' Patient_no, Interview_sheet_id, Interview_question_id and Interview_choice_id are
      ' independent Integer columns. This row does not check that they refer to a matching sheet,
      ' question or choice.
      Return CType(Me(Me.m_Interview_answerTable.Patient_noColumn), Integer)
    End Get
    Set(ByVal value As Integer)
      Me(Me.m_Interview_answerTable.Patient_noColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [interview_sheet_id]
  ''' </summary>
  Public Property Interview_sheet_id() As Integer
    Get
      Return CType(Me(Me.m_Interview_answerTable.Interview_sheet_idColumn), Integer)
    End Get
    Set(ByVal value As Integer)
      Me(Me.m_Interview_answerTable.Interview_sheet_idColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [interview_question_id]
  ''' </summary>
  Public Property Interview_question_id() As Integer
    Get
      Return CType(Me(Me.m_Interview_answerTable.Interview_question_idColumn), Integer)
    End Get
    Set(ByVal value As Integer)
      Me(Me.m_Interview_answerTable.Interview_question_idColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [interview_choice_id]
  ''' </summary>
  Public Property Interview_choice_id() As Integer
    Get
      Return CType(Me(Me.m_Interview_answerTable.Interview_choice_idColumn), Integer)
    End Get
    Set(ByVal value As Integer)
      Me(Me.m_Interview_answerTable.Interview_choice_idColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [base_id]
  ''' </summary>
  Public Property Base_id() As Integer
    Get
      Return CType(Me(Me.m_Interview_answerTable.Base_idColumn), Integer)
    End Get
    Set(ByVal value As Integer)
      Me(Me.m_Interview_answerTable.Base_idColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [create_date]
  ''' </summary>
  Public Property Create_date() As DateTime
    Get
      ' The create and update audit values are plain properties here; the row fills none of them
      ' itself.
      Return CType(Me(Me.m_Interview_answerTable.Create_dateColumn), DateTime)
    End Get
    Set(ByVal value As DateTime)
      Me(Me.m_Interview_answerTable.Create_dateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [create_user_id]
  ''' </summary>
  Public Property Create_user_id() As Integer
    Get
      Return CType(Me(Me.m_Interview_answerTable.Create_user_idColumn), Integer)
    End Get
    Set(ByVal value As Integer)
      Me(Me.m_Interview_answerTable.Create_user_idColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [update_date]
  ''' </summary>
  Public Property Update_date() As DateTime
    Get
      Return CType(Me(Me.m_Interview_answerTable.Update_dateColumn), DateTime)
    End Get
    Set(ByVal value As DateTime)
      Me(Me.m_Interview_answerTable.Update_dateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [update_user_id]
  ''' </summary>
  Public Property Update_user_id() As Integer
    Get
      Return CType(Me(Me.m_Interview_answerTable.Update_user_idColumn), Integer)
    End Get
    Set(ByVal value As Integer)
      Me(Me.m_Interview_answerTable.Update_user_idColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [data_state]
  ''' </summary>
  Public Property Data_state() As Enums.DataState
    Get
      ' Converts the stored object to Enums.DataState. An integer that matches no defined member
      ' still converts, while DBNull throws.
      Return CType(Me(Me.m_Interview_answerTable.Data_stateColumn), Enums.DataState)
    End Get
    Set(ByVal value As Enums.DataState)
      Me(Me.m_Interview_answerTable.Data_stateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Returns True for DBNull in the row's default version; use it as the guard before reading
  ''' Interview_answer_id.
  ''' </summary>
  Public Function IsInterview_answer_idColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Interview_answer_idColumn)
  End Function

  Public Function IsInterview_answer_valueColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Interview_answer_valueColumn)
  End Function

  Public Function IsMemoColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.MemoColumn)
  End Function

  Public Function IsPatient_noColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Patient_noColumn)
  End Function

  Public Function IsInterview_sheet_idColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Interview_sheet_idColumn)
  End Function

  Public Function IsInterview_question_idColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Interview_question_idColumn)
  End Function

  Public Function IsInterview_choice_idColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Interview_choice_idColumn)
  End Function

  Public Function IsBase_idColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Base_idColumn)
  End Function

  Public Function IsCreate_dateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Create_dateColumn)
  End Function

  Public Function IsCreate_user_idColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Create_user_idColumn)
  End Function

  Public Function IsUpdate_dateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Update_dateColumn)
  End Function

  Public Function IsUpdate_user_idColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Update_user_idColumn)
  End Function

  Public Function IsData_stateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Interview_answerTable.Data_stateColumn)
  End Function

  ''' <summary>
  ''' Assigns DBNull.Value. This throws NoNullAllowedException when the table defined this column
  ''' with AllowDBNull set to False.
  ''' </summary>
  Public Sub SetInterview_answer_idColumnNull()
    Me(Me.m_Interview_answerTable.Interview_answer_idColumn) = Convert.DBNull
  End Sub

  Public Sub SetInterview_answer_valueColumnNull()
    Me(Me.m_Interview_answerTable.Interview_answer_valueColumn) = Convert.DBNull
  End Sub

  Public Sub SetMemoColumnNull()
    Me(Me.m_Interview_answerTable.MemoColumn) = Convert.DBNull
  End Sub

  Public Sub SetPatient_noColumnNull()
    Me(Me.m_Interview_answerTable.Patient_noColumn) = Convert.DBNull
  End Sub

  Public Sub SetInterview_sheet_idColumnNull()
    Me(Me.m_Interview_answerTable.Interview_sheet_idColumn) = Convert.DBNull
  End Sub

  Public Sub SetInterview_question_idColumnNull()
    Me(Me.m_Interview_answerTable.Interview_question_idColumn) = Convert.DBNull
  End Sub

  Public Sub SetInterview_choice_idColumnNull()
    Me(Me.m_Interview_answerTable.Interview_choice_idColumn) = Convert.DBNull
  End Sub

  Public Sub SetBase_idColumnNull()
    Me(Me.m_Interview_answerTable.Base_idColumn) = Convert.DBNull
  End Sub

  Public Sub SetCreate_dateColumnNull()
    Me(Me.m_Interview_answerTable.Create_dateColumn) = Convert.DBNull
  End Sub

  Public Sub SetCreate_user_idColumnNull()
    Me(Me.m_Interview_answerTable.Create_user_idColumn) = Convert.DBNull
  End Sub

  Public Sub SetUpdate_dateColumnNull()
    Me(Me.m_Interview_answerTable.Update_dateColumn) = Convert.DBNull
  End Sub

  Public Sub SetUpdate_user_idColumnNull()
    Me(Me.m_Interview_answerTable.Update_user_idColumn) = Convert.DBNull
  End Sub

  ''' <summary>
  ''' Until Data_state is assigned again, only IsData_stateColumnNull can read this column safely,
  ''' since the getter throws on DBNull.
  ''' </summary>
  Public Sub SetData_stateColumnNull()
    Me(Me.m_Interview_answerTable.Data_stateColumn) = Convert.DBNull
  End Sub
End Class

End Namespace
