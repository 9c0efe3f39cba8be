' Gives the Mail_react_view column names as shared read-only properties, each returning its own
' name as a fixed string. It holds all eleven names of Mail_react with the same text, plus
' From_address, Subject, Body, Send_kbn and Send_date. A caller can therefore reuse Mail_react
' names when reading rows through this class. Values come from private shared field initializers.
Namespace Columns
    ''' <summary>Mail_react_viewテーブル</summary>
    Public NotInheritable Class Mail_react_view

        ''' <summary>
        ''' A private constructor on a NotInheritable class leaves only the shared members usable.
        ''' </summary>
        Private Sub New()
        End Sub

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
        ''' From_address through Send_date are the five names that Mail_react lacks. Code that reads
        ''' them must use this class, because Mail_react has no such properties.
        ''' </summary>
        Public Shared ReadOnly Property From_address() As String
            Get
                Return m_From_address
            End Get
        End Property
        Private Shared m_From_address As String = "From_address"

        Public Shared ReadOnly Property Subject() As String
            Get
                Return m_Subject
            End Get
        End Property
        Private Shared m_Subject As String = "Subject"

        Public Shared ReadOnly Property Body() As String
            Get
                Return m_Body
            End Get
        End Property
        Private Shared m_Body As String = "Body"

        ''' <summary>
        ''' Send_kbn here and Send_state further down are different strings. Both are present, so a
        ''' caller must use the one the query needs.
        ''' </summary>
        Public Shared ReadOnly Property Send_kbn() As String
            Get
                Return m_Send_kbn
            End Get
        End Property
        Private Shared m_Send_kbn As String = "Send_kbn"

        Public Shared ReadOnly Property Send_date() As String
            Get
                Return m_Send_date
            End Get
        End Property
        Private Shared m_Send_date As String = "Send_date"

        ''' <summary>
        ''' From Patient_id on, the names match Mail_react's remaining properties in the same order
        ''' and text.
        ''' </summary>
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"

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

        ''' <summary>
        ''' Data_state is the last name, the same as in every other column class here.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"


    End Class
End Namespace
