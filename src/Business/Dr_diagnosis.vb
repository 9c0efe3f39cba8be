' Business form of Models.Dr_diagnosis, built from eleven values or from a Schema.Dr_diagnosisRow.
' Each filling constructor chains to the parameterless one, which calls InitializeClass. It then
' assigns Dr_diagnosis_id, Patient_id, Title, Disp_date, Disp_flag, Base_id and the create, update
' and Data_state fields.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Dr_diagnosis
    Inherits Models.Dr_diagnosis

    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Dr_diagnosis from Models.Dr_diagnosis
    Public Sub New(ByVal dr_diagnosis_id As System.Int32 _
                 , ByVal patient_id As System.Int32 _
                 , ByVal title As System.String _
                 , ByVal disp_date As System.DateTime _
                 , ByVal disp_flag As System.Boolean _
                 , ByVal base_id As System.Int32 _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Nothing is validated: a Nothing Title or a default DateTime for Disp_date goes to its
        ' setter as given.
        Me.New()
        Me.Dr_diagnosis_id = dr_diagnosis_id
        Me.Patient_id = patient_id
        Me.Title = title
        Me.Disp_date = disp_date
        Me.Disp_flag = disp_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Dr_diagnosisRow)
        ' Reads each column through its typed accessor in the same order as the explicit
        ' constructor. A Nothing row throws NullReferenceException at row.Dr_diagnosis_id.
        Me.New()
        Me.Dr_diagnosis_id = row.Dr_diagnosis_id
        Me.Patient_id = row.Patient_id
        Me.Title = row.Title
        Me.Disp_date = row.Disp_date
        Me.Disp_flag = row.Disp_flag
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Empty hook reached from both filling constructors through Me.New(), before any of their
    ''' assignments.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
