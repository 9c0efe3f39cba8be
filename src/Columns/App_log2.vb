' Holds twenty-one string identifiers, each exposed by a shared read-only property whose returned
' text equals the property name. The first three values match those in App_log exactly, and
' Patient_id follows them. Nine numbered Check values and two Updatepatient values then precede
' the six trailing identifiers shared with the other classes. No member takes input or keeps
' per-call state, so every read of a given property yields the same string.
Namespace Columns
Public NotInheritable Class App_log2
    ''' <summary>
    ''' Not constructible from outside; all members are Shared.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' App_log_id keeps the App_log spelling rather than App_log2, so a lookup with this value
    ''' cannot tell the two classes apart by the text.
    ''' </summary>
    Private Shared m_App_log_id As String = "App_log_id"
    Private Shared m_App_kbn As String = "App_kbn"
    Private Shared m_App_function_kbn As String = "App_function_kbn"
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' The numbered identifiers run from Check_1 to Check_9 with none skipped; a tenth would need
    ''' its own field and property, since nothing here builds names from an index.
    ''' </summary>
    Private Shared m_Check_1 As String = "Check_1"
    Private Shared m_Check_2 As String = "Check_2"
    Private Shared m_Check_3 As String = "Check_3"
    Private Shared m_Check_4 As String = "Check_4"
    Private Shared m_Check_5 As String = "Check_5"
    Private Shared m_Check_6 As String = "Check_6"
    Private Shared m_Check_7 As String = "Check_7"
    Private Shared m_Check_8 As String = "Check_8"
    Private Shared m_Check_9 As String = "Check_9"
    ''' <summary>
    ''' Updatepatient_date and Updatepatient_user_id are distinct from Update_date and
    ''' Update_user_id further down; the text has no underscore between Update and patient, so both
    ''' pairs must be written exactly as they are.
    ''' </summary>
    Private Shared m_Updatepatient_date As String = "Updatepatient_date"
    Private Shared m_Updatepatient_user_id As String = "Updatepatient_user_id"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property App_log_id() As String
        Get
            Return m_App_log_id
        End Get
    End Property
    Public Shared ReadOnly Property App_kbn() As String
        Get
            Return m_App_kbn
        End Get
    End Property
    Public Shared ReadOnly Property App_function_kbn() As String
        Get
            Return m_App_function_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Public Shared ReadOnly Property Check_1() As String
        Get
            Return m_Check_1
        End Get
    End Property
    Public Shared ReadOnly Property Check_2() As String
        Get
            Return m_Check_2
        End Get
    End Property
    Public Shared ReadOnly Property Check_3() As String
        Get
            Return m_Check_3
        End Get
    End Property
    Public Shared ReadOnly Property Check_4() As String
        Get
            Return m_Check_4
        End Get
    End Property
    Public Shared ReadOnly Property Check_5() As String
        Get
            Return m_Check_5
        End Get
    End Property
    Public Shared ReadOnly Property Check_6() As String
        Get
            Return m_Check_6
        End Get
    End Property
    Public Shared ReadOnly Property Check_7() As String
        Get
            Return m_Check_7
        End Get
    End Property
    Public Shared ReadOnly Property Check_8() As String
        Get
            Return m_Check_8
        End Get
    End Property
    Public Shared ReadOnly Property Check_9() As String
        Get
            Return m_Check_9
        End Get
    End Property
    Public Shared ReadOnly Property Updatepatient_date() As String
        Get
            Return m_Updatepatient_date
        End Get
    End Property
    Public Shared ReadOnly Property Updatepatient_user_id() As String
        Get
            Return m_Updatepatient_user_id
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
    ''' Data_state closes the same six-identifier tail, Base_id through Data_state, that every class
    ''' here ends with.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
