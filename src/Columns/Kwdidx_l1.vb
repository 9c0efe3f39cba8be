Namespace Columns
    ''' <summary>Kwdidx_l1テーブル</summary>
    Public NotInheritable Class Kwdidx_l1

        ''' <summary>
        ''' The private constructor prevents instances. Every member is Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Kwd_bunsho_no has the same text in Kwdidx_l1_27_joken_view, so the one string names that
        ''' field in both classes.
        ''' </summary>
        Public Shared ReadOnly Property Kwd_bunsho_no() As String
            Get
                Return m_Kwd_bunsho_no
            End Get
        End Property
        Private Shared m_Kwd_bunsho_no As String = "Kwd_bunsho_no"

        ''' <summary>
        ''' Kwd_kubun_code, Kwd_bunsetu_no, Kwd_occurs_no and Kwd_data occur only in this class
        ''' among the index classes.
        ''' </summary>
        Public Shared ReadOnly Property Kwd_kubun_code() As String
            Get
                Return m_Kwd_kubun_code
            End Get
        End Property
        ''' <summary>
        ''' The field's initializer runs before the getter can first be reached. Kwd_kubun_code
        ''' therefore returns "Kwd_kubun_code" from the very first read onward.
        ''' </summary>
        Private Shared m_Kwd_kubun_code As String = "Kwd_kubun_code"

        Public Shared ReadOnly Property Kwd_bunsetu_no() As String
            Get
                Return m_Kwd_bunsetu_no
            End Get
        End Property
        Private Shared m_Kwd_bunsetu_no As String = "Kwd_bunsetu_no"

        Public Shared ReadOnly Property Kwd_occurs_no() As String
            Get
                Return m_Kwd_occurs_no
            End Get
        End Property
        ''' <summary>
        ''' Kwd_bunsetu_no and Kwd_occurs_no end in _no, like Kwd_bunsho_no. Only the middle word
        ''' tells the three apart.
        ''' </summary>
        Private Shared m_Kwd_occurs_no As String = "Kwd_occurs_no"

        ''' <summary>
        ''' Kwd_prm_code and Kwd_wrd_code match the strings in Kwdidx_l1_17. Kwdidx_l1_27 instead
        ''' has Kwd_prm_code1 and Kwd_prm_code2.
        ''' </summary>
        Public Shared ReadOnly Property Kwd_prm_code() As String
            Get
                Return m_Kwd_prm_code
            End Get
        End Property
        Private Shared m_Kwd_prm_code As String = "Kwd_prm_code"

        Public Shared ReadOnly Property Kwd_wrd_code() As String
            Get
                Return m_Kwd_wrd_code
            End Get
        End Property
        ''' <summary>
        ''' Kwd_wrd_code and KinkiReceLink_view's Wrd_rece_code are different strings despite the
        ''' shared wrd part.
        ''' </summary>
        Private Shared m_Kwd_wrd_code As String = "Kwd_wrd_code"

        Public Shared ReadOnly Property Kwd_data() As String
            Get
                Return m_Kwd_data
            End Get
        End Property
        ''' <summary>
        ''' Kwd_data closes the Kwd_ names. All seven start with Kwd_, which sets them apart from
        ''' the audit names that follow.
        ''' </summary>
        Private Shared m_Kwd_data As String = "Kwd_data"

        ''' <summary>
        ''' The audit names from Base_id onward use the same strings as the other Kwdidx classes.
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
        ''' <summary>
        ''' Data_state, like the other audit names, is an unqualified string. The text itself does
        ''' not say which class it came from, so callers must keep that context.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"


    End Class
End Namespace
