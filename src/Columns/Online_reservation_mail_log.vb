' Gives the fixed names for log entries of online reservation mails as shared read-only strings
' that equal their property names. The names cover the log number, reservation kind, send date,
' the reservation and patient concerned, the announcement it refers to, the sent body and the send
' state. The type has no instances and no subclasses. Each value is fixed by a field initializer
' during shared initialization. Patient_id and the trailing six names share their text with
' same-named members of other classes.
Namespace Columns
Public NotInheritable Class Online_reservation_mail_log

	''' <summary>
	''' Blocks instances, so every name is reached as Columns.Online_reservation_mail_log.Member.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' オンライン予約メールログ番号
	''' </summary>
	Public Shared ReadOnly Property Online_reservation_mail_log_id As String
		Get
			Return m_Online_reservation_mail_log_id
		End Get
	End Property
	Private Shared m_Online_reservation_mail_log_id As String = "Online_reservation_mail_log_id"

	''' <summary>
	''' オンライン予約区分
	''' </summary>
	Public Shared ReadOnly Property Online_reservation_kbn As String
		Get
			Return m_Online_reservation_kbn
		End Get
	End Property
	Private Shared m_Online_reservation_kbn As String = "Online_reservation_kbn"

	''' <summary>
	''' 送信日付
	''' </summary>
	Public Shared ReadOnly Property Send_date As String
		Get
			Return m_Send_date
		End Get
	End Property
	Private Shared m_Send_date As String = "Send_date"

	''' <summary>
	''' 予約番号
	''' </summary>
	Public Shared ReadOnly Property Reservation_id As String
		Get
			Return m_Reservation_id
		End Get
	End Property
	Private Shared m_Reservation_id As String = "Reservation_id"

	''' <summary>
	''' 患者ID
	''' </summary>
	Public Shared ReadOnly Property Patient_id As String
		Get
			Return m_Patient_id
		End Get
	End Property
	''' <summary>
	''' This has the same text as the Patient_id of Patient, Patient_anamnesis and Patient_disease,
	''' so a name taken from any of them compares equal.
	''' </summary>
	Private Shared m_Patient_id As String = "Patient_id"

	''' <summary>
	''' 予約日
	''' </summary>
	Public Shared ReadOnly Property Reservation_date As String
		Get
			Return m_Reservation_date
		End Get
	End Property
	Private Shared m_Reservation_date As String = "Reservation_date"

	''' <summary>
	''' 診療開始時間
	''' </summary>
	Public Shared ReadOnly Property Reservation_start_date As String
		Get
			Return m_Reservation_start_date
		End Get
	End Property
	''' <summary>
	''' The value is Reservation_start_date, separate from Reservation_date just above. Keep the two
	''' apart when matching names, since one is not a prefix-safe match for the other.
	''' </summary>
	Private Shared m_Reservation_start_date As String = "Reservation_start_date"

	''' <summary>
	''' 通知済ログ番号
	''' </summary>
	Public Shared ReadOnly Property Announce_mail_log_id As String
		Get
			Return m_Announce_mail_log_id
		End Get
	End Property
	Private Shared m_Announce_mail_log_id As String = "Announce_mail_log_id"

	''' <summary>
	''' 通知済通知時間
	''' </summary>
	Public Shared ReadOnly Property Announce_time As String
		Get
			Return m_Announce_time
		End Get
	End Property
	''' <summary>
	''' This is a single Announce_time, unlike the numbered Announce_time1 and Announce_time2 of
	''' Online_reservation_mail, so none of the three strings equals another.
	''' </summary>
	Private Shared m_Announce_time As String = "Announce_time"

	''' <summary>
	''' 送信本文
	''' </summary>
	Public Shared ReadOnly Property Send_body As String
		Get
			Return m_Send_body
		End Get
	End Property
	Private Shared m_Send_body As String = "Send_body"

	''' <summary>
	''' 送信状況
	''' </summary>
	Public Shared ReadOnly Property Send_state As String
		Get
			Return m_Send_state
		End Get
	End Property
	Private Shared m_Send_state As String = "Send_state"

	''' <summary>
	''' 拠点ID
	''' </summary>
	Public Shared ReadOnly Property Base_id As String
		Get
			Return m_Base_id
		End Get
	End Property
	''' <summary>
	''' The six names from here to the end match the trailing members of each sibling class, text
	''' for text.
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
