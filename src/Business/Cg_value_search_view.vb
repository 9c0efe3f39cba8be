' Wraps the Cg_value_search_view model, a flat record that carries a Cg_value's ids and Value
' together with patient details: medical number, name, four Boolean Dm_ and Mail_ flags and a
' pconnect id. It can be built empty, from positional values, or from a schema row. Both filled
' constructors set the same twenty-one properties in the same order.
Namespace Business
''' <summary>
''' Tags the class for BusinessObjectProperty with 0, a label string and VisibleEnum.Show. The
''' meaning of each argument is defined by that attribute.
''' </summary>
<BusinessObjectProperty(0, "脱毛カルテ", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
Public Class Cg_value_search_view
    Inherits FENDAZA.Models.Cg_value_search_view

    Public Sub New()
	    InitializeClass()
	End Sub

    ''' <summary>
    ''' Medical_no is a String in this class, so a medical number is stored character for character
    ''' as passed.
    ''' </summary>
    Public Sub New(ByVal value_id As Integer, ByVal value As String, ByVal option_id As Integer, ByVal column_id As Integer, ByVal layout_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal row_no As Integer, ByVal medicalrecord_id As Integer, ByVal dm_home_flag As Boolean, ByVal dm_other_flag As Boolean, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile_allowed_flag As Boolean, ByVal patient_pconnect_id As Integer, ByVal base_id As Integer, ByVal create_date As System.DateTime, ByVal create_user_id As Integer, ByVal update_date As System.DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Value_id = value_id
        Me.Value = value
        Me.Option_id = option_id
        Me.Column_id = column_id
        Me.Layout_id = layout_id
        Me.Patient_id = patient_id
        Me.Medical_no = medical_no
        Me.Patient_name = patient_name
        Me.Row_no = row_no
        Me.Medicalrecord_id = medicalrecord_id
        ' The four permission flags are independent Booleans in consecutive positions, so a
        ' swapped argument compiles without warning.
        Me.Dm_home_flag = dm_home_flag
        Me.Dm_other_flag = dm_other_flag
        Me.Mail_personal_allowed_flag = mail_personal_allowed_flag
        Me.Mail_mobile_allowed_flag = mail_mobile_allowed_flag
        Me.Patient_pconnect_id = patient_pconnect_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Mirrors the value constructor property for property, reading each value from the row without
    ''' conversion here. It skips InitializeClass.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Cg_value_search_viewRow)
        Me.Value_id = row.Value_id
        Me.Value = row.Value
        Me.Option_id = row.Option_id
        Me.Column_id = row.Column_id
        Me.Layout_id = row.Layout_id
        Me.Patient_id = row.Patient_id
        Me.Medical_no = row.Medical_no
        Me.Patient_name = row.Patient_name
        Me.Row_no = row.Row_no
        Me.Medicalrecord_id = row.Medicalrecord_id
        Me.Dm_home_flag = row.Dm_home_flag
        Me.Dm_other_flag = row.Dm_other_flag
        Me.Mail_personal_allowed_flag = row.Mail_personal_allowed_flag
        Me.Mail_mobile_allowed_flag = row.Mail_mobile_allowed_flag
        Me.Patient_pconnect_id = row.Patient_pconnect_id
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
