Namespace Columns
''' <summary>
''' Column names of the reservation table. The class cannot be created or inherited.
''' </summary>
Public NotInheritable Class Reservation
    Private Sub New()
    End Sub
    
    ''' <summary>
    ''' Each getter returns its backing field unchanged. A caller gets the same String on every read
    ''' because no code in this class writes the field after its initializer.
    ''' </summary>
    Public Shared ReadOnly Property Reservation_id As String
        Get
            Return m_Reservation_id
        End Get
    End Property
    ''' <summary>
    ''' Reservation_line and Reservation_calendar_view use the same Reservation_id string, so one
    ''' name addresses the key in all three.
    ''' </summary>
    Private Shared m_Reservation_id As String = "Reservation_id"
    
    ''' <summary>
    ''' Patient_id, Reservation_date, Advertise_id, Cancel_reason, Remarks and
    ''' Online_reservation_memo also appear in Reservation_calendar_view with equal text, so either
    ''' class's property yields the same name for these columns.
    ''' </summary>
    Public Shared ReadOnly Property Patient_id As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id"
    
    Public Shared ReadOnly Property Reservation_date As String
        Get
            Return m_Reservation_date
        End Get
    End Property
    Private Shared m_Reservation_date As String = "Reservation_date"
    
    Public Shared ReadOnly Property Advertise_id As String
        Get
            Return m_Advertise_id
        End Get
    End Property
    Private Shared m_Advertise_id As String = "Advertise_id"
    
    Public Shared ReadOnly Property Cancel_reason As String
        Get
            Return m_Cancel_reason
        End Get
    End Property
    Private Shared m_Cancel_reason As String = "Cancel_reason"
    
    Public Shared ReadOnly Property Remarks As String
        Get
            Return m_Remarks
        End Get
    End Property
    Private Shared m_Remarks As String = "Remarks"
    
    ''' <summary>
    ''' Age is also listed in Reservation_calendar_view with the same string.
    ''' </summary>
    Public Shared ReadOnly Property Age As String
        Get
            Return m_Age
        End Get
    End Property
    ''' <summary>
    ''' Age is declared here, while Birth_date, which sits next to Age in Reservation_calendar_view,
    ''' has no entry in this class.
    ''' </summary>
    Private Shared m_Age As String = "Age"
    
    Public Shared ReadOnly Property Online_reservation_memo As String
        Get
            Return m_Online_reservation_memo
        End Get
    End Property
    Private Shared m_Online_reservation_memo As String = "Online_reservation_memo"
    
    ''' <summary>
    ''' Send_mail_flag and Next_reserve_force_treatment_flag have no entry in
    ''' Reservation_calendar_view. The view's names cannot reach these two columns.
    ''' </summary>
    Public Shared ReadOnly Property Send_mail_flag As String
        Get
            Return m_Send_mail_flag
        End Get
    End Property
    Private Shared m_Send_mail_flag As String = "Send_mail_flag"
    
    Public Shared ReadOnly Property Next_reserve_force_treatment_flag As String
        Get
            Return m_Next_reserve_force_treatment_flag
        End Get
    End Property
    ''' <summary>
    ''' The text matches the property name character for character, as every pair in this class
    ''' does. Code that builds this name from parts has to reproduce every underscore to get a
    ''' match.
    ''' </summary>
    Private Shared m_Next_reserve_force_treatment_flag As String = "Next_reserve_force_treatment_flag"
    
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    ''' <summary>
    ''' Base_id and the five audit names below have the same text as the members of those names in
    ''' Report_template, Reservation_layout, Reservation_layout_item and Reservation_calendar_view.
    ''' </summary>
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
    Private Shared m_Data_state As String = "Data_state"
End Class
End Namespace
