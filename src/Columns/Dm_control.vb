' Supplies the column names of the mailing control table as shared string properties backed by
' private shared fields initialized to matching text. The private constructor and NotInheritable
' class leave the type name as the only way to reach the members.
Namespace Columns
''' <summary>
''' DM発送管理のカラム値を提供します。
''' </summary>
Public NotInheritable Class Dm_control

#Region " Constructors "

    ''' <summary>
    ''' <c>Dm_control</c> クラスのインスタンスを初期化します。
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region " Column Names "

    ''' <summary>項目名</summary>
    Public Shared ReadOnly Property Dm_control_id As String
        Get
            Return m_Dm_control_id
        End Get
    End Property
    Public Shared ReadOnly Property Print_date As String
        Get
            Return m_Print_date
        End Get
    End Property
    ''' <summary>
    ''' Returns "Title"; apart from Dm_control_id and Print_date, the other names here are the same
    ''' six common strings found in every class of this namespace.
    ''' </summary>
    Public Shared ReadOnly Property Title As String
        Get
            Return m_Title
        End Get
    End Property
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

    ''' <summary>項目名</summary>
    Private Shared m_Dm_control_id As String = "Dm_control_id"
    ''' <summary>
    ''' The fields are never reassigned within the class, so the names they hold stay fixed after
    ''' the type is first used.
    ''' </summary>
    Private Shared m_Print_date As String = "Print_date"
    Private Shared m_Title As String = "Title"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

#End Region

End Class
End Namespace
