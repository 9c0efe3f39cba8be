' Supplies the field-name strings for a note-like record through read-only shared properties, each
' returning its own name verbatim from a private shared field. The class cannot be created or
' inherited, so callers reach the values only through the type name.
Namespace Columns
Public NotInheritable Class Memo

    Private Sub New()

    End Sub

    Public Shared ReadOnly Property Memo_id() As String
        Get
            Return m_Memo_id
        End Get
    End Property

    Private Shared m_Memo_id As String = "Memo_id"

    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    Private Shared m_Patient_id As String = "Patient_id"

    ''' <summary>
    ''' This property carries the same name as its class, so from outside it is reached as
    ''' Memo.Memo, or Columns.Memo.Memo where the name is ambiguous. The value is the text "Memo".
    ''' </summary>
    Public Shared ReadOnly Property Memo() As String
        Get
            Return m_Memo
        End Get
    End Property

    Private Shared m_Memo As String = "Memo"

    ''' <summary>
    ''' Memo_text is a separate entry from Memo. The two strings differ only by the _text suffix.
    ''' </summary>
    Public Shared ReadOnly Property Memo_text() As String
        Get
            Return m_Memo_text
        End Get
    End Property

    Private Shared m_Memo_text As String = "Memo_text"

    ''' <summary>
    ''' The audit block beginning at Base_id matches the one in Medicalrecord_search_view and
    ''' Medicalrecord_template string for string.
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
End Namespace
