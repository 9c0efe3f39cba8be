' Exposes fixed name strings through shared read-only properties, each returning a private shared
' field whose initializer holds text spelled exactly like the property. Callers read them as
' Columns.Dm_react.Patient_id and get "Patient_id", with no instance and no setup call, because
' shared field initializers finish during type initialization before the first read. Dm_react_view
' repeats these strings with the same values, so a key taken from either class matches the other.
Namespace Columns
''' <summary>
''' NotInheritable together with the private constructor below leaves the shared getters as the sole
''' way to use this type.
''' </summary>
Public NotInheritable Class Dm_react
    Public Shared ReadOnly Property Dm_react_id As String
        Get
            Return m_Dm_react_id
        End Get
    End Property
    Private Shared m_Dm_react_id As String = "Dm_react_id" '相互作用ID
    
    ''' <summary>
    ''' The property name and the initializer text must be changed together, because callers receive
    ''' the text, not the property name.
    ''' </summary>
    Public Shared ReadOnly Property Dm_control_id As String
        Get
            Return m_Dm_control_id
        End Get
    End Property
    Private Shared m_Dm_control_id As String = "Dm_control_id" '相互作用コントロールID
    
    Public Shared ReadOnly Property Patient_id As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id" '患者ID
    
    Public Shared ReadOnly Property Dm_react_kbn As String
        Get
            Return m_Dm_react_kbn
        End Get
    End Property
    Private Shared m_Dm_react_kbn As String = "Dm_react_kbn" '相互作用区分
    
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id" '紐付
    
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date" '作成日時
    
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id" '作成者ID
    
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date" '更新日時
    
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id" '更新者ID
    
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state" 'データステータス
    
    ''' <summary>
    ''' Private so that New Columns.Dm_react() does not compile outside the class.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
