' Exposes fixed name strings through shared read-only properties on a class that cannot be created
' or inherited. Each string equals its property's name. Memo_id, Memo_date, Memo_text, Base_id and
' the five closing create, update and state names are also in Calendar_line_memo, each held in its
' own field.
Namespace Columns
Public NotInheritable Class Calendar_memo
	''' <summary>
	''' The private constructor leaves class-name access, such as Calendar_memo.Seq, as the only way
	''' in.
	''' </summary>
	Private Sub New()
	End Sub

	'メモID
	Public Shared ReadOnly Property Memo_id() As String
        Get
            Return m_Memo_id
        End Get
    End Property
	Private Shared m_Memo_id As String = "Memo_id"

	'メモ日付
	Public Shared ReadOnly Property Memo_date() As String
        Get
            Return m_Memo_date
        End Get
    End Property
	Private Shared m_Memo_date As String = "Memo_date"

	'メモ
	Public Shared ReadOnly Property Memo_text() As String
        Get
            Return m_Memo_text
        End Get
    End Property
	''' <summary>
	''' "Memo_text" matches Calendar_line_memo.Memo_text letter for letter.
	''' </summary>
	Private Shared m_Memo_text As String = "Memo_text"

	'表示順
	Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
	''' <summary>
	''' "Seq" is also the text of the Seq names in Cg_column, Cg_custom_detail, Cg_custom_layout,
	''' Cg_layout and Cg_option.
	''' </summary>
	Private Shared m_Seq As String = "Seq"

	'背景色
	Public Shared ReadOnly Property Back_color() As String
        Get
            Return m_Back_color
        End Get
    End Property
	''' <summary>
	''' Back_color is unique to this class among those shown. Like the rest, it is only a name, with
	''' no value or type attached.
	''' </summary>
	Private Shared m_Back_color As String = "Back_color"

	'事業所ID
	Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
	Private Shared m_Base_id As String = "Base_id"

	'作成日
	Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
	Private Shared m_Create_date As String = "Create_date"

	'作成者ID
	Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
	Private Shared m_Create_user_id As String = "Create_user_id"

	'更新日
	Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
	Private Shared m_Update_date As String = "Update_date"

	'更新者ID
	Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
	Private Shared m_Update_user_id As String = "Update_user_id"

	'データ状態
	Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
	''' <summary>
	''' Nothing in the class reassigns these fields after initialization, so each getter always
	''' returns its original text.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
