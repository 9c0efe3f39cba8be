' Holds the field-name strings of a tax layout as shared read-only properties, each backed by a
' private shared literal equal to its name. Tax_id is followed by a Start_date/End_date pair,
' Tax_kbn, Tax_rate and Decimals_kbn, then the Base_id to Data_state group. The class cannot be
' instantiated, so callers read each name as Columns.Tax.Member.
Namespace Columns
Public NotInheritable Class Tax
    ''' <summary>
    ''' Private constructor; no instances exist.
    ''' </summary>
    Private Sub New()

    End Sub

    Private Shared m_Tax_id As String = "Tax_id"
    Public Shared ReadOnly Property Tax_id As String
        Get
            Return m_Tax_id
        End Get
    End Property

    ''' <summary>
    ''' Start_date and End_date return the same strings as the members of those names in
    ''' Supporting_master.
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
    ''' Returns "Tax_kbn"; Tax_rate follows as a separate name.
    ''' </summary>
    Private Shared m_Tax_kbn As String = "Tax_kbn"
    Public Shared ReadOnly Property Tax_kbn As String
        Get
            Return m_Tax_kbn
        End Get
    End Property

    Private Shared m_Tax_rate As String = "Tax_rate"
    Public Shared ReadOnly Property Tax_rate As String
        Get
            Return m_Tax_rate
        End Get
    End Property

    ''' <summary>
    ''' Returns "Decimals_kbn", the only name here that does not begin with Tax_ apart from the
    ''' dates and the shared group.
    ''' </summary>
    Private Shared m_Decimals_kbn As String = "Decimals_kbn"
    Public Shared ReadOnly Property Decimals_kbn As String
        Get
            Return m_Decimals_kbn
        End Get
    End Property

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

    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
