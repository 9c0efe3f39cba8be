' Holds a small set of names as shared, read-only strings equal to their property names, in a
' class that cannot be created or inherited. Besides its key it has two identifiers and the common
' trailing six names.
Option Strict On

Namespace Columns
Public NotInheritable Class Recommend
    Private Shared m_Recommend_id As String = "Recommend_id"
    ''' <summary>
    ''' Treatment_id and Recommend_treatment_id are two different strings; swapping them reads the
    ''' other field.
    ''' </summary>
    Private Shared m_Treatment_id As String = "Treatment_id"
    Private Shared m_Recommend_treatment_id As String = "Recommend_treatment_id"
    ''' <summary>
    ''' These six names equal those of the same names in every other class here that declares them.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private constructor: access is only through the type name, e.g. Recommend.Base_id returns
    ''' "Base_id".
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Recommend_id() As String
        Get
            Return m_Recommend_id
        End Get
    End Property

    Public Shared ReadOnly Property Treatment_id() As String
        Get
            Return m_Treatment_id
        End Get
    End Property

    Public Shared ReadOnly Property Recommend_treatment_id() As String
        Get
            Return m_Recommend_treatment_id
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
