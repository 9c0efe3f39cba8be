' Collects a fixed set of names as shared, read-only strings, each property returning text equal
' to its own name, so callers can name a field through a compiler-checked member rather than a
' typed literal. Nothing here is instantiated or changed: the private constructor blocks
' instances, the class cannot be inherited, and no property has a setter.
Option Strict On

Namespace Columns
Public NotInheritable Class Print_settings
    ''' <summary>
    ''' Every backing field holds its property's name without the m_ prefix, for example m_Font_size
    ''' holds "Font_size"; renaming a property without its string, or the reverse, breaks that
    ''' match.
    ''' </summary>
    Private Shared m_Print_settings_id As String = "Print_settings_id"
    Private Shared m_Print_app_kbn As String = "Print_app_kbn"
    Private Shared m_Font_size As String = "Font_size"
    Private Shared m_Grid_size_is_font_flag As String = "Grid_size_is_font_flag"
    Private Shared m_All_preview_flag As String = "All_preview_flag"
    ''' <summary>
    ''' These last six strings are identical to the ones of the same names in the other classes
    ''' here, so Print_settings.Base_id and Psychotropic_mst.Base_id both return "Base_id".
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Print_settings_id() As String
        Get
            Return m_Print_settings_id
        End Get
    End Property

    Public Shared ReadOnly Property Print_app_kbn() As String
        Get
            Return m_Print_app_kbn
        End Get
    End Property

    Public Shared ReadOnly Property Font_size() As String
        Get
            Return m_Font_size
        End Get
    End Property

    Public Shared ReadOnly Property Grid_size_is_font_flag() As String
        Get
            Return m_Grid_size_is_font_flag
        End Get
    End Property

    Public Shared ReadOnly Property All_preview_flag() As String
        Get
            Return m_All_preview_flag
        End Get
    End Property

    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
