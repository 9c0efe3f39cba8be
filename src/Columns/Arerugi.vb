' Exposes eleven string identifiers as shared read-only properties, each returning text equal to
' the property name. Code, Name, Shoku_Flg, FoodCode and FoodName lead, followed by the six
' identifiers every class here ends with.
Namespace Columns
Public NotInheritable Class Arerugi
    ''' <summary>
    ''' Private constructor: no instance is ever needed, since every member is Shared.
    ''' </summary>
    Private Sub New()
    End Sub
    Private Shared m_Code As String = "Code"
    Private Shared m_Name As String = "Name"
    ''' <summary>
    ''' Case is kept exactly: Shoku_Flg returns "Shoku_Flg" with a capital F, while New_flg in
    ''' another class here is lower case, so a case-sensitive match must copy each spelling as
    ''' written.
    ''' </summary>
    Private Shared m_Shoku_Flg As String = "Shoku_Flg"
    ''' <summary>
    ''' FoodCode and FoodName use no underscore, unlike the other multi-word identifiers in this
    ''' class, and the returned text follows that form.
    ''' </summary>
    Private Shared m_FoodCode As String = "FoodCode"
    Private Shared m_FoodName As String = "FoodName"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"


    Public Shared ReadOnly Property Code() As String
        Get
            Return m_Code
        End Get
    End Property

    Public Shared ReadOnly Property Name() As String
        Get
            Return m_Name
        End Get
    End Property

    Public Shared ReadOnly Property Shoku_Flg() As String
        Get
            Return m_Shoku_Flg
        End Get
    End Property

    Public Shared ReadOnly Property FoodCode() As String
        Get
            Return m_FoodCode
        End Get
    End Property

    Public Shared ReadOnly Property FoodName() As String
        Get
            Return m_FoodName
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
