' Holds the names used for one record shape as shared strings, each read-only property handing
' back text identical to its own name. The class serves only as a container for these constants:
' the private constructor and NotInheritable leave no way to create or extend it, and nothing
' assigns the fields after their initializers run.
Option Strict On

Namespace Columns
Public NotInheritable Class Psychotropic_mst
    Private Shared m_Psychotropic_mst_id As String = "Psychotropic_mst_id"
    Private Shared m_Yakka_code As String = "Yakka_code"
    Private Shared m_Drug_name As String = "Drug_name"
    Private Shared m_Psychotropic_kbn As String = "Psychotropic_kbn"
    ''' <summary>
    ''' Base_id through Data_state repeat, string for string, the trailing six names of the other
    ''' classes in this namespace.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private so that the class is never instantiated; every member is Shared and reached through
    ''' the type name, e.g. Columns.Psychotropic_mst.Drug_name returns "Drug_name".
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Psychotropic_mst_id() As String
        Get
            Return m_Psychotropic_mst_id
        End Get
    End Property

    Public Shared ReadOnly Property Yakka_code() As String
        Get
            Return m_Yakka_code
        End Get
    End Property

    Public Shared ReadOnly Property Drug_name() As String
        Get
            Return m_Drug_name
        End Get
    End Property

    Public Shared ReadOnly Property Psychotropic_kbn() As String
        Get
            Return m_Psychotropic_kbn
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
