Namespace Columns
''' <summary>
''' Holds the reservation status column names. It has a private constructor and is NotInheritable,
''' like the other column lists.
''' </summary>
Public NotInheritable Class Reservation_status
    ''' <summary>
    ''' The constructor is private and every member is Shared, so the class is never instantiated
    ''' and callers read names directly, for example Reservation_status.Seq.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' The key is Reservation_status_id, while Reservation_line_search_view calls its status column
    ''' Current_status_id. Joins must pair the two different names explicitly.
    ''' </summary>
    Private Shared m_Reservation_status_id As String = "Reservation_status_id"
    ''' <summary>
    ''' Each backing field holds the literal column text, which matches the field name without its
    ''' m_ prefix; the property of the same name returns it.
    ''' </summary>
    Private Shared m_Reservation_status_name As String = "Reservation_status_name"
    ''' <summary>
    ''' Back_color, Delete_flag, Seq, Expire_date and Status_change appear in no other list here.
    ''' </summary>
    Private Shared m_Back_color As String = "Back_color"
    ''' <summary>
    ''' Only the string value matters to callers that index rows or build queries by column name, so
    ''' editing the text here changes every lookup that uses the property.
    ''' </summary>
    Private Shared m_Delete_flag As String = "Delete_flag"
    Private Shared m_Seq As String = "Seq"
    Private Shared m_Expire_date As String = "Expire_date"
    Private Shared m_Status_change As String = "Status_change"
    ''' <summary>
    ''' Base_id through Data_state follow the same pattern: one Shared field per name, set when the
    ''' class is first used.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    ''' <summary>
    ''' Each property has only a Get that returns its Shared field, so callers cannot assign a name
    ''' through it and every caller in the process sees the same value.
    ''' </summary>
    Public Shared ReadOnly Property Reservation_status_id() As String
        Get
            Return m_Reservation_status_id
        End Get
    End Property
    Public Shared ReadOnly Property Reservation_status_name() As String
        Get
            Return m_Reservation_status_name
        End Get
    End Property
    Public Shared ReadOnly Property Back_color() As String
        Get
            Return m_Back_color
        End Get
    End Property
    Public Shared ReadOnly Property Delete_flag() As String
        Get
            Return m_Delete_flag
        End Get
    End Property
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
    Public Shared ReadOnly Property Expire_date() As String
        Get
            Return m_Expire_date
        End Get
    End Property
    Public Shared ReadOnly Property Status_change() As String
        Get
            Return m_Status_change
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
    ''' <summary>
    ''' Data_state is the last name in the list and is exposed the same way as the others.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
