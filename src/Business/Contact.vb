' Wraps the Contact model, one contact entry for a patient. It holds a DateTime date, a String
' time, category and media enum codes, treatment and advertise ids, two content strings and an
' age. Both filled constructors set the same seventeen properties, and the parameterless
' constructor runs only the empty InitializeClass.
Namespace Business

Public Class Contact
    Inherits FENDAZA.Models.Contact

    Public Sub New()
	    InitializeClass()
	End Sub

	''' <summary>
	''' Content and Content_text are stored as two separate values. Age is taken as passed rather
	''' than derived from any date in this class.
	''' </summary>
	Public Sub New(ByVal contact_id As Integer, ByVal patient_id As Integer, ByVal contact_date As System.DateTime, ByVal contact_time As String, ByVal contact_category_kbn As FENDAZA.Common.Enums.ContactCategory, ByVal treatment_id As Integer, ByVal advertise_id As Integer, ByVal contact_media_kbn As FENDAZA.Common.Enums.ContactMedia, ByVal content As String, ByVal content_text As String, ByVal age As Integer, ByVal base_id As Integer, ByVal create_date As System.DateTime, ByVal create_user_id As Integer, ByVal update_date As System.DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
		Me.Contact_id = contact_id
		Me.Patient_id = patient_id
		Me.Contact_date = contact_date
		Me.Contact_time = contact_time
		Me.Contact_category_kbn = contact_category_kbn
		Me.Treatment_id = treatment_id
		Me.Advertise_id = advertise_id
		Me.Contact_media_kbn = contact_media_kbn
		Me.Content = content
		Me.Content_text = content_text
		Me.Age = age
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
	End Sub

    ''' <summary>
    ''' Row values are assigned directly, including the two enum kbns, with no check here that they
    ''' are defined members.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.ContactRow)
        Me.Contact_id = row.Contact_id
        Me.Patient_id = row.Patient_id
        Me.Contact_date = row.Contact_date
        Me.Contact_time = row.Contact_time
        Me.Contact_category_kbn = row.Contact_category_kbn
        Me.Treatment_id = row.Treatment_id
        Me.Advertise_id = row.Advertise_id
        Me.Contact_media_kbn = row.Contact_media_kbn
        Me.Content = row.Content
        Me.Content_text = row.Content_text
        Me.Age = row.Age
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
