' Exposes fixed name strings through shared read-only properties backed by private fields whose
' text equals the property identifier. No instance can be created, and nothing here reassigns a
' field, so each property always yields its initializer.
Namespace Columns
Public NotInheritable Class Diagnosis_template

	Private Sub New()
	End Sub

	Private Shared m_Diagnosis_template_id As String = "Diagnosis_template_id"
	Public Shared ReadOnly Property Diagnosis_template_id() As String
		Get
			Return m_Diagnosis_template_id
		End Get
	End Property
	Private Shared m_Diagnosis_template_name As String = "Diagnosis_template_name"
	Public Shared ReadOnly Property Diagnosis_template_name() As String
		Get
			Return m_Diagnosis_template_name
		End Get
	End Property
	''' <summary>
	''' Doctor_id and Diseasename are spelled exactly as in Columns.Diagnosis, so the same string
	''' serves both classes.
	''' </summary>
	Private Shared m_Doctor_id As String = "Doctor_id"
	Public Shared ReadOnly Property Doctor_id() As String
		Get
			Return m_Doctor_id
		End Get
	End Property
	Private Shared m_Diseasename As String = "Diseasename"
	Public Shared ReadOnly Property Diseasename() As String
		Get
			Return m_Diseasename
		End Get
	End Property
	''' <summary>
	''' Seq is a plain string like the rest; no ordering or numbering logic lives in this class.
	''' </summary>
	Private Shared m_Seq As String = "Seq"
	Public Shared ReadOnly Property Seq() As String
		Get
			Return m_Seq
		End Get
	End Property
	''' <summary>
	''' The trailing group from Base_id to Data_state repeats, letter for letter, the names used in
	''' most other classes here.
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
