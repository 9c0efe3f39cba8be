' Exposes eleven name strings through shared read-only properties, each backed by a private shared
' field holding the property's own name. Its set differs from Revolt1_user: it has group id and
' group name members and unnumbered Master_code and Master_name members, and it ends with the same
' Create_date to Data_state names as the other classes.
Namespace Columns
    Public NotInheritable Class Revolt2_user

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Revolt2_user_id() As String
            Get
                Return m_Revolt2_user_id
            End Get
        End Property
        Private Shared m_Revolt2_user_id As String = "Revolt2_user_id"

        ''' <summary>
        ''' Revolt2_user_group_id and Revolt2_user_group_name form an id and name pair, each with
        ''' its own text under the shared "Revolt2_user" prefix.
        ''' </summary>
        Public Shared ReadOnly Property Revolt2_user_group_id() As String
            Get
                Return m_Revolt2_user_group_id
            End Get
        End Property
        Private Shared m_Revolt2_user_group_id As String = "Revolt2_user_group_id"

        Public Shared ReadOnly Property Revolt2_user_group_name() As String
            Get
                Return m_Revolt2_user_group_name
            End Get
        End Property
        Private Shared m_Revolt2_user_group_name As String = "Revolt2_user_group_name"

        Public Shared ReadOnly Property Master_code() As String
            Get
                Return m_Master_code
            End Get
        End Property
        Private Shared m_Master_code As String = "Master_code"

        Public Shared ReadOnly Property Master_name() As String
            Get
                Return m_Master_name
            End Get
        End Property
        Private Shared m_Master_name As String = "Master_name"

        ''' <summary>
        ''' Santeikanousuu must be used exactly as spelt; no other class here returns this text.
        ''' </summary>
        Public Shared ReadOnly Property Santeikanousuu() As String
            Get
                Return m_Santeikanousuu
            End Get
        End Property
        Private Shared m_Santeikanousuu As String = "Santeikanousuu"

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
        ''' As elsewhere, the runtime fills this field before the first shared access, so Data_state
        ''' never returns Nothing even though the field is declared after the property.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"
    End Class
End Namespace
