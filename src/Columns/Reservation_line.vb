' Supplies the name strings for reservation line records in the same shape as Report: a sealed
' class with a private constructor and shared read-only properties. Each property returns a
' private shared field initialized to text equal to the property name. Nothing here computes,
' validates or caches beyond those initializers, so reading a property always returns the same
' string. The trailing six names repeat Report's last six with identical text, while the earlier
' ones appear only in this class.
Namespace Columns
''' <summary>
''' Cannot be inherited or instantiated; consumers read only its Shared properties.
''' </summary>
Public NotInheritable Class Reservation_line
    ''' <summary>
    ''' Private to block construction, since the type carries no instance members.
    ''' </summary>
    Private Sub New()
    End Sub
    
    ''' <summary>
    ''' Each property returns its backing field unchanged. A caller comparing a name with a literal
    ''' such as "Reservation_line_id" gets a match because the field text and the property name are
    ''' kept identical.
    ''' </summary>
    Public Shared ReadOnly Property Reservation_line_id As String
        Get
            Return m_Reservation_line_id
        End Get
    End Property
    Private Shared m_Reservation_line_id As String = "Reservation_line_id"
    
    ''' <summary>
    ''' Reservation_id is a different string from Reservation_line_id above, so code that selects by
    ''' one will not find values stored under the other.
    ''' </summary>
    Public Shared ReadOnly Property Reservation_id As String
        Get
            Return m_Reservation_id
        End Get
    End Property
    Private Shared m_Reservation_id As String = "Reservation_id"
    
    Public Shared ReadOnly Property Reservation_date As String
        Get
            Return m_Reservation_date
        End Get
    End Property
    Private Shared m_Reservation_date As String = "Reservation_date"
    
    ''' <summary>
    ''' Medical_item_kbn, like Course_account_kbn below, keeps the kbn suffix verbatim in the
    ''' returned text.
    ''' </summary>
    Public Shared ReadOnly Property Medical_item_kbn As String
        Get
            Return m_Medical_item_kbn
        End Get
    End Property
    Private Shared m_Medical_item_kbn As String = "Medical_item_kbn"
    
    Public Shared ReadOnly Property Treatment_id As String
        Get
            Return m_Treatment_id
        End Get
    End Property
    Private Shared m_Treatment_id As String = "Treatment_id"
    
    Public Shared ReadOnly Property Course_id As String
        Get
            Return m_Course_id
        End Get
    End Property
    Private Shared m_Course_id As String = "Course_id"
    
    Public Shared ReadOnly Property Actions_id As String
        Get
            Return m_Actions_id
        End Get
    End Property
    Private Shared m_Actions_id As String = "Actions_id"
    
    Public Shared ReadOnly Property Room_id As String
        Get
            Return m_Room_id
        End Get
    End Property
    Private Shared m_Room_id As String = "Room_id"
    
    Public Shared ReadOnly Property Treatment_staff_id As String
        Get
            Return m_Treatment_staff_id
        End Get
    End Property
    Private Shared m_Treatment_staff_id As String = "Treatment_staff_id"
    
    ''' <summary>
    ''' Start_time, End_time, Treatment_start_time and Treatment_end_time are four different
    ''' strings. Each property returns only its own, so choose by the exact name.
    ''' </summary>
    Public Shared ReadOnly Property Start_time As String
        Get
            Return m_Start_time
        End Get
    End Property
    Private Shared m_Start_time As String = "Start_time"
    
    Public Shared ReadOnly Property End_time As String
        Get
            Return m_End_time
        End Get
    End Property
    Private Shared m_End_time As String = "End_time"
    
    ''' <summary>
    ''' Cancel_flag and Cancel_date are independent names, and nothing in this class ties one to the
    ''' other.
    ''' </summary>
    Public Shared ReadOnly Property Cancel_flag As String
        Get
            Return m_Cancel_flag
        End Get
    End Property
    Private Shared m_Cancel_flag As String = "Cancel_flag"
    
    Public Shared ReadOnly Property Cancel_date As String
        Get
            Return m_Cancel_date
        End Get
    End Property
    Private Shared m_Cancel_date As String = "Cancel_date"
    
    Public Shared ReadOnly Property Current_status_id As String
        Get
            Return m_Current_status_id
        End Get
    End Property
    Private Shared m_Current_status_id As String = "Current_status_id"
    
    ''' <summary>
    ''' Accept_time and Accept_time2 (below) differ only by the trailing digit, and each getter
    ''' returns its own text. For example, Accept_time2 returns "Accept_time2", never "Accept_time".
    ''' </summary>
    Public Shared ReadOnly Property Accept_time As String
        Get
            Return m_Accept_time
        End Get
    End Property
    Private Shared m_Accept_time As String = "Accept_time"
    
    Public Shared ReadOnly Property Accept_seq As String
        Get
            Return m_Accept_seq
        End Get
    End Property
    Private Shared m_Accept_seq As String = "Accept_seq"
    
    Public Shared ReadOnly Property Course_account_kbn As String
        Get
            Return m_Course_account_kbn
        End Get
    End Property
    Private Shared m_Course_account_kbn As String = "Course_account_kbn"
    
    Public Shared ReadOnly Property Update_flag As String
        Get
            Return m_Update_flag
        End Get
    End Property
    Private Shared m_Update_flag As String = "Update_flag"
    
    Public Shared ReadOnly Property Treatment_start_time As String
        Get
            Return m_Treatment_start_time
        End Get
    End Property
    Private Shared m_Treatment_start_time As String = "Treatment_start_time"
    
    Public Shared ReadOnly Property Treatment_end_time As String
        Get
            Return m_Treatment_end_time
        End Get
    End Property
    Private Shared m_Treatment_end_time As String = "Treatment_end_time"
    
    Public Shared ReadOnly Property Account_time As String
        Get
            Return m_Account_time
        End Get
    End Property
    Private Shared m_Account_time As String = "Account_time"
    
    Public Shared ReadOnly Property Online_reservation_id As String
        Get
            Return m_Online_reservation_id
        End Get
    End Property
    Private Shared m_Online_reservation_id As String = "Online_reservation_id"
    
    Public Shared ReadOnly Property Online_reservation_check_flag As String
        Get
            Return m_Online_reservation_check_flag
        End Get
    End Property
    Private Shared m_Online_reservation_check_flag As String = "Online_reservation_check_flag"
    
    Public Shared ReadOnly Property Comment As String
        Get
            Return m_Comment
        End Get
    End Property
    Private Shared m_Comment As String = "Comment"
    
    Public Shared ReadOnly Property Accept_time2 As String
        Get
            Return m_Accept_time2
        End Get
    End Property
    Private Shared m_Accept_time2 As String = "Accept_time2"
    
    ''' <summary>
    ''' Base_id through Data_state return the same text as Report's properties of the same names.
    ''' Changing one class's initializer alone would make the two disagree.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"
    
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"
    
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"
    
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"
    
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"
    
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property
    ''' <summary>
    ''' The last backing field; like the others, it is written only by its initializer inside this
    ''' class.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state"
End Class
End Namespace
