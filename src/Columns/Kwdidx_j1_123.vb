' Gives the Kwdidx_j1_123 table's column names as shared read-only properties. Each one returns
' its own name as a fixed string held in a private shared field. Besides the six common names, the
' class has only two columns of its own.
Namespace Columns
    ''' <summary>Kwdidx_j1_123テーブル</summary>
    Public NotInheritable Class Kwdidx_j1_123

        Private Sub New()
        End Sub

        ''' <summary>
        ''' "Kwd_wrd_code" has the same text as the property of that name in Kwdidx_l1_17. A join
        ''' written with either class produces the same column name.
        ''' </summary>
        Public Shared ReadOnly Property Kwd_wrd_code() As String
            Get
                Return m_Kwd_wrd_code
            End Get
        End Property
        Private Shared m_Kwd_wrd_code As String = "Kwd_wrd_code"

        ''' <summary>
        ''' "Bun_no" is a different string from the "Kwd_bunsho_no" used by the Kwdidx_l1 classes.
        ''' Code that handles both tables must use each class's own property and not assume one
        ''' shared name.
        ''' </summary>
        Public Shared ReadOnly Property Bun_no() As String
            Get
                Return m_Bun_no
            End Get
        End Property
        Private Shared m_Bun_no As String = "Bun_no"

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
