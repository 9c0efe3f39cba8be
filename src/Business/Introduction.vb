' Builds Introduction objects over FENDAZA.Models.Introduction from 25 arguments or from a
' FENDAZA.Schema.IntroductionRow, copying each value into an inherited property unchanged. An
' introduction stores both an Institution_id and a separate Institution_name, together with
' address, doctor, Name_title_kbn and several free-text String members. The constructors neither
' reconcile the id with the name nor fill either one from the other.
Namespace Business
Public Class Introduction
    Inherits  FENDAZA.Models.Introduction

    Public Sub New()
      Call Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' created_date (third) and create_date (twenty-first) are different parameters stored in the
    ''' different properties Created_date and Create_date; swapping them compiles because both are
    ''' DateTime. name_title_kbn is typed as the NameTitle enum, so only a cast integer could put an
    ''' undefined value there.
    ''' </summary>
    Public Sub New( _
             ByVal introduction_id As global.System.Int32,  _
             ByVal patient_id As global.System.Int32,  _
             ByVal created_date As global.System.DateTime,  _
             ByVal institution_id As global.System.Int32,  _
             ByVal zipcode As global.System.String,  _
             ByVal address1 As global.System.String,  _
             ByVal address2 As global.System.String,  _
             ByVal doctor As global.System.String,  _
             ByVal name_title_kbn As Global.FENDAZA.Common.Enums.NameTitle,  _
             ByVal diseasename As global.System.String,  _
             ByVal introduction_goal As global.System.String,  _
             ByVal anamnesis As global.System.String,  _
             ByVal condition As global.System.String,  _
             ByVal meidcal As global.System.String,  _
             ByVal drug_now As global.System.String,  _
             ByVal remarks As global.System.String,  _
             ByVal services As global.System.String,  _
             ByVal content As global.System.String,  _
             ByVal institution_name As global.System.String,  _
             ByVal base_id As global.System.Int32,  _
             ByVal create_date As global.System.DateTime,  _
             ByVal create_user_id As global.System.Int32,  _
             ByVal update_date As global.System.DateTime,  _
             ByVal update_user_id As global.System.Int32,  _
             ByVal data_state As Global.FENDAZA.Common.Enums.DataState)
        Me.Introduction_id = introduction_id
        Me.Patient_id = patient_id
        Me.Created_date = created_date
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
    ''' Reads the row members in the same order as the value constructor. A column added to one path
    ''' but not the other leaves that property at its default for objects built the other way.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.IntroductionRow)
        Me.Introduction_id = row.Introduction_id
        Me.Patient_id = row.Patient_id
        Me.Created_date = row.Created_date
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
    ''' Reached only through New(); objects built from values or rows never pass through it.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
