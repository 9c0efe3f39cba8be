' Provides fixed name strings through shared read-only properties, each backed by a private field
' set to the same text as the property identifier. No instance can be created, and nothing in the
' class changes a field after initialization.
Namespace Columns
Public NotInheritable Class Disease_set

	Private Sub New()
	End Sub

	''' <summary>
	''' Disease_set_id is the same text used in Disease_modifier_set and Division_disease_set_line.
	''' </summary>
	Private Shared m_Disease_set_id As String = "Disease_set_id"
	Public Shared ReadOnly Property Disease_set_id() As String
		Get
			Return m_Disease_set_id
		End Get
	End Property
	''' <summary>
	''' Start_date and End_date carry the same text as the like-named properties in Columns.Disease.
	''' </summary>
	Private Shared m_Start_date As String = "Start_date"
	Public Shared ReadOnly Property Start_date() As String
		Get
			Return m_Start_date
		End Get
	End Property
	Private Shared m_End_date As String = "End_date"
	Public Shared ReadOnly Property End_date() As String
		Get
			Return m_End_date
		End Get
	End Property
	Private Shared m_Disease_code As String = "Disease_code"
	Public Shared ReadOnly Property Disease_code() As String
		Get
			Return m_Disease_code
		End Get
	End Property
	Private Shared m_Disease_set_name As String = "Disease_set_name"
	Public Shared ReadOnly Property Disease_set_name() As String
		Get
			Return m_Disease_set_name
		End Get
	End Property
	''' <summary>
	''' Tokuteitaisyo_kbn matches Disease's property of the same name letter for letter.
	''' </summary>
	Private Shared m_Tokuteitaisyo_kbn As String = "Tokuteitaisyo_kbn"
	Public Shared ReadOnly Property Tokuteitaisyo_kbn() As String
		Get
			Return m_Tokuteitaisyo_kbn
		End Get
	End Property
	''' <summary>
	''' Utagai_flag and Kyuusei_flag are two independent strings; nothing in this class ties them
	''' together or checks their values.
	''' </summary>
	Private Shared m_Utagai_flag As String = "Utagai_flag"
	Public Shared ReadOnly Property Utagai_flag() As String
		Get
			Return m_Utagai_flag
		End Get
	End Property
	Private Shared m_Kyuusei_flag As String = "Kyuusei_flag"
	Public Shared ReadOnly Property Kyuusei_flag() As String
		Get
			Return m_Kyuusei_flag
		End Get
	End Property
	''' <summary>
	''' Base_id through Data_state repeat the trailing group shared by most classes in this
	''' namespace.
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
