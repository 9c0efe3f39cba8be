' Exposes a longer list of name strings as shared read-only properties, each returning a private
' field whose text equals the property identifier. Several names repeat text found in other
' classes of this namespace, so an edit to a field here does not change the matching field
' elsewhere. Unlike its neighbours, this class places extra names after the common trailing group.
Namespace Columns
Public NotInheritable Class Division_receipt

	''' <summary>
	''' With only a private constructor and the NotInheritable modifier, the class can be neither
	''' instantiated nor extended.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' No code in the class writes to these fields after initialization, so each property keeps
	''' returning its declared text.
	''' </summary>
	Private Shared m_Division_receipt_id As String = "Division_receipt_id"
	Public Shared ReadOnly Property Division_receipt_id() As String
		Get
			Return m_Division_receipt_id
		End Get
	End Property
	''' <summary>
	''' Division_receipt_sum_id is distinct from Division_receipt_id, differing by the _sum part.
	''' </summary>
	Private Shared m_Division_receipt_sum_id As String = "Division_receipt_sum_id"
	Public Shared ReadOnly Property Division_receipt_sum_id() As String
		Get
			Return m_Division_receipt_sum_id
		End Get
	End Property
	''' <summary>
	''' Zainum and Rennum are separate strings; nothing here relates or orders them.
	''' </summary>
	Private Shared m_Zainum As String = "Zainum"
	Public Shared ReadOnly Property Zainum() As String
		Get
			Return m_Zainum
		End Get
	End Property
	Private Shared m_Rennum As String = "Rennum"
	Public Shared ReadOnly Property Rennum() As String
		Get
			Return m_Rennum
		End Get
	End Property
	Private Shared m_Division_category As String = "Division_category"
	Public Shared ReadOnly Property Division_category() As String
		Get
			Return m_Division_category
		End Get
	End Property
	Private Shared m_Syoho_kbn As String = "Syoho_kbn"
	Public Shared ReadOnly Property Syoho_kbn() As String
		Get
			Return m_Syoho_kbn
		End Get
	End Property
	''' <summary>
	''' Division_code, Master_code and Master_kind have the same text as the properties of those
	''' names in Division_disease_set.
	''' </summary>
	Private Shared m_Division_code As String = "Division_code"
	Public Shared ReadOnly Property Division_code() As String
		Get
			Return m_Division_code
		End Get
	End Property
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
	''' Suryo and the later Disp_suryo are different strings, as are Tensu and Tensu_discrimination,
	''' so each name needs its own property.
	''' </summary>
	Private Shared m_Suryo As String = "Suryo"
	Public Shared ReadOnly Property Suryo() As String
		Get
			Return m_Suryo
		End Get
	End Property
	''' <summary>
	''' AUTO_KBN is all upper case, both as the property and as its text, unlike the mixed-case
	''' names around it, so any case-sensitive comparison must use it exactly as written.
	''' </summary>
	Private Shared m_AUTO_KBN As String = "AUTO_KBN"
	Public Shared ReadOnly Property AUTO_KBN() As String
		Get
			Return m_AUTO_KBN
		End Get
	End Property
	Private Shared m_Tensu_discrimination As String = "Tensu_discrimination"
	Public Shared ReadOnly Property Tensu_discrimination() As String
		Get
			Return m_Tensu_discrimination
		End Get
	End Property
	Private Shared m_Tensu As String = "Tensu"
	Public Shared ReadOnly Property Tensu() As String
		Get
			Return m_Tensu
		End Get
	End Property
	Private Shared m_Amount As String = "Amount"
	Public Shared ReadOnly Property Amount() As String
		Get
			Return m_Amount
		End Get
	End Property
	''' <summary>
	''' Input_comment is separate from the numbered Input_1 to Input_4, whose digits are part of
	''' each name.
	''' </summary>
	Private Shared m_Input_comment As String = "Input_comment"
	Public Shared ReadOnly Property Input_comment() As String
		Get
			Return m_Input_comment
		End Get
	End Property
	Private Shared m_Input_1 As String = "Input_1"
	Public Shared ReadOnly Property Input_1() As String
		Get
			Return m_Input_1
		End Get
	End Property
	Private Shared m_Input_2 As String = "Input_2"
	Public Shared ReadOnly Property Input_2() As String
		Get
			Return m_Input_2
		End Get
	End Property
	Private Shared m_Input_3 As String = "Input_3"
	Public Shared ReadOnly Property Input_3() As String
		Get
			Return m_Input_3
		End Get
	End Property
	Private Shared m_Input_4 As String = "Input_4"
	Public Shared ReadOnly Property Input_4() As String
		Get
			Return m_Input_4
		End Get
	End Property
	''' <summary>
	''' Generic_flg and Mix_flg use the short flg ending, so a search for names ending in flag will
	''' not find them.
	''' </summary>
	Private Shared m_Generic_flg As String = "Generic_flg"
	Public Shared ReadOnly Property Generic_flg() As String
		Get
			Return m_Generic_flg
		End Get
	End Property
	Private Shared m_Mix_flg As String = "Mix_flg"
	Public Shared ReadOnly Property Mix_flg() As String
		Get
			Return m_Mix_flg
		End Get
	End Property
	Private Shared m_Disp_suryo As String = "Disp_suryo"
	Public Shared ReadOnly Property Disp_suryo() As String
		Get
			Return m_Disp_suryo
		End Get
	End Property
	Private Shared m_Disp_unit_code As String = "Disp_unit_code"
	Public Shared ReadOnly Property Disp_unit_code() As String
		Get
			Return m_Disp_unit_code
		End Get
	End Property
	''' <summary>
	''' Base_id through Data_state form the trailing group seen in most classes of this namespace,
	''' but here that group does not end the list.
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
	''' <summary>
	''' Bunkatsu1 to Bunkatsu3 follow Data_state, so this class's list does not end with the common
	''' group; their digits are part of each name.
	''' </summary>
	Private Shared m_Bunkatsu1 As String = "Bunkatsu1"
	Public Shared ReadOnly Property Bunkatsu1() As String
		Get
			Return m_Bunkatsu1
		End Get
	End Property
	Private Shared m_Bunkatsu2 As String = "Bunkatsu2"
	Public Shared ReadOnly Property Bunkatsu2() As String
		Get
			Return m_Bunkatsu2
		End Get
	End Property
	Private Shared m_Bunkatsu3 As String = "Bunkatsu3"
	Public Shared ReadOnly Property Bunkatsu3() As String
		Get
			Return m_Bunkatsu3
		End Get
	End Property

End Class
End Namespace
