' Supplies fixed name strings for Dr_diagnosis through shared getters, each returning a private
' shared field initialized to text equal to the property name. Dr_diagnosis_id is the key this
' class shares with Dr_diagnosis_line and Dr_diagnosis_push_hist, which both expose the same
' "Dr_diagnosis_id" text, so a value read under it in one can be matched against the others.
' Reading a getter needs no instance and no prior call.
Namespace Columns
Public NotInheritable Class Dr_diagnosis
    Public Shared ReadOnly Property Dr_diagnosis_id As String
        Get
            Return m_Dr_diagnosis_id
        End Get
    End Property
    Private Shared m_Dr_diagnosis_id As String = "Dr_diagnosis_id" 'ドクター所見ID
    
    Public Shared ReadOnly Property Patient_id As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id" '患者ID
    
    ''' <summary>
    ''' Title returns the same "Title" text as Dm_react_view.Title.
    ''' </summary>
    Public Shared ReadOnly Property Title As String
        Get
            Return m_Title
        End Get
    End Property
    Private Shared m_Title As String = "Title" 'タイトル
    
    ''' <summary>
    ''' Disp_date and Disp_flag are independent keys sharing a prefix; exact string comparison keeps
    ''' them apart.
    ''' </summary>
    Public Shared ReadOnly Property Disp_date As String
        Get
            Return m_Disp_date
        End Get
    End Property
    Private Shared m_Disp_date As String = "Disp_date" '日付
    
    Public Shared ReadOnly Property Disp_flag As String
        Get
            Return m_Disp_flag
        End Get
    End Property
    Private Shared m_Disp_flag As String = "Disp_flag" '表示フラグ
    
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
    ''' Not constructible from outside; the type serves as a holder for its shared getters.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
