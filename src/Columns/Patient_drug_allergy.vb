' Supplies the fixed name strings for a patient drug-allergy record. Each Shared ReadOnly property
' returns a private Shared field holding its own identifier, such as "Drug_code". Besides its own
' id, patient id, drug code and input date, it has the same six audit entries as the other classes
' here. The private constructor leaves only the Shared members usable.
Namespace Columns
''' <summary>
''' 患者薬剤アレルギー
''' </summary>
Public NotInheritable Class Patient_drug_allergy

    ''' <summary>
    ''' Blocks New, so the class serves purely as a holder of Shared names.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>薬剤アレルギーID</summary>
    Public Shared ReadOnly Property Drug_allergy_id As String 
        Get
            Return  m_Drug_allergy_id
        End Get
    End Property
    ''' <summary>
    ''' Its own id key, "Drug_allergy_id". The food-allergy classes use "Food_allergy_id" instead.
    ''' </summary>
    Private Shared m_Drug_allergy_id As String = "Drug_allergy_id" 

    ''' <summary>患者ID</summary>
    Public Shared ReadOnly Property Patient_id As String 
        Get
            Return  m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id" 

    ''' <summary>薬剤コード</summary>
    Public Shared ReadOnly Property Drug_code As String 
        Get
            Return  m_Drug_code
        End Get
    End Property
    ''' <summary>
    ''' Returns "Drug_code". The class holds no list of drugs and does no checking; it only provides
    ''' the name.
    ''' </summary>
    Private Shared m_Drug_code As String = "Drug_code" 

    ''' <summary>入力日付</summary>
    Public Shared ReadOnly Property Input_date As String 
        Get
            Return  m_Input_date
        End Get
    End Property
    ''' <summary>
    ''' Returns "Input_date", which is a separate key from the audit entry Create_date further down.
    ''' </summary>
    Private Shared m_Input_date As String = "Input_date" 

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
    Private Shared m_Data_state As String = "Data_state" 

End Class
End Namespace
