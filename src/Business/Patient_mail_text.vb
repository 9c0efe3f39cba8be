' Business object holding per-patient mail settings. It has three on/off flags, for reservation,
' cancel and announce mail, each paired with its own text, plus the audit columns. It is built
' empty, from 14 explicit values, or from a schema row. Both filling constructors assign the same
' properties in the same order.
Imports System

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Business
	''' <summary>
    ''' B_Patient_mail_textテーブルのビジネスオブジェクト
    ''' </summary>
	Public Class Patient_mail_text
		Inherits FENDAZA.Models.Patient_mail_text
		
		Public Sub New()
			Call MyBase.New()
			Call InitializeClass()
		End Sub
		
		''' <summary>
		''' Flag and text parameters alternate as Boolean then String for each of the three mail
		''' kinds. Thus reservation_flag is argument 3 and announce_mail_text is argument 8.
		''' </summary>
		Public Sub New( _
			ByVal patient_mail_text_id As Integer, _
			ByVal patient_id As Integer, _
			ByVal reservation_flag As Boolean, _
			ByVal reservation_mail_text As String, _
			ByVal cancel_flag As Boolean, _
			ByVal cancel_mail_text As String, _
			ByVal announce_flag As Boolean, _
			ByVal announce_mail_text As String, _
			ByVal base_id As Integer, _
			ByVal create_date As Date, _
			ByVal create_user_id As Integer, _
			ByVal update_date As Date, _
			ByVal update_user_id As Integer, _
			ByVal data_state As FENDAZA.Common.Enums.DataState _
		)
			Call MyBase.New()
			
			Me.Patient_mail_text_id = patient_mail_text_id
			Me.Patient_id = patient_id
			Me.Reservation_flag = reservation_flag
			' The text is stored whatever the matching flag says; a False flag does not clear it.
			Me.Reservation_mail_text = reservation_mail_text
			Me.Cancel_flag = cancel_flag
			Me.Cancel_mail_text = cancel_mail_text
			Me.Announce_flag = announce_flag
			Me.Announce_mail_text = announce_mail_text
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			Me.Data_state = data_state
		End Sub

		Public Sub New(ByVal row As FENDAZA.Schema.Patient_mail_textRow)
			Call MyBase.New()
						
			' Copies the same 14 row values in the same order as the value constructor.
			Me.Patient_mail_text_id = row.Patient_mail_text_id
			Me.Patient_id = row.Patient_id
			Me.Reservation_flag = row.Reservation_flag
			Me.Reservation_mail_text = row.Reservation_mail_text
			Me.Cancel_flag = row.Cancel_flag
			Me.Cancel_mail_text = row.Cancel_mail_text
			Me.Announce_flag = row.Announce_flag
			Me.Announce_mail_text = row.Announce_mail_text
			Me.Base_id = row.Base_id
			Me.Create_date = row.Create_date
			Me.Create_user_id = row.Create_user_id
			Me.Update_date = row.Update_date
			Me.Update_user_id = row.Update_user_id
			Me.Data_state = row.Data_state
		End Sub

		Private Sub InitializeClass()
		End Sub
	End Class
End Namespace
