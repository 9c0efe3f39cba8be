' Publishes a fixed set of name strings as shared read-only properties, each returning a private
' shared field whose text is the property's own identifier. Callers read them through the class
' name, such as Columns.Deposit_appropriation.Amount_deposit_appropriation, instead of typing the
' literal. A single edit to a field's initializer therefore changes the text for every caller that
' goes through the property.
Namespace Columns
Public NotInheritable Class Deposit_appropriation

	''' <summary>
	''' The private constructor leaves no way to create an instance, so every member is reached only
	''' through the class itself.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' Nothing in this class assigns these private fields after their initializers, so each getter
	''' returns the same text on every call; that text matches the property name exactly, including
	''' case.
	''' </summary>
	Private Shared m_Deposit_appropriation_id As String = "Deposit_appropriation_id"
	Public Shared ReadOnly Property Deposit_appropriation_id() As String
		Get
			Return m_Deposit_appropriation_id
		End Get
	End Property
	Private Shared m_Deposit_id As String = "Deposit_id"
	Public Shared ReadOnly Property Deposit_id() As String
		Get
			Return m_Deposit_id
		End Get
	End Property
	Private Shared m_Account_id As String = "Account_id"
	Public Shared ReadOnly Property Account_id() As String
		Get
			Return m_Account_id
		End Get
	End Property
	Private Shared m_Appropriation_date As String = "Appropriation_date"
	Public Shared ReadOnly Property Appropriation_date() As String
		Get
			Return m_Appropriation_date
		End Get
	End Property
	''' <summary>
	''' Appropriation_date and Appropriation_time are two separate strings, so code that needs both
	''' must read both properties.
	''' </summary>
	Private Shared m_Appropriation_time As String = "Appropriation_time"
	Public Shared ReadOnly Property Appropriation_time() As String
		Get
			Return m_Appropriation_time
		End Get
	End Property
	Private Shared m_Amount_deposit_appropriation As String = "Amount_deposit_appropriation"
	Public Shared ReadOnly Property Amount_deposit_appropriation() As String
		Get
			Return m_Amount_deposit_appropriation
		End Get
	End Property
	Private Shared m_Appropriation_kbn As String = "Appropriation_kbn"
	Public Shared ReadOnly Property Appropriation_kbn() As String
		Get
			Return m_Appropriation_kbn
		End Get
	End Property
	''' <summary>
	''' Base_id through Data_state carry the same text as the matching trailing names in most
	''' classes of this namespace.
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
