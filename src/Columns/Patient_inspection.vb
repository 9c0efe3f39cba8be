' Supplies the fixed name strings for a patient inspection record: its own id, the patient id, a
' medical-record id, an inspection id, an inspection date, a completion flag, remarks and the six
' audit entries. Each Shared ReadOnly property returns a private Shared field equal to its own
' identifier, so Completion_flag yields "Completion_flag". There are no instances, and the fields
' are set only by their initialisers.
Namespace Columns
''' <summary>
''' 患者検査
''' </summary>
Public NotInheritable Class Patient_inspection

    ''' <summary>
    ''' Private so New cannot be called; use the Shared properties directly.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>患者検査ID</summary>
    Public Shared ReadOnly Property Patient_inspection_id As String 
        Get
            Return  m_Patient_inspection_id
        End Get
    End Property
    Private Shared m_Patient_inspection_id As String = "Patient_inspection_id" 

    ''' <summary>患者ID</summary>
    Public Shared ReadOnly Property Patient_id As String 
        Get
            Return  m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id" 

    ''' <summary>診療録ID</summary>
    Public Shared ReadOnly Property Medicalrecord_id As String 
        Get
            Return  m_Medicalrecord_id
        End Get
    End Property
    ''' <summary>
    ''' Returns "Medicalrecord_id", written as one word with no underscore between "Medical" and
    ''' "record". Callers must match that spelling.
    ''' </summary>
    Private Shared m_Medicalrecord_id As String = "Medicalrecord_id" 

    ''' <summary>検査ID</summary>
    Public Shared ReadOnly Property Inspection_id As String 
        Get
            Return  m_Inspection_id
        End Get
    End Property
    ''' <summary>
    ''' Inspection_id is a separate key from Patient_inspection_id above. Each returns its own
    ''' distinct string.
    ''' </summary>
    Private Shared m_Inspection_id As String = "Inspection_id" 

    ''' <summary>検査日付</summary>
    Public Shared ReadOnly Property Inspection_date As String 
        Get
            Return  m_Inspection_date
        End Get
    End Property
    Private Shared m_Inspection_date As String = "Inspection_date" 

    ''' <summary>検査完了</summary>
    Public Shared ReadOnly Property Completion_flag As String 
        Get
            Return  m_Completion_flag
        End Get
    End Property
    ''' <summary>
    ''' Returns "Completion_flag". The class holds only the name and does not interpret any flag
    ''' value.
    ''' </summary>
    Private Shared m_Completion_flag As String = "Completion_flag" 

    ''' <summary>所見記入欄</summary>
    Public Shared ReadOnly Property Remarks As String 
        Get
            Return  m_Remarks
        End Get
    End Property
    ''' <summary>
    ''' Returns "Remarks". Infection_remarks in the search view is a different key.
    ''' </summary>
    Private Shared m_Remarks As String = "Remarks" 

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
    ''' Last entry of the shared audit block. As in every class here, the literal equals the
    ''' property name.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state" 

End Class
End Namespace
