' Gives the Kwdidx_l1_27_joken table's column names as shared read-only properties, each returning
' its own name as a fixed string. Its first three names match Kwdidx_l1_27 exactly, and it adds
' Jokenflag and Bunsho before the common audit names. All values come from private shared field
' initializers.
Namespace Columns
    ''' <summary>Kwdidx_l1_27_jokenテーブル</summary>
    Public NotInheritable Class Kwdidx_l1_27_joken

        ''' <summary>
        ''' Private constructor on a NotInheritable class: no instances and no subclasses.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Kwd_prm_code1() As String
            Get
                Return m_Kwd_prm_code1
            End Get
        End Property
        Private Shared m_Kwd_prm_code1 As String = "Kwd_prm_code1"

        Public Shared ReadOnly Property Kwd_prm_code2() As String
            Get
                Return m_Kwd_prm_code2
            End Get
        End Property
        Private Shared m_Kwd_prm_code2 As String = "Kwd_prm_code2"

        Public Shared ReadOnly Property Kwd_bunsho_no() As String
            Get
                Return m_Kwd_bunsho_no
            End Get
        End Property
        Private Shared m_Kwd_bunsho_no As String = "Kwd_bunsho_no"

        ''' <summary>
        ''' "Jokenflag" is one of the two names this class has beyond Kwdidx_l1_27. It is a plain
        ''' string, and this class places no rule on the column's values.
        ''' </summary>
        Public Shared ReadOnly Property Jokenflag() As String
            Get
                Return m_Jokenflag
            End Get
        End Property
        Private Shared m_Jokenflag As String = "Jokenflag"

        ''' <summary>
        ''' "Bunsho" is a separate name from "Kwd_bunsho_no" above. Both exist in this class, so a
        ''' caller must choose the one that fits the query.
        ''' </summary>
        Public Shared ReadOnly Property Bunsho() As String
            Get
                Return m_Bunsho
            End Get
        End Property
        Private Shared m_Bunsho As String = "Bunsho"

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
        ''' Data_state ends the six common names shared with the other column classes.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"


    End Class
End Namespace
