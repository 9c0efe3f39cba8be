' Holds the field-name strings of a master layout as shared read-only properties, each backed by a
' private shared literal equal to its property name. The names fall into numbered runs: three
' Inclusive_unit/Inclusive_group pairs, Revolt_ names ending in words and then Revolt_other1 to
' Revolt_other6, and Other1 to Other4. Dates follow, then the Create_date to Data_state group.
' Unlike Staff_job and Tax, the class has no Base_id member, so code written against one of those
' classes cannot use the same member name here.
Namespace Columns
Public NotInheritable Class Supporting_master
    ''' <summary>
    ''' Private constructor; the class is reached only through its shared members.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' The first member is Henkou_kbn rather than an id named after the class; Henkou_date later
    ''' shares its prefix.
    ''' </summary>
    Private Shared m_Henkou_kbn As String = "Henkou_kbn"
    Public Shared ReadOnly Property Henkou_kbn As String
        Get
            Return m_Henkou_kbn
        End Get
    End Property

    Private Shared m_Master_code As String = "Master_code"
    Public Shared ReadOnly Property Master_code As String
        Get
            Return m_Master_code
        End Get
    End Property

    Private Shared m_Master_name As String = "Master_name"
    Public Shared ReadOnly Property Master_name As String
        Get
            Return m_Master_name
        End Get
    End Property

    ''' <summary>
    ''' Inclusive_unitN and Inclusive_groupN alternate for N = 1 to 3, so each unit name is followed
    ''' by the group name with the same digit, e.g. Inclusive_unit2 then Inclusive_group2.
    ''' </summary>
    Private Shared m_Inclusive_unit1 As String = "Inclusive_unit1"
    Public Shared ReadOnly Property Inclusive_unit1 As String
        Get
            Return m_Inclusive_unit1
        End Get
    End Property

    Private Shared m_Inclusive_group1 As String = "Inclusive_group1"
    Public Shared ReadOnly Property Inclusive_group1 As String
        Get
            Return m_Inclusive_group1
        End Get
    End Property

    Private Shared m_Inclusive_unit2 As String = "Inclusive_unit2"
    Public Shared ReadOnly Property Inclusive_unit2 As String
        Get
            Return m_Inclusive_unit2
        End Get
    End Property

    Private Shared m_Inclusive_group2 As String = "Inclusive_group2"
    Public Shared ReadOnly Property Inclusive_group2 As String
        Get
            Return m_Inclusive_group2
        End Get
    End Property

    Private Shared m_Inclusive_unit3 As String = "Inclusive_unit3"
    Public Shared ReadOnly Property Inclusive_unit3 As String
        Get
            Return m_Inclusive_unit3
        End Get
    End Property

    Private Shared m_Inclusive_group3 As String = "Inclusive_group3"
    Public Shared ReadOnly Property Inclusive_group3 As String
        Get
            Return m_Inclusive_group3
        End Get
    End Property

    ''' <summary>
    ''' Four Revolt_ names ending in words (oneday, month, synchro, week) come before Revolt_other1
    ''' through Revolt_other6, whose digits match their property names.
    ''' </summary>
    Private Shared m_Revolt_oneday As String = "Revolt_oneday"
    Public Shared ReadOnly Property Revolt_oneday As String
        Get
            Return m_Revolt_oneday
        End Get
    End Property

    Private Shared m_Revolt_month As String = "Revolt_month"
    Public Shared ReadOnly Property Revolt_month As String
        Get
            Return m_Revolt_month
        End Get
    End Property

    Private Shared m_Revolt_synchro As String = "Revolt_synchro"
    Public Shared ReadOnly Property Revolt_synchro As String
        Get
            Return m_Revolt_synchro
        End Get
    End Property

    Private Shared m_Revolt_week As String = "Revolt_week"
    Public Shared ReadOnly Property Revolt_week As String
        Get
            Return m_Revolt_week
        End Get
    End Property

    Private Shared m_Revolt_other1 As String = "Revolt_other1"
    Public Shared ReadOnly Property Revolt_other1 As String
        Get
            Return m_Revolt_other1
        End Get
    End Property

    Private Shared m_Revolt_other2 As String = "Revolt_other2"
    Public Shared ReadOnly Property Revolt_other2 As String
        Get
            Return m_Revolt_other2
        End Get
    End Property

    Private Shared m_Revolt_other3 As String = "Revolt_other3"
    Public Shared ReadOnly Property Revolt_other3 As String
        Get
            Return m_Revolt_other3
        End Get
    End Property

    Private Shared m_Revolt_other4 As String = "Revolt_other4"
    Public Shared ReadOnly Property Revolt_other4 As String
        Get
            Return m_Revolt_other4
        End Get
    End Property

    Private Shared m_Revolt_other5 As String = "Revolt_other5"
    Public Shared ReadOnly Property Revolt_other5 As String
        Get
            Return m_Revolt_other5
        End Get
    End Property

    Private Shared m_Revolt_other6 As String = "Revolt_other6"
    Public Shared ReadOnly Property Revolt_other6 As String
        Get
            Return m_Revolt_other6
        End Get
    End Property

    ''' <summary>
    ''' Returns "Hosp" exactly as written.
    ''' </summary>
    Private Shared m_Hosp As String = "Hosp"
    Public Shared ReadOnly Property Hosp As String
        Get
            Return m_Hosp
        End Get
    End Property

    Private Shared m_Calculate_limit As String = "Calculate_limit"
    Public Shared ReadOnly Property Calculate_limit As String
        Get
            Return m_Calculate_limit
        End Get
    End Property

    ''' <summary>
    ''' Other1 to Other4 are a separate run from the Revolt_other names: Other3 returns "Other3",
    ''' not "Revolt_other3".
    ''' </summary>
    Private Shared m_Other1 As String = "Other1"
    Public Shared ReadOnly Property Other1 As String
        Get
            Return m_Other1
        End Get
    End Property

    Private Shared m_Other2 As String = "Other2"
    Public Shared ReadOnly Property Other2 As String
        Get
            Return m_Other2
        End Get
    End Property

    Private Shared m_Other3 As String = "Other3"
    Public Shared ReadOnly Property Other3 As String
        Get
            Return m_Other3
        End Get
    End Property

    Private Shared m_Other4 As String = "Other4"
    Public Shared ReadOnly Property Other4 As String
        Get
            Return m_Other4
        End Get
    End Property

    ''' <summary>
    ''' Henkou_date and Haishi_date are returned as written; Henkou_date shares its prefix with
    ''' Henkou_kbn at the top of the class.
    ''' </summary>
    Private Shared m_Henkou_date As String = "Henkou_date"
    Public Shared ReadOnly Property Henkou_date As String
        Get
            Return m_Henkou_date
        End Get
    End Property

    Private Shared m_Haishi_date As String = "Haishi_date"
    Public Shared ReadOnly Property Haishi_date As String
        Get
            Return m_Haishi_date
        End Get
    End Property

    ''' <summary>
    ''' Start_date and End_date return the same strings as Tax.Start_date and Tax.End_date.
    ''' </summary>
    Private Shared m_Start_date As String = "Start_date"
    Public Shared ReadOnly Property Start_date As String
        Get
            Return m_Start_date
        End Get
    End Property

    Private Shared m_End_date As String = "End_date"
    Public Shared ReadOnly Property End_date As String
        Get
            Return m_End_date
        End Get
    End Property

    ''' <summary>
    ''' No Base_id comes before this group, unlike most other classes, so a reference to
    ''' Supporting_master.Base_id does not compile.
    ''' </summary>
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
    ''' Returns "Data_state", the same final string that closes every other class here that has a
    ''' Create_date member.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
