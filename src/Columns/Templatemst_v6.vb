' Holds the field-name strings of a template layout as shared read-only properties, each backed by
' a private shared literal equal to its name. Template_code, Template_seq and Template_name lead,
' then two image numbers and Clinic_kb, then the Base_id to Data_state group. The class cannot be
' instantiated, so names are read through the class.
Namespace Columns
Public NotInheritable Class Templatemst_v6
    ''' <summary>
    ''' Private constructor; members are shared only.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Returns "Template_code", a different string from the "Template_id" exposed by
    ''' Staff_use_template.
    ''' </summary>
    Private Shared m_Template_code As String = "Template_code"
    Public Shared ReadOnly Property Template_code As String
        Get
            Return m_Template_code
        End Get
    End Property

    ''' <summary>
    ''' Returns "Template_seq", not the plain "Seq" used by Staff_job and Symptom_template.
    ''' </summary>
    Private Shared m_Template_seq As String = "Template_seq"
    Public Shared ReadOnly Property Template_seq As String
        Get
            Return m_Template_seq
        End Get
    End Property

    Private Shared m_Template_name As String = "Template_name"
    Public Shared ReadOnly Property Template_name As String
        Get
            Return m_Template_name
        End Get
    End Property

    ''' <summary>
    ''' Jpg_image_no and Pnp_image_no are separate strings and differ only in their first word.
    ''' </summary>
    Private Shared m_Jpg_image_no As String = "Jpg_image_no"
    Public Shared ReadOnly Property Jpg_image_no As String
        Get
            Return m_Jpg_image_no
        End Get
    End Property

    Private Shared m_Pnp_image_no As String = "Pnp_image_no"
    Public Shared ReadOnly Property Pnp_image_no As String
        Get
            Return m_Pnp_image_no
        End Get
    End Property

    ''' <summary>
    ''' Returns "Clinic_kb", ending in _kb rather than the _kbn of Tax_kbn and others, exactly as
    ''' written.
    ''' </summary>
    Private Shared m_Clinic_kb As String = "Clinic_kb"
    Public Shared ReadOnly Property Clinic_kb As String
        Get
            Return m_Clinic_kb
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
