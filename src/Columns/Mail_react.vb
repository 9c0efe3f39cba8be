' Gives the Mail_react table's column names as shared read-only properties, each returning its own
' name as a fixed string. Every name here also appears in Mail_react_view with identical text, and
' that class adds five more names. Values come from private shared field initializers.
Namespace Columns
    ''' <summary>Mail_reactテーブル</summary>
    Public NotInheritable Class Mail_react

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Mail_react_id and Mail_control_id return the same strings as their counterparts in
        ''' Mail_react_view.
        ''' </summary>
        Public Shared ReadOnly Property Mail_react_id() As String
            Get
                Return m_Mail_react_id
            End Get
        End Property
        Private Shared m_Mail_react_id As String = "Mail_react_id"

        Public Shared ReadOnly Property Mail_control_id() As String
            Get
                Return m_Mail_control_id
            End Get
        End Property
        Private Shared m_Mail_control_id As String = "Mail_control_id"

        ''' <summary>
        ''' "Patient_id" has the same text as in Introduction and Mail_react_view.
        ''' </summary>
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"

        ''' <summary>
        ''' Send_state and Mail_react_kbn are returned exactly as named. Mail_react_view repeats
        ''' both with the same text, so code written against either class gets identical strings.
        ''' </summary>
        Public Shared ReadOnly Property Send_state() As String
            Get
                Return m_Send_state
            End Get
        End Property
        Private Shared m_Send_state As String = "Send_state"

        Public Shared ReadOnly Property Mail_react_kbn() As String
            Get
                Return m_Mail_react_kbn
            End Get
        End Property
        Private Shared m_Mail_react_kbn As String = "Mail_react_kbn"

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
