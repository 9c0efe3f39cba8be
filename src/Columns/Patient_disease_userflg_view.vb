' Supplies the fixed name strings for a patient-disease view with a user flag and a modifier code.
' Each Shared ReadOnly property returns a private Shared field holding its own identifier, so
' Columns.Patient_disease_userflg_view.User_flg yields "User_flg". The disease entries share their
' text with Patient_disease_view, while User_flg and Modifier_code appear in no other class here.
' There is no instance state, and the fields are set only by their initialisers.
Namespace Columns
''' <summary>
''' 患者病名ビュー(検査オーダー組込用)
''' </summary>
Public NotInheritable Class Patient_disease_userflg_view

    ''' <summary>
    ''' The private constructor blocks instantiation, so callers reach the names only through the
    ''' class itself.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>患者病名ID</summary>
    Public Shared ReadOnly Property Patient_disease_id As String 
        Get
            Return  m_Patient_disease_id
        End Get
    End Property
    ''' <summary>
    ''' The key text matches the identically named entry in the other patient-disease classes, but
    ''' it is a separate field. Changing it here does not affect them.
    ''' </summary>
    Private Shared m_Patient_disease_id As String = "Patient_disease_id" 

    ''' <summary>患者ID</summary>
    Public Shared ReadOnly Property Patient_id As String 
        Get
            Return  m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id" 

    ''' <summary>開始日</summary>
    Public Shared ReadOnly Property Start_date As String 
        Get
            Return  m_Start_date
        End Get
    End Property
    Private Shared m_Start_date As String = "Start_date" 

    ''' <summary>終了日</summary>
    Public Shared ReadOnly Property End_date As String 
        Get
            Return  m_End_date
        End Get
    End Property
    Private Shared m_End_date As String = "End_date" 

    ''' <summary>主病フラグ</summary>
    Public Shared ReadOnly Property Syu_flag As String 
        Get
            Return  m_Syu_flag
        End Get
    End Property
    Private Shared m_Syu_flag As String = "Syu_flag" 

    ''' <summary>傷病名コード</summary>
    Public Shared ReadOnly Property Disease_code As String 
        Get
            Return  m_Disease_code
        End Get
    End Property
    Private Shared m_Disease_code As String = "Disease_code" 

    ''' <summary>患者病名名称</summary>
    Public Shared ReadOnly Property Patient_disease_name As String 
        Get
            Return  m_Patient_disease_name
        End Get
    End Property
    ''' <summary>
    ''' Here Patient_disease_name comes after Disease_code, whereas the search view lists it right
    ''' after Patient_name. Code that relies on member order rather than names would differ between
    ''' the classes.
    ''' </summary>
    Private Shared m_Patient_disease_name As String = "Patient_disease_name" 

    ''' <summary>特定対象区分</summary>
    Public Shared ReadOnly Property Tokuteitaisyo_kbn As String 
        Get
            Return  m_Tokuteitaisyo_kbn
        End Get
    End Property
    Private Shared m_Tokuteitaisyo_kbn As String = "Tokuteitaisyo_kbn" 

    ''' <summary>転帰区分</summary>
    Public Shared ReadOnly Property Tenki_kbn As String 
        Get
            Return  m_Tenki_kbn
        End Get
    End Property
    Private Shared m_Tenki_kbn As String = "Tenki_kbn" 

    ''' <summary>疑いフラグ</summary>
    Public Shared ReadOnly Property Utagai_flag As String 
        Get
            Return  m_Utagai_flag
        End Get
    End Property
    Private Shared m_Utagai_flag As String = "Utagai_flag" 

    ''' <summary>急性フラグ</summary>
    Public Shared ReadOnly Property Kyuusei_flag As String 
        Get
            Return  m_Kyuusei_flag
        End Get
    End Property
    Private Shared m_Kyuusei_flag As String = "Kyuusei_flag" 

    ''' <summary>拠点ID</summary>
    Public Shared ReadOnly Property Base_id As String 
        Get
            Return  m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id" 

    ''' <summary>作成日時</summary>
    Public Shared ReadOnly Property Create_date As String 
        Get
            Return  m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date" 

    ''' <summary>作成者ID</summary>
    Public Shared ReadOnly Property Create_user_id As String 
        Get
            Return  m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id" 

    ''' <summary>更新日時</summary>
    Public Shared ReadOnly Property Update_date As String 
        Get
            Return  m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date" 

    ''' <summary>更新者ID</summary>
    Public Shared ReadOnly Property Update_user_id As String 
        Get
            Return  m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id" 

    ''' <summary>データ状態</summary>
    Public Shared ReadOnly Property Data_state As String 
        Get
            Return  m_Data_state
        End Get
    End Property
    ''' <summary>
    ''' In this class Data_state is not the last entry; two extra keys follow the shared audit
    ''' block.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state" 

    ''' <summary>フラグ</summary>
    Public Shared ReadOnly Property User_flg As String 
        Get
            Return  m_User_flg
        End Get
    End Property
    ''' <summary>
    ''' Returns "User_flg", spelled with "flg" rather than the "_flag" suffix used by Syu_flag and
    ''' the other flags. Callers must use this exact spelling.
    ''' </summary>
    Private Shared m_User_flg As String = "User_flg" 

    ''' <summary>修飾子コード</summary>
    Public Shared ReadOnly Property Modifier_code As String 
        Get
            Return  m_Modifier_code
        End Get
    End Property
    ''' <summary>
    ''' Modifier_code exists only in this class among those shown. A caller switching from
    ''' Patient_disease_view has no equivalent key there.
    ''' </summary>
    Private Shared m_Modifier_code As String = "Modifier_code" 

End Class
End Namespace
