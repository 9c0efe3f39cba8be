' Business object for one inspection entry of a patient. It links the patient, medical record and
' inspection ids with a date, a completion flag and remarks. Instances are created empty, from 13
' explicit values, or from a schema row. Both value-taking constructors assign the same properties
' in the same order.
Imports System

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Business
	''' <summary>
    ''' B_Patient_inspectionテーブルのビジネスオブジェクト
    ''' </summary>
	Public Class Patient_inspection
		Inherits FENDAZA.Models.Patient_inspection
		
		Public Sub New()
			Call MyBase.New()
			Call InitializeClass()
		End Sub
		
		''' <summary>
		''' patient_id, medicalrecord_id and inspection_id are consecutive Integers at arguments 2
		''' to 4, so only their order at call sites keeps the three links straight.
		''' </summary>
		Public Sub New( _
			ByVal patient_inspection_id As Integer, _
			ByVal patient_id As Integer, _
			ByVal medicalrecord_id As Integer, _
			ByVal inspection_id As Integer, _
			ByVal inspection_date As Date, _
			ByVal completion_flag As Boolean, _
			ByVal remarks As String, _
			ByVal base_id As Integer, _
			ByVal create_date As Date, _
			ByVal create_user_id As Integer, _
			ByVal update_date As Date, _
			ByVal update_user_id As Integer, _
			ByVal data_state As FENDAZA.Common.Enums.DataState _
		)
			Call MyBase.New()
			
			Me.Patient_inspection_id = patient_inspection_id
			Me.Patient_id = patient_id
			Me.Medicalrecord_id = medicalrecord_id
			Me.Inspection_id = inspection_id
			Me.Inspection_date = inspection_date
			' Completion_flag is a plain Boolean, so it has no third state for an unknown
			' completion.
			Me.Completion_flag = completion_flag
			Me.Remarks = remarks
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			Me.Data_state = data_state
		End Sub

		Public Sub New(ByVal row As FENDAZA.Schema.Patient_inspectionRow)
			Call MyBase.New()
						
			Me.Patient_inspection_id = row.Patient_inspection_id
			Me.Patient_id = row.Patient_id
			Me.Medicalrecord_id = row.Medicalrecord_id
			Me.Inspection_id = row.Inspection_id
			Me.Inspection_date = row.Inspection_date
			Me.Completion_flag = row.Completion_flag
			Me.Remarks = row.Remarks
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
