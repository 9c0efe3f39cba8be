' Supplies the field-name strings for another record type through read-only shared properties,
' each returning its own name verbatim. The class shares its structure with the other classes in
' Columns: a private constructor, NotInheritable, and a private shared field behind each getter
' that nothing reassigns.
Namespace Columns
Public NotInheritable Class Medicalrecord_template

    Private Sub New()

    End Sub

    Public Shared ReadOnly Property Template_id() As String
        Get
            Return m_Template_id
        End Get
    End Property

    Private Shared m_Template_id As String = "Template_id"

    ''' <summary>
    ''' Parent_template_id and Template_id are distinct strings. The class holds no link between
    ''' them; it only names both fields.
    ''' </summary>
    Public Shared ReadOnly Property Parent_template_id() As String
        Get
            Return m_Parent_template_id
        End Get
    End Property

    Private Shared m_Parent_template_id As String = "Parent_template_id"

    Public Shared ReadOnly Property Template_name() As String
        Get
            Return m_Template_name
        End Get
    End Property

    Private Shared m_Template_name As String = "Template_name"

    Public Shared ReadOnly Property File_id() As String
        Get
            Return m_File_id
        End Get
    End Property

    Private Shared m_File_id As String = "File_id"

    Public Shared ReadOnly Property Category() As String
        Get
            Return m_Category
        End Get
    End Property

    Private Shared m_Category As String = "Category"

    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property

    Private Shared m_Seq As String = "Seq"

    ''' <summary>
    ''' Overlay and Extra_path are single entries with no numbered variants. Their strings match the
    ''' property names exactly.
    ''' </summary>
    Public Shared ReadOnly Property Overlay() As String
        Get
            Return m_Overlay
        End Get
    End Property

    Private Shared m_Overlay As String = "Overlay"

    Public Shared ReadOnly Property Extra_path() As String
        Get
            Return m_Extra_path
        End Get
    End Property

    Private Shared m_Extra_path As String = "Extra_path"

    ''' <summary>
    ''' The closing block from Base_id to Data_state repeats, string for string, the one in
    ''' Medicalrecord_search_view.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    Private Shared m_Base_id As String = "Base_id"

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    Private Shared m_Create_date As String = "Create_date"

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Private Shared m_Create_user_id As String = "Create_user_id"

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    Private Shared m_Update_date As String = "Update_date"

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    Private Shared m_Update_user_id As String = "Update_user_id"

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property

    Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
