' Supplies name strings through one class whose 25 shared read-only properties each return a
' private shared field holding the property's own name; for example, Insurer_info.Tel returns
' "Tel". The private constructor and NotInheritable leave only the shared members usable, and no
' code in the class assigns the fields after their initializers run. Several names, such as
' Insurance_no, Start_date and the trailing audit names, repeat strings also exposed by
' Insurance_info, but the two classes keep separate fields.
Namespace Columns
''' <summary>
''' Like Insurance_info, this class cannot be instantiated or inherited, so its members are reached
''' only as Insurer_info.Name.
''' </summary>
Public NotInheritable Class Insurer_info
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Each getter here returns the field declared after it, whose initializer matches the property
    ''' name character for character; keep the pair in step when renaming.
    ''' </summary>
    Public Shared ReadOnly Property Insurer_no() As String
        Get
            Return m_Insurer_no
        End Get
    End Property
    Private Shared m_Insurer_no As String = "Insurer_no"

    Public Shared ReadOnly Property Insurer_name() As String
        Get
            Return m_Insurer_name
        End Get
    End Property
    Private Shared m_Insurer_name As String = "Insurer_name"

    ''' <summary>
    ''' Insurer_name_short1 to Insurer_name_short3 are separately numbered names;
    ''' "Insurer_name_short" &amp; n matches one of them only for n from 1 to 3.
    ''' </summary>
    Public Shared ReadOnly Property Insurer_name_short1() As String
        Get
            Return m_Insurer_name_short1
        End Get
    End Property
    Private Shared m_Insurer_name_short1 As String = "Insurer_name_short1"

    Public Shared ReadOnly Property Insurer_name_short2() As String
        Get
            Return m_Insurer_name_short2
        End Get
    End Property
    Private Shared m_Insurer_name_short2 As String = "Insurer_name_short2"

    Public Shared ReadOnly Property Insurer_name_short3() As String
        Get
            Return m_Insurer_name_short3
        End Get
    End Property
    Private Shared m_Insurer_name_short3 As String = "Insurer_name_short3"

    ''' <summary>
    ''' Insurance_no returns the same text as Insurance_info.Insurance_no, but from this class's own
    ''' field, so the two stay equal only while both literals are kept identical.
    ''' </summary>
    Public Shared ReadOnly Property Insurance_no() As String
        Get
            Return m_Insurance_no
        End Get
    End Property
    Private Shared m_Insurance_no As String = "Insurance_no"

    ''' <summary>
    ''' The rate names come in pairs: Outpatient_rate and Hosp_rate, then F_outpatient_rate and
    ''' F_hosp_rate, which repeat the pair with the F_ prefix and lowercase words.
    ''' </summary>
    Public Shared ReadOnly Property Outpatient_rate() As String
        Get
            Return m_Outpatient_rate
        End Get
    End Property
    Private Shared m_Outpatient_rate As String = "Outpatient_rate"

    Public Shared ReadOnly Property Hosp_rate() As String
        Get
            Return m_Hosp_rate
        End Get
    End Property
    Private Shared m_Hosp_rate As String = "Hosp_rate"

    Public Shared ReadOnly Property F_outpatient_rate() As String
        Get
            Return m_F_outpatient_rate
        End Get
    End Property
    Private Shared m_F_outpatient_rate As String = "F_outpatient_rate"

    Public Shared ReadOnly Property F_hosp_rate() As String
        Get
            Return m_F_hosp_rate
        End Get
    End Property
    Private Shared m_F_hosp_rate As String = "F_hosp_rate"

    Public Shared ReadOnly Property Post() As String
        Get
            Return m_Post
        End Get
    End Property
    Private Shared m_Post As String = "Post"

    ''' <summary>
    ''' Address1 and Address2 are separate numbered names, not an indexed list.
    ''' </summary>
    Public Shared ReadOnly Property Address1() As String
        Get
            Return m_Address1
        End Get
    End Property
    Private Shared m_Address1 As String = "Address1"

    Public Shared ReadOnly Property Address2() As String
        Get
            Return m_Address2
        End Get
    End Property
    Private Shared m_Address2 As String = "Address2"

    Public Shared ReadOnly Property Tel() As String
        Get
            Return m_Tel
        End Get
    End Property
    Private Shared m_Tel As String = "Tel"

    Public Shared ReadOnly Property Insure_code() As String
        Get
            Return m_Insure_code
        End Get
    End Property
    Private Shared m_Insure_code As String = "Insure_code"

    Public Shared ReadOnly Property Move() As String
        Get
            Return m_Move
        End Get
    End Property
    Private Shared m_Move As String = "Move"

    Public Shared ReadOnly Property Move_date() As String
        Get
            Return m_Move_date
        End Get
    End Property
    Private Shared m_Move_date As String = "Move_date"

    ''' <summary>
    ''' From here to the end the names match Insurance_info's tail: Start_date, End_date, User_flg
    ''' and the five audit names.
    ''' </summary>
    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property
    Private Shared m_Start_date As String = "Start_date"

    Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property
    Private Shared m_End_date As String = "End_date"

    Public Shared ReadOnly Property User_flg() As String
        Get
            Return m_User_flg
        End Get
    End Property
    Private Shared m_User_flg As String = "User_flg"

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state"


End Class
End Namespace
