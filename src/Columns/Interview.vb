' Supplies name strings through five classes that cannot be instantiated: Interview_answer,
' Interview_choice, Interview_question, Interview_sheet and Interview_sheet_search_view. Each
' exposes shared read-only properties whose getters return a private shared field spelled the same
' as the property. Callers use members such as Interview_choice.Hidden instead of literal text, so
' spelling errors surface at compile time. Some names recur across classes, for example
' Interview_question_id in the answer, choice and question classes and Base_id in all five, and
' each recurrence is a separate field with identical text. Nothing is modified after the field
' initializers run.
Namespace Columns
''' <summary>
''' Interview_answer holds 13 names and is the only class here that carries the id names of the
''' sheet, question and choice classes together, each with the same string those classes use for
''' their own id.
''' </summary>
Public NotInheritable Class Interview_answer
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Every property in these five classes returns the field declared just after it, and the
    ''' field's text equals the property name, so Interview_answer.Interview_answer_id yields
    ''' "Interview_answer_id".
    ''' </summary>
    Public Shared ReadOnly Property Interview_answer_id() As String
        Get
            Return m_Interview_answer_id
        End Get
    End Property
    Private Shared m_Interview_answer_id As String = "Interview_answer_id"

    Public Shared ReadOnly Property Interview_answer_value() As String
        Get
            Return m_Interview_answer_value
        End Get
    End Property
    Private Shared m_Interview_answer_value As String = "Interview_answer_value"

    Public Shared ReadOnly Property Memo() As String
        Get
            Return m_Memo
        End Get
    End Property
    Private Shared m_Memo As String = "Memo"

    ''' <summary>
    ''' Patient_no appears here and in Interview_sheet with the same text;
    ''' Interview_sheet_search_view uses Patient_id instead, which is a different string.
    ''' </summary>
    Public Shared ReadOnly Property Patient_no() As String
        Get
            Return m_Patient_no
        End Get
    End Property
    Private Shared m_Patient_no As String = "Patient_no"

    ''' <summary>
    ''' Interview_sheet_id, Interview_question_id and Interview_choice_id return exactly the same
    ''' text as the matching id properties of Interview_sheet, Interview_question and
    ''' Interview_choice, so code matching by name gets equal strings from either class.
    ''' </summary>
    Public Shared ReadOnly Property Interview_sheet_id() As String
        Get
            Return m_Interview_sheet_id
        End Get
    End Property
    Private Shared m_Interview_sheet_id As String = "Interview_sheet_id"

    Public Shared ReadOnly Property Interview_question_id() As String
        Get
            Return m_Interview_question_id
        End Get
    End Property
    Private Shared m_Interview_question_id As String = "Interview_question_id"

    Public Shared ReadOnly Property Interview_choice_id() As String
        Get
            Return m_Interview_choice_id
        End Get
    End Property
    Private Shared m_Interview_choice_id As String = "Interview_choice_id"

    ''' <summary>
    ''' Base_id appears in all five classes with the same text and sits just before the five audit
    ''' names in each.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state"

End Class

''' <summary>
''' Interview_choice holds 12 names; besides its own id it carries Interview_question_id, the same
''' string Interview_question returns for its id.
''' </summary>
Public NotInheritable Class Interview_choice
    Private Sub New()

    End Sub

    Public Shared ReadOnly Property Interview_choice_id() As String
        Get
            Return m_Interview_choice_id
        End Get
    End Property
    Private Shared m_Interview_choice_id As String = "Interview_choice_id"

    Public Shared ReadOnly Property Interview_choice_text() As String
        Get
            Return m_Interview_choice_text
        End Get
    End Property
    Private Shared m_Interview_choice_text As String = "Interview_choice_text"

    ''' <summary>
    ''' Interview_choice_seq and Interview_question_no are distinct strings even though each follows
    ''' its class's text name; neither class reuses the other's wording.
    ''' </summary>
    Public Shared ReadOnly Property Interview_choice_seq() As String
        Get
            Return m_Interview_choice_seq
        End Get
    End Property
    Private Shared m_Interview_choice_seq As String = "Interview_choice_seq"

    ''' <summary>
    ''' Hidden here and Interview_question.Hidden return the same text "Hidden", which differs from
    ''' the "Hidden_flag" string in Insurance_info.
    ''' </summary>
    Public Shared ReadOnly Property Hidden() As String
        Get
            Return m_Hidden
        End Get
    End Property
    Private Shared m_Hidden As String = "Hidden"

    ''' <summary>
    ''' With_memo is distinct from the Memo name in Interview_answer and Interview_sheet; the
    ''' strings differ by the With_ prefix.
    ''' </summary>
    Public Shared ReadOnly Property With_memo() As String
        Get
            Return m_With_memo
        End Get
    End Property
    Private Shared m_With_memo As String = "With_memo"

    Public Shared ReadOnly Property Interview_question_id() As String
        Get
            Return m_Interview_question_id
        End Get
    End Property
    Private Shared m_Interview_question_id As String = "Interview_question_id"

    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state"

