' Offers constant name strings as shared read-only properties, each returning a private field
' whose text equals the property name. The class holds no instance state and cannot be constructed
' or subclassed, so callers only read these values through the class.
Namespace Columns
Public NotInheritable Class Disease_bookmark

	Private Sub New()
	End Sub

	Private Shared m_Disease_bookmark_id As String = "Disease_bookmark_id"
	Public Shared ReadOnly Property Disease_bookmark_id() As String
		Get
			Return m_Disease_bookmark_id
		End Get
	End Property
	Private Shared m_Staff_id As String = "Staff_id"
	Public Shared ReadOnly Property Staff_id() As String
		Get
			Return m_Staff_id
		End Get
	End Property
	''' <summary>
	''' Disease_code_kbn and Disease_code are different strings; Disease_code_kbn also appears with
	''' identical text in Disease_modifier_set.
	''' </summary>
	Private Shared m_Disease_code_kbn As String = "Disease_code_kbn"
	Public Shared ReadOnly Property Disease_code_kbn() As String
		Get
			Return m_Disease_code_kbn
		End Get
	End Property
	''' <summary>
	''' Seq is declared between the two Disease_code names, but each property is read on its own, so
	''' position carries no meaning inside this class.
	''' </summary>
	Private Shared m_Seq As String = "Seq"
	Public Shared ReadOnly Property Seq() As String
		Get
			Return m_Seq
		End Get
	End Property
	Private Shared m_Disease_code As String = "Disease_code"
	Public Shared ReadOnly Property Disease_code() As String
		Get
			Return m_Disease_code
		End Get
	End Property
	''' <summary>
	''' Base_id through Data_state match the shared trailing names used by most classes here.
	''' </summary>
	Private Shared m_Base_id As String = "Base_id"
	Public Shared ReadOnly Property Base_id() As String
		Get
			Return m_Base_id
		End Get
	End Property
	Private Shared m_Create_date As String = "Create_date"
	Public Shared ReadOnly Property Create_date() As String
		Get
			Return m_Create_date
		End Get
	End Property
	Private Shared m_Create_user_id As String = "Create_user_id"
	Public Shared ReadOnly Property Create_user_id() As String
		Get
			Return m_Create_user_id
		End Get
	End Property
	Private Shared m_Update_date As String = "Update_date"
	Public Shared ReadOnly Property Update_date() As String
		Get
			Return m_Update_date
		End Get
	End Property
	Private Shared m_Update_user_id As String = "Update_user_id"
	Public Shared ReadOnly Property Update_user_id() As String
		Get
			Return m_Update_user_id
		End Get
	End Property
	Private Shared m_Data_state As String = "Data_state"
	Public Shared ReadOnly Property Data_state() As String
		Get
			Return m_Data_state
		End Get
	End Property

End Class
End Namespace
