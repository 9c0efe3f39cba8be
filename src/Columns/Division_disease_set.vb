' Holds a short list of constant name strings as shared read-only properties, each returning a
' private field whose text is the property's own identifier. The class cannot be instantiated or
' inherited, so it acts only as a named lookup.
Namespace Columns
Public NotInheritable Class Division_disease_set

	Private Sub New()
	End Sub

	Private Shared m_Division_disease_set_id As String = "Division_disease_set_id"
	Public Shared ReadOnly Property Division_disease_set_id() As String
		Get
			Return m_Division_disease_set_id
		End Get
	End Property
	''' <summary>
	''' Master_code and Master_kind have the same text as in Division_receipt, and Master_kind also
	''' matches Columns.Disease.
	''' </summary>
	Private Shared m_Master_code As String = "Master_code"
	Public Shared ReadOnly Property Master_code() As String
		Get
			Return m_Master_code
		End Get
	End Property
	Private Shared m_Master_kind As String = "Master_kind"
	Public Shared ReadOnly Property Master_kind() As String
		Get
			Return m_Master_kind
		End Get
	End Property
	''' <summary>
	''' Division_code likewise matches the property of that name in Division_receipt.
	''' </summary>
	Private Shared m_Division_code As String = "Division_code"
	Public Shared ReadOnly Property Division_code() As String
		Get
			Return m_Division_code
		End Get
	End Property
	''' <summary>
	''' The remaining six names repeat the common trailing group word for word.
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
