' Introduction templates can be built three ways: empty, from one argument per field, or by
' copying a typed schema row. Both filled constructors first call the base parameterless
' constructor. They then set every inherited property, so the object holds the same values
' whichever source was used. Neither of them runs InitializeClass; only the empty constructor
' calls it.
Namespace Business
Public Class Introduction_template
    Inherits FENDAZA.Models.Introduction_template

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' Takes the 25 values in the order the properties are set below, ending with the audit fields
    ''' and Data_state. Me is needed on every line because VB treats names such as zipcode and
    ''' Zipcode as the same identifier. Without Me, each line would assign a parameter to itself and
    ''' leave the property untouched.
    ''' </summary>
    Public Sub New(introduction_template_id As Integer, introduction_template_name As String, institution_id As Integer, zipcode As String, address1 As String, address2 As String, doctor As String, name_title_kbn As FENDAZA.Common.Enums.NameTitle, diseasename As String, introduction_goal As String, anamnesis As String, condition As String, meidcal As String, drug_now As String, remarks As String, seq As Integer, services As String, content As String, institution_name As String, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Introduction_template_id = introduction_template_id
        Me.Introduction_template_name = introduction_template_name
        Me.Institution_id = institution_id
        Me.Zipcode = zipcode
        Me.Address1 = address1
        Me.Address2 = address2
        Me.Doctor = doctor
        Me.Name_title_kbn = name_title_kbn
        Me.Diseasename = diseasename
        Me.Introduction_goal = introduction_goal
        Me.Anamnesis = anamnesis
        Me.Condition = condition
        Me.Meidcal = meidcal
        Me.Drug_now = drug_now
        Me.Remarks = remarks
        Me.Seq = seq
        Me.Services = services
        Me.Content = content
        Me.Institution_name = institution_name
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    ''' <summary>
    ''' Copies each typed column of the row straight onto the property of the same name. No null or
    ''' DBNull check is made here, so any such handling rests with the row's own property getters.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Introduction_templateRow)
        MyBase.New()

        Me.Introduction_template_id = row.Introduction_template_id
        Me.Introduction_template_name = row.Introduction_template_name
        Me.Institution_id = row.Institution_id
        Me.Zipcode = row.Zipcode
        Me.Address1 = row.Address1
        Me.Address2 = row.Address2
        Me.Doctor = row.Doctor
        Me.Name_title_kbn = row.Name_title_kbn
        Me.Diseasename = row.Diseasename
        Me.Introduction_goal = row.Introduction_goal
        Me.Anamnesis = row.Anamnesis
        Me.Condition = row.Condition
        Me.Meidcal = row.Meidcal
        Me.Drug_now = row.Drug_now
        Me.Remarks = row.Remarks
        Me.Seq = row.Seq
        Me.Services = row.Services
        Me.Content = row.Content
        Me.Institution_name = row.Institution_name
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Empty hook. Only the parameterless constructor calls it, so setup placed here would not run
    ''' for objects built from arguments or from a row.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
