' Provides fixed name strings for Dosage_free through shared read-only getters over private shared
' fields, each initialized to the property's own name. Medical_code and Name carry the same text
' as in Dosage, so these keys match across both classes, while Count returns "Count", not the
' "Kaisu" returned by Dosage_view and Dosage_kaisu_view.
Namespace Columns
Public NotInheritable Class Dosage_free
    Public Shared ReadOnly Property Dosage_free_id As String
        Get
            Return m_Dosage_free_id
        End Get
    End Property
    Private Shared m_Dosage_free_id As String = "Dosage_free_id" '自由用量ID
    
    Public Shared ReadOnly Property Medical_code As String
        Get
            Return m_Medical_code
        End Get
    End Property
    Private Shared m_Medical_code As String = "Medical_code" '医事コード
    
    Public Shared ReadOnly Property Name As String
        Get
            Return m_Name
        End Get
    End Property
    Private Shared m_Name As String = "Name" '用量名
    
    ''' <summary>
    ''' A consumer that reads with Dosage_view.Kaisu will not match this key, since "Count" and
    ''' "Kaisu" are different strings.
    ''' </summary>
    Public Shared ReadOnly Property Count As String
        Get
            Return m_Count
        End Get
    End Property
    Private Shared m_Count As String = "Count" '使用回数
    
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
    ''' Private; the class holds only shared getters and is not meant to be instantiated from
    ''' outside.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
