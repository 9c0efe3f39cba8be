Namespace Columns
Public NotInheritable Class Staff_job
    ''' <summary>
    ''' Private, so no instance can be created; the class only holds shared members.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Private Shared and initialized from a literal, so one copy serves every caller; nothing in
    ''' the class reassigns it, so the property returns the same string for the life of the process.
    ''' </summary>
    Private Shared m_Staff_job_id As String = "Staff_job_id"
    Public Shared ReadOnly Property Staff_job_id As String
        Get
            Return m_Staff_job_id
        End Get
    End Property

    Private Shared m_Staff_job_name As String = "Staff_job_name"
    Public Shared ReadOnly Property Staff_job_name As String
        Get
            Return m_Staff_job_name
        End Get
    End Property

    Private Shared m_Short_name As String = "Short_name"
    Public Shared ReadOnly Property Short_name As String
        Get
            Return m_Short_name
        End Get
    End Property

    ''' <summary>
    ''' Display_flag1 through Display_flag10 form a numbered run whose strings end in the property's
    ''' own digit, e.g. Display_flag7 returns "Display_flag7"; an eleventh flag would need its own
    ''' new field and property.
    ''' </summary>
    Private Shared m_Display_flag1 As String = "Display_flag1"
    Public Shared ReadOnly Property Display_flag1 As String
        Get
            Return m_Display_flag1
        End Get
    End Property

    Private Shared m_Display_flag2 As String = "Display_flag2"
    Public Shared ReadOnly Property Display_flag2 As String
        Get
            Return m_Display_flag2
        End Get
    End Property

    Private Shared m_Display_flag3 As String = "Display_flag3"
    Public Shared ReadOnly Property Display_flag3 As String
        Get
            Return m_Display_flag3
        End Get
    End Property

    Private Shared m_Display_flag4 As String = "Display_flag4"
    Public Shared ReadOnly Property Display_flag4 As String
        Get
            Return m_Display_flag4
        End Get
    End Property

    Private Shared m_Display_flag5 As String = "Display_flag5"
    Public Shared ReadOnly Property Display_flag5 As String
        Get
            Return m_Display_flag5
        End Get
    End Property

    Private Shared m_Display_flag6 As String = "Display_flag6"
    Public Shared ReadOnly Property Display_flag6 As String
        Get
            Return m_Display_flag6
        End Get
    End Property

    Private Shared m_Display_flag7 As String = "Display_flag7"
    Public Shared ReadOnly Property Display_flag7 As String
        Get
            Return m_Display_flag7
        End Get
    End Property

    Private Shared m_Display_flag8 As String = "Display_flag8"
    Public Shared ReadOnly Property Display_flag8 As String
        Get
            Return m_Display_flag8
        End Get
    End Property

    Private Shared m_Display_flag9 As String = "Display_flag9"
    Public Shared ReadOnly Property Display_flag9 As String
        Get
            Return m_Display_flag9
        End Get
    End Property

    Private Shared m_Display_flag10 As String = "Display_flag10"
    Public Shared ReadOnly Property Display_flag10 As String
        Get
            Return m_Display_flag10
        End Get
    End Property

    Private Shared m_Seq As String = "Seq"
    Public Shared ReadOnly Property Seq As String
        Get
            Return m_Seq
        End Get
    End Property

    Private Shared m_Expire_date As String = "Expire_date"
    Public Shared ReadOnly Property Expire_date As String
        Get
            Return m_Expire_date
        End Get
    End Property

    ''' <summary>
    ''' Base_id and the five members after it return exactly the strings of the same-named members
    ''' in sibling classes such as Tax, so either class's member yields the same string.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property

    Private Shared m_Create_date As String = "Create_date"
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property

    Private Shared m_Create_user_id As String = "Create_user_id"
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Private Shared m_Update_date As String = "Update_date"
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property

    Private Shared m_Update_user_id As String = "Update_user_id"
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    ''' <summary>
    ''' A name added after this one needs the same field-and-property pair, with the literal equal
    ''' to the property name as every member here has.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
