' Returns fixed name strings through shared read-only properties of a non-instantiable,
' non-inheritable class, where each string is identical to its property name. Besides its own
' identifier, it pairs Staff_id and Medical_record_category_id with Base_id, followed by the usual
' five closing create, update and state names.
Namespace Columns
Public NotInheritable Class Category_settings
	''' <summary>
	''' No instance or subclass can exist, so these names are read as Category_settings.Staff_id and
	''' similar.
	''' </summary>
	Private Sub New()
	End Sub

	'カテゴリ設定ID
	Public Shared ReadOnly Property Category_settings_id() As String
        Get
            Return m_Category_settings_id
        End Get
    End Property
	''' <summary>
	''' The text must stay equal to the property name, including case, because callers get this
	''' string rather than the member name.
	''' </summary>
	Private Shared m_Category_settings_id As String = "Category_settings_id"

	'スタッフID
	Public Shared ReadOnly Property Staff_id() As String
        Get
            Return m_Staff_id
        End Get
    End Property
	Private Shared m_Staff_id As String = "Staff_id"

	'カテゴリID
	Public Shared ReadOnly Property Medical_record_category_id() As String
        Get
            Return m_Medical_record_category_id
        End Get
    End Property
	''' <summary>
	''' The property and string are both "Medical_record_category_id". The shorter existing label
	''' above does not change the text returned.
	''' </summary>
	Private Shared m_Medical_record_category_id As String = "Medical_record_category_id"

	'事業所ID
	Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
	Private Shared m_Base_id As String = "Base_id"

	'作成日
	Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
	Private Shared m_Create_date As String = "Create_date"

	'作成者ID
	Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
	Private Shared m_Create_user_id As String = "Create_user_id"

	'更新日
	Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
	Private Shared m_Update_date As String = "Update_date"

	'更新者ID
	Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
	''' <summary>
	''' Shared fields are initialized before any getter runs and are not reassigned in the class.
	''' </summary>
	Private Shared m_Update_user_id As String = "Update_user_id"

	'データ状態
	Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
