' Provides the fixed names for modifiers attached to a patient disease entry as shared read-only
' strings equal to their property names. The names cover the modifier identifier, the owning
' disease entry, a modifier division code, a sequence value and a disease code, plus the six names
' shared across the sibling classes. The owning-entry name carries the same text as
' Patient_disease.Patient_disease_id.
Namespace Columns
Public NotInheritable Class Patient_disease_modifier

	''' <summary>
	''' Private, so this type is used only through its shared names.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' 患者病名修飾語ID
	''' </summary>
	Public Shared ReadOnly Property Patient_disease_modifier_id As String
		Get
			Return m_Patient_disease_modifier_id
		End Get
	End Property
	Private Shared m_Patient_disease_modifier_id As String = "Patient_disease_modifier_id"

	''' <summary>
	''' 患者病名ID
	''' </summary>
	Public Shared ReadOnly Property Patient_disease_id As String
		Get
			Return m_Patient_disease_id
		End Get
	End Property
	''' <summary>
	''' This is identical in text to Patient_disease.Patient_disease_id, so code matching that name
	''' finds it in both classes.
	''' </summary>
	Private Shared m_Patient_disease_id As String = "Patient_disease_id"

	''' <summary>
	''' 修飾語区分コード
	''' </summary>
	Public Shared ReadOnly Property Disease_code_kbn As String
		Get
			Return m_Disease_code_kbn
		End Get
	End Property
	''' <summary>
	''' Disease_code_kbn extends Disease_code below with _kbn, so a prefix match on Disease_code
	''' would hit both names.
	''' </summary>
	Private Shared m_Disease_code_kbn As String = "Disease_code_kbn"

	''' <summary>
	''' シーケンス
	''' </summary>
	Public Shared ReadOnly Property Seq As String
		Get
			Return m_Seq
		End Get
	End Property
	''' <summary>
	''' Seq has the same text as Own_expense_item.Seq, so the string alone does not identify the
	''' class.
	''' </summary>
	Private Shared m_Seq As String = "Seq"

	''' <summary>
	''' 病名コード
	''' </summary>
	Public Shared ReadOnly Property Disease_code As String
		Get
			Return m_Disease_code
		End Get
	End Property
	Private Shared m_Disease_code As String = "Disease_code"

	''' <summary>
	''' 拠点ID
	''' </summary>
	Public Shared ReadOnly Property Base_id As String
		Get
			Return m_Base_id
		End Get
	End Property
	''' <summary>
	''' Base_id and the following five names match those ending the sibling classes, text for text.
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
