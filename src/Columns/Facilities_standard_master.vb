' Maps each column of a facility standard master table to its name as a shared read-only string,
' and each string matches its property name; for example, Flag returns "Flag". There is no
' instance data. The private fields are filled by their initializers when the type is first used,
' and they are only read afterward. Callers combine these names with the table themselves; the
' class does no querying.
Namespace Columns
Public NotInheritable Class Facilities_standard_master
     '施設区分
    Private Shared m_Shisetu_kind As String = "Shisetu_kind"
     '施設名
    Private Shared m_Shisetu_name As String = "Shisetu_name"
     '表示チェックフラグ
    Private Shared m_Flag As String = "Flag"
     '事業所ID
    Private Shared m_Base_id As String = "Base_id"
     '作成日付
    Private Shared m_Create_date As String = "Create_date"
     '作成者ID
    Private Shared m_Create_user_id As String = "Create_user_id"
     '更新日付
    Private Shared m_Update_date As String = "Update_date"
     '更新者ID
    Private Shared m_Update_user_id As String = "Update_user_id"
     'データ状態
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' The constructor is private, so the class cannot be instantiated. Callers use
    ''' Facilities_standard_master.Shisetu_kind and the other names directly.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Shisetu_kind and Shisetu_name keep their own romanized spelling. They are therefore
    ''' different strings from the Facilities_standard_code and Facilities_standard_name names in
    ''' Facilities_standard.
    ''' </summary>
    Public Shared ReadOnly Property Shisetu_kind() As String
        Get
            Return m_Shisetu_kind
        End Get
    End Property
    Public Shared ReadOnly Property Shisetu_name() As String
        Get
            Return m_Shisetu_name
        End Get
    End Property
    Public Shared ReadOnly Property Flag() As String
        Get
            Return m_Flag
        End Get
    End Property
    ''' <summary>
    ''' Base_id is present here, although Facilities_standard has none.
    ''' </summary>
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
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property


End Class
End Namespace
