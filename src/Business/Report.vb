' Extends the Report model with constructors that build it empty, from 22 values, or from a
' ReportRow. Besides the base and audit fields, it holds the patient, report and examination
' dates, institution id and name, address parts, doctor, a NameTitle enum and several free-text
' fields.
Imports FENDAZA.Schema

Namespace Business
Public Class Report
    Inherits FENDAZA.Models.Report

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' created_date and create_date are separate parameters: the first sits with the report's own
    ''' dates near the start, the second with the audit fields near the end, so the two are easy to
    ''' confuse in a positional call.
    ''' </summary>
    Sub New( _
     ByVal report_id As Integer, _
     ByVal patient_id As Integer, _
     ByVal created_date As Date, _
     ByVal examination_date As Date, _
     ByVal institution_id As Integer, _
     ByVal zipcode As String, _
     ByVal address1 As String, _
     ByVal address2 As String, _
     ByVal doctor As String, _
     ByVal name_title_kbn As FENDAZA.Common.Enums.NameTitle, _
     ByVal diseasename As String, _
     ByVal record As String, _
     ByVal remarks As String, _
     ByVal services As String, _
     ByVal content As String, _
     ByVal institution_name As String, _
     ByVal base_id As Integer, _
     ByVal create_date As Date, _
     ByVal create_user_id As Integer, _
     ByVal update_date As Date, _
     ByVal update_user_id As Integer, _
     ByVal data_state As FENDAZA.Common.Enums.DataState _
    )

        Me.Report_id = report_id
        Me.Patient_id = patient_id
        ' Created_date is set from the report field, not from the audit value assigned to
        ' Create_date further down.
        Me.Created_date = created_date
        Me.Examination_date = examination_date
        Me.Institution_id = institution_id
        Me.Zipcode = zipcode
        Me.Address1 = address1
        Me.Address2 = address2
        Me.Doctor = doctor
        Me.Name_title_kbn = name_title_kbn
        ' Diseasename, Record, Remarks, Services and Content are consecutive Strings, so their
        ' order alone keeps them apart in a positional call.
        Me.Diseasename = diseasename
        Me.Record = record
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
    ''' Bare names reach the inherited properties since row is the only parameter.
    ''' </summary>
    Sub New(ByVal row As ReportRow)
        Report_id = row.Report_id
        Patient_id = row.Patient_id
        Created_date = row.Created_date
        Examination_date = row.Examination_date
        Institution_id = row.Institution_id
        Zipcode = row.Zipcode
        Address1 = row.Address1
        Address2 = row.Address2
        Doctor = row.Doctor
        Name_title_kbn = row.Name_title_kbn
        Diseasename = row.Diseasename
        Record = row.Record
        Remarks = row.Remarks
        Services = row.Services
        Content = row.Content
        Institution_name = row.Institution_name
        Base_id = row.Base_id
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
        Data_state = row.Data_state

    End Sub

    ''' <summary>
    ''' Only the parameterless constructor calls this.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
