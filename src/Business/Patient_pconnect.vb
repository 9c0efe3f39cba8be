' Business object linking a patient id to a member id and a bpass id string, plus base id, audit
' columns and data state. It is built empty, from ten explicit values, or from a schema row. Both
' filling constructors copy the values unchanged.
Imports System

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Business
	''' <summary>
    ''' B_patient_pconnectテーブルのビジネスオブジェクト
    ''' </summary>
	Public Class Patient_pconnect
		Inherits FENDAZA.Models.Patient_pconnect
		
		Public Sub New()
			Call MyBase.New()
			Call InitializeClass()
		End Sub
		
		Public Sub New( _
			ByVal patient_pconnect_id As Integer, _
			ByVal patient_id As Integer, _
			ByVal member_id As Integer, _
			ByVal bpass_id As String, _
			ByVal base_id As Integer, _
			ByVal create_date As Date, _
			ByVal create_user_id As Integer, _
			ByVal update_date As Date, _
			ByVal update_user_id As Integer, _
			ByVal data_state As FENDAZA.Common.Enums.DataState _
		)
			Call MyBase.New()
			
			Me.Patient_pconnect_id = patient_pconnect_id
			Me.Patient_id = patient_id
			' Member_id and Bpass_id are stored independently. Nothing here requires either to be
			' set or checks them against Patient_id.
			Me.Member_id = member_id
			Me.Bpass_id = bpass_id
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			Me.Data_state = data_state
		End Sub

		Public Sub New(ByVal row As FENDAZA.Schema.Patient_pconnectRow)
			Call MyBase.New()
						
			' Copies the same ten properties from the row in the same order.
			Me.Patient_pconnect_id = row.Patient_pconnect_id
			Me.Patient_id = row.Patient_id
			Me.Member_id = row.Member_id
			Me.Bpass_id = row.Bpass_id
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
