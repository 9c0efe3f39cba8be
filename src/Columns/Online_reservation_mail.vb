' Supplies the fixed names for online reservation mail settings as shared read-only strings. These
' cover the subject, header and footer for reservation, cancel and announce mails, two announce
' timings, a mail address and two division codes. The class cannot be created or subclassed. Each
' getter hands back a private shared field initialized to text equal to the property name. The six
' names at the end repeat with identical values in sibling classes such as Patient and
' Oxygen_price.
Namespace Columns
Public NotInheritable Class Online_reservation_mail

	''' <summary>
	''' Private, so the names are read through the type and never through an instance.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' オンライン予約メール番号
	''' </summary>
	Public Shared ReadOnly Property Online_reservation_mail_id As String
		Get
			Return m_Online_reservation_mail_id
		End Get
	End Property
	''' <summary>
	''' Only a getter is exposed, so callers cannot replace this value. The backing field is
	''' assigned only by its initializer within the shown class.
	''' </summary>
	Private Shared m_Online_reservation_mail_id As String = "Online_reservation_mail_id"

	''' <summary>
	''' 予約メール件名
	''' </summary>
	Public Shared ReadOnly Property Reservation_subject As String
		Get
			Return m_Reservation_subject
		End Get
	End Property
	Private Shared m_Reservation_subject As String = "Reservation_subject"

	''' <summary>
	''' 予約メール ヘッダー
	''' </summary>
	Public Shared ReadOnly Property Reservation_header As String
		Get
			Return m_Reservation_header
		End Get
	End Property
	''' <summary>
	''' Reservation, cancel and announce mails each get their own subject, header and footer names,
	''' nine strings in all. Each is prefixed by its mail kind, so the kind word is part of the text
	''' to match.
	''' </summary>
	Private Shared m_Reservation_header As String = "Reservation_header"

	''' <summary>
	''' 予約メール フッター
	''' </summary>
	Public Shared ReadOnly Property Reservation_footer As String
		Get
			Return m_Reservation_footer
		End Get
	End Property
	Private Shared m_Reservation_footer As String = "Reservation_footer"

	''' <summary>
	''' キャンセルメール件名
	''' </summary>
	Public Shared ReadOnly Property Cancel_subject As String
		Get
			Return m_Cancel_subject
		End Get
	End Property
	Private Shared m_Cancel_subject As String = "Cancel_subject"

	''' <summary>
	''' キャンセルメール ヘッダー
	''' </summary>
	Public Shared ReadOnly Property Cancel_header As String
		Get
			Return m_Cancel_header
		End Get
	End Property
	Private Shared m_Cancel_header As String = "Cancel_header"

	''' <summary>
	''' キャンセルメール フッター
	''' </summary>
	Public Shared ReadOnly Property Cancel_footer As String
		Get
			Return m_Cancel_footer
		End Get
	End Property
	Private Shared m_Cancel_footer As String = "Cancel_footer"

	''' <summary>
	''' お知らせメール1時間
	''' </summary>
	Public Shared ReadOnly Property Announce_time1 As String
		Get
			Return m_Announce_time1
		End Get
	End Property
	''' <summary>
	''' Announce_time1 and Announce_time2 are two distinct strings. The log class has a single
	''' Announce_time, which is a third value, so neither of these compares equal to it.
	''' </summary>
	Private Shared m_Announce_time1 As String = "Announce_time1"

	''' <summary>
	''' お知らせメール1時間（時）
	''' </summary>
	Public Shared ReadOnly Property Announce_time2 As String
		Get
			Return m_Announce_time2
		End Get
	End Property
	Private Shared m_Announce_time2 As String = "Announce_time2"

	''' <summary>
	''' お知らせメール件名
	''' </summary>
	Public Shared ReadOnly Property Announce_subject As String
		Get
			Return m_Announce_subject
		End Get
	End Property
	Private Shared m_Announce_subject As String = "Announce_subject"

	''' <summary>
	''' お知らせメール ヘッダー
	''' </summary>
	Public Shared ReadOnly Property Announce_header As String
		Get
			Return m_Announce_header
		End Get
	End Property
	Private Shared m_Announce_header As String = "Announce_header"

	''' <summary>
	''' お知らせメール フッター
	''' </summary>
	Public Shared ReadOnly Property Announce_footer As String
		Get
			Return m_Announce_footer
		End Get
	End Property
	Private Shared m_Announce_footer As String = "Announce_footer"

	''' <summary>
	''' メールアドレス
	''' </summary>
	Public Shared ReadOnly Property Mail_address As String
		Get
			Return m_Mail_address
		End Get
	End Property
	Private Shared m_Mail_address As String = "Mail_address"

	''' <summary>
	''' メール区分
	''' </summary>
	Public Shared ReadOnly Property Mail_kbn As String
		Get
			Return m_Mail_kbn
		End Get
	End Property
	''' <summary>
	''' Mail_kbn and Date_kbn both end in the kbn suffix and differ only in their first word, so a
	''' suffix match alone cannot tell them apart.
	''' </summary>
	Private Shared m_Mail_kbn As String = "Mail_kbn"

	''' <summary>
	''' 時間区分
	''' </summary>
	Public Shared ReadOnly Property Date_kbn As String
		Get
			Return m_Date_kbn
		End Get
	End Property
	Private Shared m_Date_kbn As String = "Date_kbn"

	''' <summary>
	''' 拠点ID
	''' </summary>
	Public Shared ReadOnly Property Base_id As String
		Get
			Return m_Base_id
		End Get
	End Property
	''' <summary>
	''' From Base_id on, the six names have the same text as the same-named properties of the
	''' sibling classes. A string taken from one class therefore cannot show which class supplied
	''' it.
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
