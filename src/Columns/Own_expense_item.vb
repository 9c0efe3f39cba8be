' Gives the fixed names for self-paid items as shared read-only strings equal to their property
' names. The names cover an item identifier, item name, price, a no-tax flag, a sequence value and
' an expiry date, followed by the six names common to its sibling classes. Nothing here computes
' anything or keeps per-call state. Each getter hands back a field set once when the type is
' initialized.
Namespace Columns
Public NotInheritable Class Own_expense_item

	''' <summary>
	''' Private, so the type serves only as a holder of shared names.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' 自費項目ID
	''' </summary>
	Public Shared ReadOnly Property Own_expense_item_id As String
		Get
			Return m_Own_expense_item_id
		End Get
	End Property
	Private Shared m_Own_expense_item_id As String = "Own_expense_item_id"

	''' <summary>
	''' 項目名称
	''' </summary>
	Public Shared ReadOnly Property Own_expense_item_name As String
		Get
			Return m_Own_expense_item_name
		End Get
	End Property
	Private Shared m_Own_expense_item_name As String = "Own_expense_item_name"

	''' <summary>
	''' 金額
	''' </summary>
	Public Shared ReadOnly Property Price As String
		Get
			Return m_Price
		End Get
	End Property
	''' <summary>
	''' This is named Price here, whereas Oxygen_price uses Amount for its money value. Code
	''' handling both must use each class's own member, because the two strings differ.
	''' </summary>
	Private Shared m_Price As String = "Price"

	''' <summary>
	''' 非課税フラグ
	''' </summary>
	Public Shared ReadOnly Property No_tax_flag As String
		Get
			Return m_No_tax_flag
		End Get
	End Property
	Private Shared m_No_tax_flag As String = "No_tax_flag"

	''' <summary>
	''' シーケンス
	''' </summary>
	Public Shared ReadOnly Property Seq As String
		Get
			Return m_Seq
		End Get
	End Property
	''' <summary>
	''' Seq has the same text as Patient_disease_modifier.Seq, so the string alone does not say
	''' which class it came from.
	''' </summary>
	Private Shared m_Seq As String = "Seq"

	''' <summary>
	''' 有効期限
	''' </summary>
	Public Shared ReadOnly Property Expire_date As String
		Get
			Return m_Expire_date
		End Get
	End Property
	Private Shared m_Expire_date As String = "Expire_date"

	''' <summary>
	''' 拠点ID
	''' </summary>
	Public Shared ReadOnly Property Base_id As String
		Get
			Return m_Base_id
		End Get
	End Property
	''' <summary>
	''' From here on the six names equal the same-named members of the other classes.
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
