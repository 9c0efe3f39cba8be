' Wraps the report template model in a business-layer class that can be built three ways: empty,
' from one argument per column, or by copying a typed schema row. The two filling constructors
' assign the same properties in the same order. Both take Data_state and the create and update
' stamps from the caller or the row rather than deriving them.
Imports System.Data.SqlClient

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Utility
Imports FENDAZA.DbAccess

Namespace Business
Public Class Report_template
    Inherits FENDAZA.Models.Report_template

#Region "Constractor"
    ''' <summary>
    ''' Leaves every inherited property at its default from the model base and runs InitializeClass;
    ''' no other constructor here does.
    ''' </summary>
    Public Sub New()
        Me.InitializeClass()
    End Sub
    ''' <summary>
    ''' Arguments are positional and neighbours share a type: zipcode, address1, address2 and doctor
    ''' are all String, so passing address2's value second and address1's third compiles and stores
    ''' them swapped.
    ''' </summary>
    Public Sub New(report_template_id As Integer, report_template_name As String, institution_id As Integer, zipcode As String, address1 As String, address2 As String, doctor As String, name_title_kbn As FENDAZA.Common.Enums.NameTitle, diseasename As String, record As String, remarks As String, seq As Integer, services As String, content As String, institution_name As String, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        Me.Report_template_id = report_template_id
        Me.Report_template_name = report_template_name
        Me.Institution_id = institution_id
        Me.Zipcode = zipcode
        Me.Address1 = address1
        Me.Address2 = address2
        Me.Doctor = doctor
        Me.Name_title_kbn = name_title_kbn
        Me.Diseasename = diseasename
        Me.Record = record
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
    ''' Copies each row property into the model property of the same name; values are stored exactly
    ''' as the row returns them, with no checks or conversion here.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Report_templateRow)
        Me.Report_template_id = row.Report_template_id
        Me.Report_template_name = row.Report_template_name
        Me.Institution_id = row.Institution_id
        Me.Zipcode = row.Zipcode
        Me.Address1 = row.Address1
        Me.Address2 = row.Address2
        Me.Doctor = row.Doctor
        Me.Name_title_kbn = row.Name_title_kbn
        Me.Diseasename = row.Diseasename
        Me.Record = row.Record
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
    ''' Empty, and reached only through the parameterless constructor, so setup placed here would
    ''' not run for objects built from values or from a row.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region

End Class
End Namespace
