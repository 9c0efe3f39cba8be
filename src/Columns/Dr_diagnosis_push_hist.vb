' Provides fixed name strings for Dr_diagnosis_push_hist via shared read-only getters over private
' shared fields, each initialized to the property name's own text. Its Dr_diagnosis_id yields
' "Dr_diagnosis_id", the same text as in Dr_diagnosis and Dr_diagnosis_line, while
' Dr_diagnosis_push_hist_id is a separate key.
Namespace Columns
Public NotInheritable Class Dr_diagnosis_push_hist
    Public Shared ReadOnly Property Dr_diagnosis_push_hist_id As String
        Get
            Return m_Dr_diagnosis_push_hist_id
        End Get
    End Property
    Private Shared m_Dr_diagnosis_push_hist_id As String = "Dr_diagnosis_push_hist_id" 'ドクター所見プッシュ履歴ID
    
    Public Shared ReadOnly Property Dr_diagnosis_id As String
        Get
            Return m_Dr_diagnosis_id
        End Get
    End Property
    Private Shared m_Dr_diagnosis_id As String = "Dr_diagnosis_id" 'ドクター所見ID
    
    ''' <summary>
    ''' Push_text appears in no other class of this namespace, so it has no shared key to match
    ''' against.
    ''' </summary>
    Public Shared ReadOnly Property Push_text As String
        Get
            Return m_Push_text
        End Get
    End Property
    Private Shared m_Push_text As String = "Push_text" 'プッシュテキスト
    
    ''' <summary>
    ''' Base_id and the keys below it return the same strings as the properties of those names in
    ''' the other classes here.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id" '紐付
    
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date" '作成日時
    
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id" '作成者ID
    
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date" '更新日時
    
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id" '更新者ID
    
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state" 'データステータス
    
    ''' <summary>
    ''' Private; outside code cannot create an instance of this shared-only type.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
