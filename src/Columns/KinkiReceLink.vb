' Gives the KinkiReceLink table's column names as shared read-only properties. Each property
' returns its own name as a fixed string. The strings are stored in private shared fields set by
' their initializers, and callers use them when building or reading rows.
Namespace Columns
    ''' <summary>KinkiReceLinkテーブル</summary>
    Public NotInheritable Class KinkiReceLink

        ''' <summary>
        ''' Private constructor on a NotInheritable class: the members are used only in shared form.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' The Wrd_ prefix is part of the column text itself. The four leading names are returned
        ''' as Wrd_wrd_code, Wrd_name, Wrd_rece_code and Wrd_rece_matching, with nothing added or
        ''' removed.
        ''' </summary>
        Public Shared ReadOnly Property Wrd_wrd_code() As String
            Get
                Return m_Wrd_wrd_code
            End Get
        End Property
        Private Shared m_Wrd_wrd_code As String = "Wrd_wrd_code"

        Public Shared ReadOnly Property Wrd_name() As String
            Get
                Return m_Wrd_name
            End Get
        End Property
        Private Shared m_Wrd_name As String = "Wrd_name"

        Public Shared ReadOnly Property Wrd_rece_code() As String
            Get
                Return m_Wrd_rece_code
            End Get
        End Property
        Private Shared m_Wrd_rece_code As String = "Wrd_rece_code"

        Public Shared ReadOnly Property Wrd_rece_matching() As String
            Get
                Return m_Wrd_rece_matching
            End Get
        End Property
        Private Shared m_Wrd_rece_matching As String = "Wrd_rece_matching"

        ''' <summary>
        ''' Base_id through Data_state repeat, letter for letter, the six shared names found in the
        ''' other classes of this namespace.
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
