' Holds the eight column names of a facility standard user table as shared read-only strings, each
' returned unchanged by the property of the same name. The class does no work beyond returning
' those fields and keeps no per-instance state. Its audit names match the sibling classes, so it
' combines with them without spelling differences.
Namespace Columns
Public NotInheritable Class Facilities_standard_user
     '施設基準取得者コード
    Private Shared m_Facilities_standard_user_code As String = "Facilities_standard_user_code"
     '施設基準取得者名称
    Private Shared m_Facilities_standard_user_name As String = "Facilities_standard_user_name"
     '事業所ID
    Private Shared m_Base_id As String = "Base_id"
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
    ''' Private so that no instance can be created; every member is shared.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Returns "Facilities_standard_user_code", not "Facilities_standard_code". Mixing this
    ''' property up with Facilities_standard.Facilities_standard_code still compiles but names
    ''' another column.
    ''' </summary>
    Public Shared ReadOnly Property Facilities_standard_user_code() As String
        Get
            Return m_Facilities_standard_user_code
        End Get
    End Property
    Public Shared ReadOnly Property Facilities_standard_user_name() As String
        Get
            Return m_Facilities_standard_user_name
        End Get
    End Property
    ''' <summary>
    ''' Base_id appears here but not in Facilities_standard, so the two facility classes do not
    ''' share every audit name.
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
