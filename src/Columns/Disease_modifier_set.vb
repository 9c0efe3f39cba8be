' Exposes constant name strings as shared read-only properties over private fields whose text
' equals each property's identifier. The private constructor and NotInheritable modifier leave
' member access through the class as the only use.
Namespace Columns
Public NotInheritable Class Disease_modifier_set

	Private Sub New()
	End Sub

	''' <summary>
	''' Each field is initialized once with its own identifier as text, and no member of the class
	''' writes to it again.
	''' </summary>
	Private Shared m_Disease_modifier_set_id As String = "Disease_modifier_set_id"
	Public Shared ReadOnly Property Disease_modifier_set_id() As String
		Get
			Return m_Disease_modifier_set_id
		End Get
	End Property
	''' <summary>
	''' Disease_set_id has the same text as the first name in Disease_set and a name in
	''' Division_disease_set_line, so these classes share one string for it.
	''' </summary>
	Private Shared m_Disease_set_id As String = "Disease_set_id"
	Public Shared ReadOnly Property Disease_set_id() As String
		Get
			Return m_Disease_set_id
		End Get
	End Property
	''' <summary>
	''' The names from Disease_code_kbn onward match Disease_bookmark's in text and order; only the
	''' first two entries differ.
	''' </summary>
	Private Shared m_Disease_code_kbn As String = "Disease_code_kbn"
	Public Shared ReadOnly Property Disease_code_kbn() As String
		Get
			Return m_Disease_code_kbn
		End Get
	End Property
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
