' Exposes fixed text names as shared read-only string properties on a class that cannot be created
' or inherited. Each getter returns a private shared field whose initializer sets it to text
' identical to the property's own name. Callers can therefore refer to a name through a
' compiler-checked member instead of typing the literal. No member takes input. Each field is set
' during the class's shared initialization, before the first property read returns.
Namespace Columns
Public NotInheritable Class Nenreikubun

	''' <summary>
	''' The private constructor, together with NotInheritable, means the class is only ever used
	''' through its shared members, as in Columns.Nenreikubun.Base_id.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' 年齢区分コード
	''' </summary>
	Public Shared ReadOnly Property Nenrei_kubun_code As String
		Get
			Return m_Nenrei_kubun_code
		End Get
	End Property
	''' <summary>
	''' This is a shared field rather than a Const, so none of these names can appear where Visual
	''' Basic demands a constant expression, such as an attribute argument or another Const.
	''' </summary>
	Private Shared m_Nenrei_kubun_code As String = "Nenrei_kubun_code"

	''' <summary>
	''' 年齢区分名
	''' </summary>
	Public Shared ReadOnly Property Nenrei_kubun_mei As String
		Get
			Return m_Nenrei_kubun_mei
		End Get
	End Property
	Private Shared m_Nenrei_kubun_mei As String = "Nenrei_kubun_mei"

	''' <summary>
	''' 年齢計算開始年齢
	''' </summary>
	Public Shared ReadOnly Property Nenrei_kubun_nenrei_kansan_saisho As String
		Get
			Return m_Nenrei_kubun_nenrei_kansan_saisho
		End Get
	End Property
	Private Shared m_Nenrei_kubun_nenrei_kansan_saisho As String = "Nenrei_kubun_nenrei_kansan_saisho"

	''' <summary>
	''' 年齢区分終了年齢（JPNの場合は-1を設定）
	''' </summary>
	Public Shared ReadOnly Property Nenrei_kubun_nenrei_kansan_saidai As String
		Get
			Return m_Nenrei_kubun_nenrei_kansan_saidai
		End Get
	End Property
	''' <summary>
	''' The getter is the only public route to this value. The field has no ReadOnly modifier, and
	''' no code in this class assigns it after the initializer.
	''' </summary>
	Private Shared m_Nenrei_kubun_nenrei_kansan_saidai As String = "Nenrei_kubun_nenrei_kansan_saidai"

	''' <summary>
	''' 開始年齢が０歳の時の開始日数
	''' </summary>
	Public Shared ReadOnly Property Nenrei_kubun_nissu_kansan_saisho As String
		Get
			Return m_Nenrei_kubun_nissu_kansan_saisho
		End Get
	End Property
	Private Shared m_Nenrei_kubun_nissu_kansan_saisho As String = "Nenrei_kubun_nissu_kansan_saisho"

	''' <summary>
	''' 終了年齢が０歳の時の終了日数（JPNの場合は-1を設定）
	''' </summary>
	Public Shared ReadOnly Property Nenrei_kubun_nissu_kansa_saidai As String
		Get
			Return m_Nenrei_kubun_nissu_kansa_saidai
		End Get
	End Property
	''' <summary>
	''' This value reads kansa_saidai, without the n of the kansan in the neighbouring names, so any
	''' text compared with it must use that exact spelling.
	''' </summary>
	Private Shared m_Nenrei_kubun_nissu_kansa_saidai As String = "Nenrei_kubun_nissu_kansa_saidai"

	''' <summary>
	''' 拠点ID
	''' </summary>
	Public Shared ReadOnly Property Base_id As String
		Get
			Return m_Base_id
		End Get
	End Property
	''' <summary>
	''' Base_id and the five names after it carry the same text as the same-named members ending the
	''' sibling classes, so the strings compare equal across classes.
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
