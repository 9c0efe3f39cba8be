' Publishes fixed name strings for Drugallergy_yakutbl as shared read-only getters over private
' shared fields, each set to text equal to the property name. Allergy_num matches the same key in
' Drugallergy_smst and Drugallergy_yakutbl_view, and Base_id with the audit keys matches the other
' classes here.
Namespace Columns
Public NotInheritable Class Drugallergy_yakutbl
    Public Shared ReadOnly Property Allergy_num As String
        Get
            Return m_Allergy_num
        End Get
    End Property
    Private Shared m_Allergy_num As String = "Allergy_num" 'アレルギーList No
    
    ''' <summary>
    ''' Toroku_code has no same-named key in Drugs or in the view; Drugallergy_yakutbl_view exposes
    ''' Drug_code instead, and the two strings differ.
    ''' </summary>
    Public Shared ReadOnly Property Toroku_code As String
        Get
            Return m_Toroku_code
        End Get
    End Property
    Private Shared m_Toroku_code As String = "Toroku_code" '登録コード
    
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
    ''' Private; the class exists only for its shared getters.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
