' Business object pairing a patient id with a medical number, plus base id, audit columns and data
' state. It is built empty, from eight explicit values, or from a schema row.
Imports System

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Business
	''' <summary>
    ''' B_Patient_numbering_commonテーブルのビジネスオブジェクト
    ''' </summary>
	Public Class Patient_numbering_common
		Inherits FENDAZA.Models.Patient_numbering_common
		
		Public Sub New()
			Call MyBase.New()
			Call InitializeClass()
		End Sub
		
		Public Sub New( _
			ByVal patient_id As Integer, _
			ByVal medical_no As String, _
			ByVal base_id As Integer, _
			ByVal create_date As Date, _
			ByVal create_user_id As Integer, _
			ByVal update_date As Date, _
			ByVal update_user_id As Integer, _
			ByVal data_state As FENDAZA.Common.Enums.DataState _
		)
			Call MyBase.New()
			
			Me.Patient_id = patient_id
			' Medical_no is a String copied as given, so leading zeros as in 00123 are kept. No
			' format or uniqueness check happens here.
			Me.Medical_no = medical_no
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			Me.Data_state = data_state
		End Sub

		Public Sub New(ByVal row As FENDAZA.Schema.Patient_numbering_commonRow)
			Call MyBase.New()
						
			' Sets the same eight properties, in the same order, as the value constructor.
			Me.Patient_id = row.Patient_id
			Me.Medical_no = row.Medical_no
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
