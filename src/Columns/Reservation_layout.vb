Namespace Columns
''' <summary>
''' Column names of the reservation layout table. Reservation_layout_item uses the same
''' Reservation_layout_id string to name its layout.
''' </summary>
Public NotInheritable Class Reservation_layout
    ''' <summary>
    ''' The private constructor blocks instances, so each name is read through the class, as
    ''' Reservation_layout.Fixed_layout.
    ''' </summary>
    Private Sub New()
    End Sub
    
    ''' <summary>
    ''' Reservation_layout_item repeats this text in a field of its own. Renaming it here alone
    ''' would leave the two strings unequal.
    ''' </summary>
    Public Shared ReadOnly Property Reservation_layout_id As String
        Get
            Return m_Reservation_layout_id
        End Get
    End Property
    Private Shared m_Reservation_layout_id As String = "Reservation_layout_id"
    
    Public Shared ReadOnly Property Reservation_layout_name As String
        Get
            Return m_Reservation_layout_name
        End Get
    End Property
    ''' <summary>
    ''' Reservation_layout_name follows the same id-then-name order as Report_template_id and
    ''' Report_template_name in Report_template.
    ''' </summary>
    Private Shared m_Reservation_layout_name As String = "Reservation_layout_name"
    
    ''' <summary>
    ''' Seq uses the same string as in Report_template.
    ''' </summary>
    Public Shared ReadOnly Property Seq As String
        Get
            Return m_Seq
        End Get
    End Property
    Private Shared m_Seq As String = "Seq"
    
    ''' <summary>
    ''' Expire_date and Fixed_layout appear in no other class here.
    ''' </summary>
    Public Shared ReadOnly Property Expire_date As String
        Get
            Return m_Expire_date
        End Get
    End Property
    Private Shared m_Expire_date As String = "Expire_date"
    
    Public Shared ReadOnly Property Fixed_layout As String
        Get
            Return m_Fixed_layout
        End Get
    End Property
    Private Shared m_Fixed_layout As String = "Fixed_layout"
    
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    ''' <summary>
    ''' Base_id and the audit names below match, text for text, those in every other class here.
    ''' Each class still holds its own copy of each string.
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
