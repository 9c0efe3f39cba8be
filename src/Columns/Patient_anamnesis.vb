' Holds the fixed names for patient anamnesis entries as shared read-only strings equal to their
' property names. The names cover an entry identifier, the patient, a disease code and an input
' date, followed by the six names common to its sibling classes. The class cannot be instantiated
' or inherited, and its getters only return fields set during shared initialization.
Namespace Columns
Public NotInheritable Class Patient_anamnesis

	''' <summary>
	''' Private, so the names are read only through the type.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' 問診ID
	''' </summary>
	Public Shared ReadOnly Property Anamnesis_id As String
		Get
			Return m_Anamnesis_id
		End Get
	End Property
	Private Shared m_Anamnesis_id As String = "Anamnesis_id"

	''' <summary>
	''' 患者ID
	''' </summary>
	Public Shared ReadOnly Property Patient_id As String
		Get
			Return m_Patient_id
		End Get
	End Property
	''' <summary>
	''' This matches Patient.Patient_id text for text, so the same string serves both classes.
	''' </summary>
	Private Shared m_Patient_id As String = "Patient_id"

	''' <summary>
	''' 病名コード
	''' </summary>
	Public Shared ReadOnly Property Disease_code As String
		Get
			Return m_Disease_code
		End Get
	End Property
	''' <summary>
	''' Disease_code has the same text here, in Patient_disease and in Patient_disease_modifier.
	''' </summary>
	Private Shared m_Disease_code As String = "Disease_code"

	''' <summary>
	''' 入力年月
	''' </summary>
	Public Shared ReadOnly Property Input_date As String
		Get
			Return m_Input_date
		End Get
	End Property
	Private Shared m_Input_date As String = "Input_date"

	''' <summary>
	''' 拠点ID
	''' </summary>
	Public Shared ReadOnly Property Base_id As String
		Get
			Return m_Base_id
		End Get
	End Property
	''' <summary>
	''' Base_id and the five names after it repeat, with identical values, in every sibling class of
	''' this namespace shown alongside it.
	''' </summary>
	Private Shared m_Base_id As String = "Base_id"

	''' <summary>
	''' 作成日時
	''' </summary>
	Public Shared ReadOnly Property Create_date As String
		Get
			Return m_Create_date
		End Get
	End Property
	Private Shared m_Create_date As String = "Create_date"

	''' <summary>
	''' 作成者ID
	''' </summary>
	Public Shared ReadOnly Property Create_user_id As String
		Get
			Return m_Create_user_id
		End Get
	End Property
	Private Shared m_Create_user_id As String = "Create_user_id"

	''' <summary>
	''' 更新日時
	''' </summary>
	Public Shared ReadOnly Property Update_date As String
		Get
			Return m_Update_date
		End Get
	End Property
	Private Shared m_Update_date As String = "Update_date"

	''' <summary>
	''' 更新者ID
	''' </summary>
	Public Shared ReadOnly Property Update_user_id As String
		Get
			Return m_Update_user_id
		End Get
	End Property
	Private Shared m_Update_user_id As String = "Update_user_id"

	''' <summary>
	''' データ状態
	''' </summary>
	Public Shared ReadOnly Property Data_state As String
		Get
			Return m_Data_state
		End Get
	End Property
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
