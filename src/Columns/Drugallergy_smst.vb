' Offers fixed name strings for Drugallergy_smst through shared getters, each returning a private
' shared field initialized to the property name. Allergy_num and Allergy_name produce the same
' text as in Drugallergy_yakutbl_view, and Allergy_num also matches Drugallergy_yakutbl, so one
' Allergy_num value can be looked up under the same key in all three.
Namespace Columns
Public NotInheritable Class Drugallergy_smst
    Public Shared ReadOnly Property Allergy_num As String
        Get
            Return m_Allergy_num
        End Get
    End Property
    Private Shared m_Allergy_num As String = "Allergy_num" 'アレルギーList No
    
    Public Shared ReadOnly Property Allergy_name As String
        Get
            Return m_Allergy_name
        End Get
    End Property
    Private Shared m_Allergy_name As String = "Allergy_name" 'アレルギー名
    
    ''' <summary>
    ''' Allergy_key is a separate key from Allergy_num; the code gives no relation between their
    ''' values.
    ''' </summary>
    Public Shared ReadOnly Property Allergy_key As String
        Get
            Return m_Allergy_key
        End Get
    End Property
    Private Shared m_Allergy_key As String = "Allergy_key" 'アレルギーキー
    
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
    ''' Private; with only Shared members, outside code has no way and no need to create an
    ''' instance.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
