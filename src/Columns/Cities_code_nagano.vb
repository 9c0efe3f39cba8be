' Provides fixed name strings through shared read-only properties on a class that can be neither
' instantiated nor inherited, each identical to its property name. It has its own identifier,
' Cities_code and Cities_name, followed by Base_id and the five closing create, update and state
' names that the other Columns classes also use.
Namespace Columns
Public NotInheritable Class Cities_code_nagano
	''' <summary>
	''' The private constructor leaves class-name access, such as Cities_code_nagano.Cities_name, as
	''' the only way in.
	''' </summary>
	Private Sub New()
	End Sub

	'市町村IDNO+自治体コード+市町村名+郵送コード+都道府県
	Public Shared ReadOnly Property Cities_code_nagano_id() As String
        Get
            Return m_Cities_code_nagano_id
        End Get
    End Property
	''' <summary>
	''' The getter returns just this one string. The composition described above is not built or
	''' checked anywhere in the class.
	''' </summary>
	Private Shared m_Cities_code_nagano_id As String = "Cities_code_nagano_id"

	'市町村+自治体コード
	Public Shared ReadOnly Property Cities_code() As String
        Get
            Return m_Cities_code
        End Get
    End Property
	''' <summary>
	''' "Cities_code" and "Cities_code_nagano_id" are different strings, so callers must pick the
	''' one they mean.
	''' </summary>
	Private Shared m_Cities_code As String = "Cities_code"

	'市町村名
	Public Shared ReadOnly Property Cities_name() As String
        Get
            Return m_Cities_name
        End Get
    End Property
	Private Shared m_Cities_name As String = "Cities_name"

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
	Private Shared m_Update_user_id As String = "Update_user_id"

	'データ状態
	Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
	''' <summary>
	''' Fields are set before the first getter call and stay unchanged, since nothing in the class
	''' assigns them again.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