End Class

''' <summary>
''' Interview_question holds 11 names and refers to no other interview id apart from its own.
''' </summary>
Public NotInheritable Class Interview_question
    Private Sub New()

    End Sub

    Public Shared ReadOnly Property Interview_question_id() As String
        Get
            Return m_Interview_question_id
        End Get
    End Property
    Private Shared m_Interview_question_id As String = "Interview_question_id"

    Public Shared ReadOnly Property Interview_question_text() As String
        Get
            Return m_Interview_question_text
        End Get
    End Property
    Private Shared m_Interview_question_text As String = "Interview_question_text"

    Public Shared ReadOnly Property Interview_question_no() As String
        Get
            Return m_Interview_question_no
        End Get
    End Property
    Private Shared m_Interview_question_no As String = "Interview_question_no"

    Public Shared ReadOnly Property Hidden() As String
        Get
            Return m_Hidden
        End Get
    End Property
    Private Shared m_Hidden As String = "Hidden"

    ''' <summary>
    ''' Selection_type exists only in this class; none of the other interview classes returns this
    ''' string.
    ''' </summary>
    Public Shared ReadOnly Property Selection_type() As String
        Get
            Return m_Selection_type
        End Get
    End Property
    Private Shared m_Selection_type As String = "Selection_type"

    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state"

End Class

''' <summary>
''' Interview_sheet holds 10 names, the fewest of the five classes; its Patient_no and Memo strings
''' match those in Interview_answer.
''' </summary>
Public NotInheritable Class Interview_sheet
    Private Sub New()

    End Sub

    Public Shared ReadOnly Property Interview_sheet_id() As String
        Get
            Return m_Interview_sheet_id
        End Get
    End Property
    Private Shared m_Interview_sheet_id As String = "Interview_sheet_id"

    Public Shared ReadOnly Property Patient_no() As String
        Get
            Return m_Patient_no
        End Get
    End Property
    Private Shared m_Patient_no As String = "Patient_no"

    ''' <summary>
    ''' Recording_date is also returned by Interview_sheet_search_view with the same text, each
    ''' class from its own field.
    ''' </summary>
    Public Shared ReadOnly Property Recording_date() As String
        Get
            Return m_Recording_date
        End Get
    End Property
    Private Shared m_Recording_date As String = "Recording_date"

    Public Shared ReadOnly Property Memo() As String
        Get
            Return m_Memo
        End Get
    End Property
    Private Shared m_Memo As String = "Memo"

    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state"

End Class

''' <summary>
''' Interview_sheet_search_view holds 11 names: it shares Interview_sheet_id, Recording_date,
''' Base_id and the audit names with Interview_sheet, adds Medical_no and Patient_name, and has no
''' Memo.
''' </summary>
Public NotInheritable Class Interview_sheet_search_view
    Private Sub New()

    End Sub

    Public Shared ReadOnly Property Interview_sheet_id() As String
        Get
            Return m_Interview_sheet_id
        End Get
    End Property
    Private Shared m_Interview_sheet_id As String = "Interview_sheet_id"

    ''' <summary>
    ''' Patient_id returns "Patient_id", not the "Patient_no" used by Interview_sheet and
    ''' Interview_answer, so the two names cannot be swapped for each other.
    ''' </summary>
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id"

    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property
    Private Shared m_Medical_no As String = "Medical_no"

    Public Shared ReadOnly Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
    End Property
    Private Shared m_Patient_name As String = "Patient_name"

    Public Shared ReadOnly Property Recording_date() As String
        Get
            Return m_Recording_date
        End Get
    End Property
    Private Shared m_Recording_date As String = "Recording_date"

    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"

    ''' <summary>
    ''' Data_state closes this class with the same audit tail every class shown ends with; add any
    ''' new name as a property and field pair before or after it.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
