' Provides fixed name strings through shared read-only properties on a class that cannot be
' instantiated or inherited. Each returns a private shared field holding text identical to the
' property name. Memo_id, Memo_date, Memo_text, Base_id and the five closing create, update and
' state names also appear in Calendar_memo, but each class keeps its own copies.
Namespace Columns
Public NotInheritable Class Calendar_line_memo
	''' <summary>
	''' No instance or subclass is possible, so callers read the names through the class, for
	''' example Calendar_line_memo.Memo_text.
	''' </summary>
	Private Sub New()
	End Sub

	'メモID
	Public Shared ReadOnly Property Memo_id() As String
        Get
            Return m_Memo_id
        End Get
    End Property
	''' <summary>
	''' "Memo_id" has the same text as Calendar_memo.Memo_id. Editing one class's field does not
	''' change the other.
	''' </summary>
	Private Shared m_Memo_id As String = "Memo_id"

	'メモ日付
	Public Shared ReadOnly Property Memo_date() As String
        Get
            Return m_Memo_date
        End Get
    End Property
	Private Shared m_Memo_date As String = "Memo_date"

	'開始部屋ID
	Public Shared ReadOnly Property Start_room_id() As String
        Get
            Return m_Start_room_id
        End Get
    End Property
	''' <summary>
	''' Start_room_id and End_room_id, like Start_time and End_time, are separate strings. Nothing
	''' here ties them together or checks their order.
	''' </summary>
	Private Shared m_Start_room_id As String = "Start_room_id"

	'終了部屋ID
	Public Shared ReadOnly Property End_room_id() As String
        Get
            Return m_End_room_id
        End Get
    End Property
	Private Shared m_End_room_id As String = "End_room_id"

	'メモ開始時刻
	Public Shared ReadOnly Property Start_time() As String
        Get
            Return m_Start_time
        End Get
    End Property
	Private Shared m_Start_time As String = "Start_time"

	'メモ終了時刻
	Public Shared ReadOnly Property End_time() As String
        Get
            Return m_End_time
        End Get
    End Property
	Private Shared m_End_time As String = "End_time"

	'メモ内容
	Public Shared ReadOnly Property Memo_text() As String
        Get
            Return m_Memo_text
        End Get
    End Property
	Private Shared m_Memo_text As String = "Memo_text"

	'親メモID
	Public Shared ReadOnly Property Parent_memo_id() As String
        Get
            Return m_Parent_memo_id
        End Get
    End Property
	''' <summary>
	''' "Parent_memo_id" and "Memo_id" are distinct strings, so code must choose the property it
	''' means.
	''' </summary>
	Private Shared m_Parent_memo_id As String = "Parent_memo_id"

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
	''' <summary>
	''' Shared fields are initialized before the first getter call and are never reassigned in the
	''' class, so every read returns this same text.
	''' </summary>
	Private Shared m_Update_user_id As String = "Update_user_id"

	'データ状態
	Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
	''' <summary>
	''' Data_state closes the class in the same position it holds in the other Columns classes.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
