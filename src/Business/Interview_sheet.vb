' Builds Interview_sheet objects over FENDAZA.Models.Interview_sheet from 10 arguments or a
' FENDAZA.Schema.Interview_sheetRow, copying each value into an inherited property unchanged. A
' sheet pairs a Patient_no with a Recording_date and a Memo. Interview_answer holds members with
' the same Interview_sheet_id and Patient_no names, and nothing here keeps the two in agreement.
Namespace Business
Public Class Interview_sheet
    Inherits  FENDAZA.Models.Interview_sheet

    Public Sub New()
      Call Me.InitializeClass()
    End Sub

    Public Sub New( _
    ByVal interview_sheet_id As global.System.Int32,  _
    ByVal patient_no As global.System.Int32,  _
    ByVal recording_date As global.System.DateTime,  _
    ByVal memo As Global.System.String, _
    ByVal base_id As global.System.Int32,  _
    ByVal create_date As global.System.DateTime,  _
    ByVal create_user_id As global.System.Int32,  _
    ByVal update_date As global.System.DateTime,  _
    ByVal update_user_id As global.System.Int32,  _
    ByVal data_state As Global.FENDAZA.Common.Enums.DataState)
        Me.Interview_sheet_id = interview_sheet_id
        Me.Patient_no = patient_no
        Me.Recording_date = recording_date
        Me.Memo = memo
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Recording_date is taken from the row as stored, independent of Create_date. A Nothing row
    ''' throws NullReferenceException before any member is set.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Interview_sheetRow)
        Me.Interview_sheet_id = row.Interview_sheet_id
        Me.Patient_no = row.Patient_no
        Me.Recording_date = row.Recording_date
        Me.Memo = row.Memo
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
