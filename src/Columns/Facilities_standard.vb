' Exposes the seven column names of a facility standard table as shared read-only strings, each
' equal to its property name. There is no instance data or logic; every property returns its
' private shared field. Unlike most sibling column classes it has no Base_id entry, so
' Facilities_standard.Base_id cannot be referenced.
Namespace Columns
Public NotInheritable Class Facilities_standard
     '施設基準コード
    Private Shared m_Facilities_standard_code As String = "Facilities_standard_code"
     '施設基準名称
    Private Shared m_Facilities_standard_name As String = "Facilities_standard_name"
     '作成日時
    Private Shared m_Create_date As String = "Create_date"
     '作成者コード
    Private Shared m_Create_user_id As String = "Create_user_id"
     '更新日時
    Private Shared m_Update_date As String = "Update_date"
     '更新者コード
    Private Shared m_Update_user_id As String = "Update_user_id"
     'データの状態
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' A private constructor blocks instantiation, because every member is shared.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Returns "Facilities_standard_code". Facilities_standard_user uses a longer, distinct name,
    ''' "Facilities_standard_user_code", for its own code column.
    ''' </summary>
    Public Shared ReadOnly Property Facilities_standard_code() As String
        Get
            Return m_Facilities_standard_code
        End Get
    End Property
    Public Shared ReadOnly Property Facilities_standard_name() As String
        Get
            Return m_Facilities_standard_name
        End Get
    End Property
    ''' <summary>
    ''' Create_date onward are spelled letter for letter as in the other column classes, so they are
    ''' equal strings at run time.
    ''' </summary>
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
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
