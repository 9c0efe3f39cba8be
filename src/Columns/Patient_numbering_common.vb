Namespace Columns
''' <summary>
''' Patient_numbering_common カラム定義クラス
''' </summary>
Public NotInheritable Class Patient_numbering_common

    ''' <summary>
    ''' The eight fields start with Patient_id and include no separate surrogate key column. The
    ''' rest are Medical_no and the shared audit columns.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Medical_no As String = "Medical_no"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' The private constructor and NotInheritable make this a holder of shared properties only.
    ''' </summary>
    Private Sub New()
    End Sub

    '患者ID
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    '診察券番号
    Public Shared ReadOnly Property Medical_no() As String
        Get
            ' Returns "Medical_no", the same literal that Patient_list_view and
            ' Patient_inspection_search_view return.
            Return m_Medical_no
        End Get
    End Property

    '拠点ID
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    '登録日時
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    '登録者ID
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    '更新日時
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    '更新者ID
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    'データ状態（0:初期値、1:削除）
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
