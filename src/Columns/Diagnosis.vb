' Holds constant name strings as shared read-only properties, each property returning a private
' field initialized to the identical text. The class cannot be instantiated or inherited, so it
' serves only as a lookup of these names by member access.
Namespace Columns
Public NotInheritable Class Diagnosis

	Private Sub New()
	End Sub

	Private Shared m_Diagnosis_id As String = "Diagnosis_id"
	Public Shared ReadOnly Property Diagnosis_id() As String
		Get
			Return m_Diagnosis_id
		End Get
	End Property
	Private Shared m_Patient_id As String = "Patient_id"
	Public Shared ReadOnly Property Patient_id() As String
		Get
			Return m_Patient_id
		End Get
	End Property
	''' <summary>
	''' Created_date and the later Create_date differ by one letter and are distinct strings, so
	''' choosing the wrong property names a different key.
	''' </summary>
	Private Shared m_Created_date As String = "Created_date"
	Public Shared ReadOnly Property Created_date() As String
		Get
			Return m_Created_date
		End Get
	End Property
	Private Shared m_Examination_date As String = "Examination_date"
	Public Shared ReadOnly Property Examination_date() As String
		Get
			Return m_Examination_date
		End Get
	End Property
	Private Shared m_Doctor_id As String = "Doctor_id"
	Public Shared ReadOnly Property Doctor_id() As String
		Get
			Return m_Doctor_id
		End Get
	End Property
	''' <summary>
	''' Diseasename is one word here, unlike Disease_name in Columns.Disease, so the two classes do
	''' not share this string.
	''' </summary>
	Private Shared m_Diseasename As String = "Diseasename"
	Public Shared ReadOnly Property Diseasename() As String
		Get
			Return m_Diseasename
		End Get
	End Property
	''' <summary>
	''' The last six names, Base_id through Data_state, carry the same text as the matching
	''' properties in most other classes of this namespace.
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
