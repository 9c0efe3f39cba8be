' Holds the field-name strings of a symptom template layout as shared read-only properties, each
' returning a private shared literal equal to its name. Symptom_record_kbn and
' Symptom_record_value are also in Symptoms, with the same strings, and Seq matches Staff_job.Seq.
' The class cannot be instantiated, so the names are read through the class.
Namespace Columns
Public NotInheritable Class Symptom_template
    ''' <summary>
    ''' Private constructor; no instances exist.
    ''' </summary>
    Private Sub New()

    End Sub

    Private Shared m_Symptom_template_id As String = "Symptom_template_id"
    Public Shared ReadOnly Property Symptom_template_id As String
        Get
            Return m_Symptom_template_id
        End Get
    End Property

    Private Shared m_Symptom_template_name As String = "Symptom_template_name"
    Public Shared ReadOnly Property Symptom_template_name As String
        Get
            Return m_Symptom_template_name
        End Get
    End Property

    ''' <summary>
    ''' Returns "Symptom_record_kbn", identical to Symptoms.Symptom_record_kbn, so one string serves
    ''' both classes.
    ''' </summary>
    Private Shared m_Symptom_record_kbn As String = "Symptom_record_kbn"
    Public Shared ReadOnly Property Symptom_record_kbn As String
        Get
            Return m_Symptom_record_kbn
        End Get
    End Property

    ''' <summary>
    ''' Returns "Symptom_record_value", identical to the member of the same name in Symptoms.
    ''' </summary>
    Private Shared m_Symptom_record_value As String = "Symptom_record_value"
    Public Shared ReadOnly Property Symptom_record_value As String
        Get
            Return m_Symptom_record_value
        End Get
    End Property

    ''' <summary>
    ''' Returns "Seq", the same string as Staff_job.Seq; Templatemst_v6 instead has "Template_seq".
    ''' </summary>
    Private Shared m_Seq As String = "Seq"
    Public Shared ReadOnly Property Seq As String
        Get
            Return m_Seq
        End Get
    End Property

    Private Shared m_Base_id As String = "Base_id"
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property

    Private Shared m_Create_date As String = "Create_date"
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property

    Private Shared m_Create_user_id As String = "Create_user_id"
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Private Shared m_Update_date As String = "Update_date"
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property

    Private Shared m_Update_user_id As String = "Update_user_id"
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
