' Holds the field-name strings of a symptom record layout as shared read-only properties backed by
' private shared literals equal to their names. After its own id it names Patient_id,
' Examination_month and Treatment_user_id, then the two Symptom_record names shared with
' Symptom_template, and then the Base_id to Data_state group. Because names are fixed strings, a
' member of one class can be used wherever the same string from another class is expected.
Namespace Columns
Public NotInheritable Class Symptoms
    ''' <summary>
    ''' Private constructor; only the shared members are usable.
    ''' </summary>
    Private Sub New()

    End Sub

    Private Shared m_Symptoms_id As String = "Symptoms_id"
    Public Shared ReadOnly Property Symptoms_id As String
        Get
            Return m_Symptoms_id
        End Get
    End Property

    Private Shared m_Patient_id As String = "Patient_id"
    Public Shared ReadOnly Property Patient_id As String
        Get
            Return m_Patient_id
        End Get
    End Property

    ''' <summary>
    ''' Returns "Examination_month"; no other class here has this name.
    ''' </summary>
    Private Shared m_Examination_month As String = "Examination_month"
    Public Shared ReadOnly Property Examination_month As String
        Get
            Return m_Examination_month
        End Get
    End Property

    ''' <summary>
    ''' Returns "Treatment_user_id", a different string from Create_user_id and Update_user_id
    ''' further down.
    ''' </summary>
    Private Shared m_Treatment_user_id As String = "Treatment_user_id"
    Public Shared ReadOnly Property Treatment_user_id As String
        Get
            Return m_Treatment_user_id
        End Get
    End Property

    ''' <summary>
    ''' Returns the same string as Symptom_template.Symptom_record_kbn; the next member likewise
    ''' matches Symptom_template.Symptom_record_value.
    ''' </summary>
    Private Shared m_Symptom_record_kbn As String = "Symptom_record_kbn"
    Public Shared ReadOnly Property Symptom_record_kbn As String
        Get
            Return m_Symptom_record_kbn
        End Get
    End Property

    Private Shared m_Symptom_record_value As String = "Symptom_record_value"
    Public Shared ReadOnly Property Symptom_record_value As String
        Get
            Return m_Symptom_record_value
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
