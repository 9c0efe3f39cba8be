' Gives the Kwdidx_l1_27 table's column names as shared read-only properties, each returning its
' own name as a fixed string. The first three names are repeated unchanged in Kwdidx_l1_27_joken,
' which adds two more columns to them. Values are set once by private shared field initializers.
Namespace Columns
    ''' <summary>Kwdidx_l1_27テーブル</summary>
    Public NotInheritable Class Kwdidx_l1_27

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Kwd_prm_code1 and Kwd_prm_code2 are separate names that end in a digit. Neither one is
        ''' the plain "Kwd_prm_code" of Kwdidx_l1_17, so the properties cannot be swapped between
        ''' the classes.
        ''' </summary>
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
        ''' Base_id through Data_state give the same six common names that the other classes of this
        ''' namespace use. Changing one here does not change them elsewhere.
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
