' Gives the Kwdidx_l1_17 table's column names as shared read-only properties, each returning its
' own name as a fixed string. The values live in private shared fields set by their initializers.
' Callers read them to build queries, and the class holds no other state.
Namespace Columns
    ''' <summary>Kwdidx_l1_17テーブル</summary>
    Public NotInheritable Class Kwdidx_l1_17

        ''' <summary>
        ''' A private constructor on a NotInheritable class keeps it a pure holder of shared names.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Kwd_wrd_code and the single Kwd_prm_code below form this table's key-like pair.
        ''' Kwdidx_l1_27 instead carries two numbered Kwd_prm_code columns.
        ''' </summary>
        Public Shared ReadOnly Property Kwd_wrd_code() As String
            Get
                Return m_Kwd_wrd_code
            End Get
        End Property
        Private Shared m_Kwd_wrd_code As String = "Kwd_wrd_code"

        Public Shared ReadOnly Property Kwd_prm_code() As String
            Get
                Return m_Kwd_prm_code
            End Get
        End Property
        Private Shared m_Kwd_prm_code As String = "Kwd_prm_code"

        ''' <summary>
        ''' "Kwd_bunsho_no" has the same text as in Kwdidx_l1_27 and Kwdidx_l1_27_joken, so the
        ''' three classes agree on this name.
        ''' </summary>
        Public Shared ReadOnly Property Kwd_bunsho_no() As String
            Get
                Return m_Kwd_bunsho_no
            End Get
        End Property
        Private Shared m_Kwd_bunsho_no As String = "Kwd_bunsho_no"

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
