' Wraps the Cg_value model, which ties one string Value to an option, column, layout, patient, row
' number and medical record by id. The value and row constructors assign the same fourteen
' properties in the same order. The parameterless constructor only runs the empty InitializeClass.
Namespace Business

Public Class Cg_value
    Inherits FENDAZA.Models.Cg_value

    Public Sub New()
	    InitializeClass()
	End Sub

	''' <summary>
	''' Callers pass every argument by position. The adjacent Integer ids (option, column, layout,
	''' patient, row_no, medicalrecord) still compile if two are swapped, so keep their order
	''' intact.
	''' </summary>
	Public Sub New(ByVal value_id As Integer, ByVal value As String, ByVal option_id As Integer, ByVal column_id As Integer, ByVal layout_id As Integer, ByVal patient_id As Integer, ByVal row_no As Integer, ByVal medicalrecord_id As Integer, ByVal base_id As Integer, ByVal create_date As System.DateTime, ByVal create_user_id As Integer, ByVal update_date As System.DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Value_id = value_id
        Me.Value = value
        Me.Option_id = option_id
        Me.Column_id = column_id
        Me.Layout_id = layout_id
        Me.Patient_id = patient_id
        Me.Row_no = row_no
        Me.Medicalrecord_id = medicalrecord_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As FENDAZA.Schema.Cg_valueRow)
        Me.Value_id = row.Value_id
        Me.Value = row.Value
        Me.Option_id = row.Option_id
        Me.Column_id = row.Column_id
        Me.Layout_id = row.Layout_id
        Me.Patient_id = row.Patient_id
        Me.Row_no = row.Row_no
        Me.Medicalrecord_id = row.Medicalrecord_id
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor, so setup placed here would not apply to
    ''' objects built from values or rows.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
