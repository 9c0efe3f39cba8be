' Exposes a fixed group of names as shared constants whose values equal the property names, with
' no way to construct, inherit or reassign them. Its first six names all start with Ri_ and occur
' in no other class in this namespace, while Base_id through Data_state repeat the common trailing
' set.
Option Strict On

Namespace Columns
Public NotInheritable Class Rcpidx
    ''' <summary>
    ''' Each Ri_ string keeps the prefix in its value, so Rcpidx.Ri_grp_code returns "Ri_grp_code"
    ''' rather than "grp_code"; a lookup that strips the prefix will not match.
    ''' </summary>
    Private Shared m_Ri_own_bunsho As String = "Ri_own_bunsho"
    Private Shared m_Ri_bun_cnt As String = "Ri_bun_cnt"
    Private Shared m_Ri_setu_cnt As String = "Ri_setu_cnt"
    Private Shared m_Ri_prm_code As String = "Ri_prm_code"
    Private Shared m_Ri_oya_code As String = "Ri_oya_code"
    Private Shared m_Ri_grp_code As String = "Ri_grp_code"
    ''' <summary>
    ''' Identical text to Base_id and the following names in every class here that declares them.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private so the type is never instantiated; the shared fields are set by their initializers
    ''' before first use.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Ri_own_bunsho() As String
        Get
            Return m_Ri_own_bunsho
        End Get
    End Property

    Public Shared ReadOnly Property Ri_bun_cnt() As String
        Get
            Return m_Ri_bun_cnt
        End Get
    End Property

    Public Shared ReadOnly Property Ri_setu_cnt() As String
        Get
            Return m_Ri_setu_cnt
        End Get
    End Property

    Public Shared ReadOnly Property Ri_prm_code() As String
        Get
            Return m_Ri_prm_code
        End Get
    End Property

    Public Shared ReadOnly Property Ri_oya_code() As String
        Get
            Return m_Ri_oya_code
        End Get
    End Property

    Public Shared ReadOnly Property Ri_grp_code() As String
        Get
            Return m_Ri_grp_code
        End Get
    End Property

    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
