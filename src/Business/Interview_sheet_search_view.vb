' Builds Interview_sheet_search_view objects over FENDAZA.Models.Interview_sheet_search_view from
' 11 arguments or from a FENDAZA.Schema.Interview_sheet_search_viewRow. Besides the sheet id and
' recording date, it carries Patient_id, Medical_no and Patient_name, so one object holds patient
' and sheet fields side by side. The constructors copy all of them without checks.
Namespace Business
''' <summary>
''' Tags the type with BusinessObjectPropertyAttribute holding 0, the label 問診票 and
''' VisibleEnum.Show. These values are fixed at compile time and are read through reflection; they
''' do not change what the constructors do.
''' </summary>
<BusinessObjectProperty(0, "問診票", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
Public Class Interview_sheet_search_view
    Inherits  FENDAZA.Models.Interview_sheet_search_view

    Public Sub New()
      Call Me.InitializeClass()
    End Sub


    ''' <summary>
    ''' Unlike Interview_sheet, which uses Patient_no, this type names its patient member
    ''' Patient_id. Code moving values between the two must map one to the other explicitly.
    ''' </summary>
    Public Sub New( _
        ByVal interview_sheet_id As global.System.Int32, _
        ByVal patient_id As global.System.Int32, _
        ByVal medical_no As global.System.String, _
        ByVal patient_name As global.System.String, _
        ByVal recording_date As global.System.DateTime, _
        ByVal base_id As global.System.Int32, _
        ByVal create_date As global.System.DateTime, _
        ByVal create_user_id As global.System.Int32, _
        ByVal update_date As global.System.DateTime, _
        ByVal update_user_id As global.System.Int32, _
        ByVal data_state As Global.FENDAZA.Common.Enums.DataState)
        Me.Interview_sheet_id = interview_sheet_id
        Me.Patient_id = patient_id
        Me.Medical_no = medical_no
        Me.Patient_name = patient_name
        Me.Recording_date = recording_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub


    ''' <summary>
    ''' Copies the same eleven members from the row in the same order as the value constructor,
    ''' without calling InitializeClass.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Interview_sheet_search_viewRow)
        Me.Interview_sheet_id = row.Interview_sheet_id
        Me.Patient_id = row.Patient_id
        Me.Medical_no = row.Medical_no
        Me.Patient_name = row.Patient_name
        Me.Recording_date = row.Recording_date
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
