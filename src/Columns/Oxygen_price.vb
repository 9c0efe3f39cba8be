' Provides the fixed names for oxygen price entries as shared read-only strings. These are an
' identifier, an equipment code, an amount and an application start and end date, plus the six
' names shared by the sibling classes. The class cannot be instantiated or inherited. Each getter
' returns a private shared field whose initializer makes its text identical to the property name.
Namespace Columns
Public NotInheritable Class Oxygen_price

	''' <summary>
	''' Keeps the class usable only through its shared members.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' 酸素代プライスID
	''' </summary>
	Public Shared ReadOnly Property Oxygen_price_id As String
		Get
			Return m_Oxygen_price_id
		End Get
	End Property
	Private Shared m_Oxygen_price_id As String = "Oxygen_price_id"

	''' <summary>
	''' 器材コード
	''' </summary>
	Public Shared ReadOnly Property Equipment_code As String
		Get
			Return m_Equipment_code
		End Get
	End Property
	Private Shared m_Equipment_code As String = "Equipment_code"

	''' <summary>
	''' 金額
	''' </summary>
	Public Shared ReadOnly Property Amount As String
		Get
			Return m_Amount
		End Get
	End Property
	''' <summary>
	''' This is Amount here, while Own_expense_item calls its money value Price. The two strings
	''' never compare equal.
	''' </summary>
	Private Shared m_Amount As String = "Amount"

	''' <summary>
	''' 適用開始年月日
	''' </summary>
	Public Shared ReadOnly Property Start_date As String
		Get
			Return m_Start_date
		End Get
	End Property
	''' <summary>
	''' Start_date and End_date share their exact text with the same-named Patient_disease
	''' properties.
	''' </summary>
	Private Shared m_Start_date As String = "Start_date"

	''' <summary>
	''' 適用終了年月日
	''' </summary>
	Public Shared ReadOnly Property End_date As String
		Get
			Return m_End_date
		End Get
	End Property
	Private Shared m_End_date As String = "End_date"

	''' <summary>
	''' 拠点ID
	''' </summary>
	Public Shared ReadOnly Property Base_id As String
		Get
			Return m_Base_id
		End Get
	End Property
	''' <summary>
	''' Base_id and the following five names repeat, with identical values, in each sibling class.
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
