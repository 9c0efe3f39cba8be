' Publishes constant name strings through shared read-only properties backed by private fields
' initialized to each property's own identifier. Several names reuse text from other classes in
' this namespace, and each class keeps its own copy of that text.
Namespace Columns
Public NotInheritable Class Division_disease_set_line

	Private Sub New()
	End Sub

	Private Shared m_Division_disease_set_line_id As String = "Division_disease_set_line_id"
	Public Shared ReadOnly Property Division_disease_set_line_id() As String
		Get
			Return m_Division_disease_set_line_id
		End Get
	End Property
	''' <summary>
	''' Division_disease_set_id carries the same text as the first name in Division_disease_set.
	''' </summary>
	Private Shared m_Division_disease_set_id As String = "Division_disease_set_id"
	Public Shared ReadOnly Property Division_disease_set_id() As String
		Get
			Return m_Division_disease_set_id
		End Get
	End Property
	''' <summary>
	''' Disease_code and Disease_name match the like-named properties of Columns.Disease exactly;
	''' Disease_name here is not the one-word Diseasename used by Diagnosis.
	''' </summary>
	Private Shared m_Disease_code As String = "Disease_code"
	Public Shared ReadOnly Property Disease_code() As String
		Get
			Return m_Disease_code
		End Get
	End Property
	Private Shared m_Disease_name As String = "Disease_name"
	Public Shared ReadOnly Property Disease_name() As String
		Get
			Return m_Disease_name
		End Get
	End Property
	''' <summary>
	''' Set_flg uses the short flg ending and is a string separate from Disease_set_id below.
	''' </summary>
	Private Shared m_Set_flg As String = "Set_flg"
	Public Shared ReadOnly Property Set_flg() As String
		Get
			Return m_Set_flg
		End Get
	End Property
	''' <summary>
	''' Disease_set_id has the same text as in Disease_set and Disease_modifier_set.
	''' </summary>
	Private Shared m_Disease_set_id As String = "Disease_set_id"
	Public Shared ReadOnly Property Disease_set_id() As String
		Get
			Return m_Disease_set_id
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
