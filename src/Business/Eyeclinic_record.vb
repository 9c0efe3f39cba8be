' Gives Models.Eyeclinic_record three constructors: empty, one argument per field, or a copy from
' an Eyeclinic_recordRow. Both filled constructors set the same twelve properties. These link a
' patient, a medical record category and a medical record id to an examination date and a block of
' record data.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Eyeclinic_record
	Inherits Models.Eyeclinic_record

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal eyeclinic_record_id As Integer, _
				ByVal patient_id As Integer, _
				ByVal medicalrecord_category_id As Integer, _
				ByVal examination_date As Date, _
				ByVal medicalrecord_data As String, _
				ByVal medicalrecord_id As Integer, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		Me.Eyeclinic_record_id = eyeclinic_record_id
		Me.Patient_id = patient_id
		Me.Medicalrecord_category_id = medicalrecord_category_id
		Me.Examination_date = examination_date
		' Medicalrecord_data is kept as a single string exactly as passed. Nothing here parses or
		' checks its content.
		Me.Medicalrecord_data = medicalrecord_data
		Me.Medicalrecord_id = medicalrecord_id
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Does not call InitializeClass. Under Option Strict On, each copy compiles only when the row
	''' property's type widens to the model property's type.
	''' </summary>
	Public Sub New(ByVal row As Eyeclinic_recordRow)
        Me.Eyeclinic_record_id = row.Eyeclinic_record_id
        Me.Patient_id = row.Patient_id
        Me.Medicalrecord_category_id = row.Medicalrecord_category_id
        Me.Examination_date = row.Examination_date
        Me.Medicalrecord_data = row.Medicalrecord_data
        Me.Medicalrecord_id = row.Medicalrecord_id
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region


End Class
End Namespace
