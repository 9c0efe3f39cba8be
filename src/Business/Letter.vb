' Builds a letter record that ties a patient and a letter category to a file id, a file name and
' an extra path. It also carries audit and Data_state fields. It can be made empty, from twelve
' arguments, or from a typed schema row.
Namespace Business
Public Class Letter
    Inherits FENDAZA.Models.Letter

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' File_name and Extra_path are stored exactly as passed. Nothing here joins them into a path
    ''' or checks that the file exists.
    ''' </summary>
    Public Sub New(letter_id As Integer, letter_category_id As Integer, patient_id As Integer, file_id As Integer, file_name As String, extra_path As String, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Letter_id = letter_id
        Me.Letter_category_id = letter_category_id
        Me.Patient_id = patient_id
        Me.File_id = file_id
        Me.File_name = file_name
        Me.Extra_path = extra_path
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    ''' <summary>
    ''' Each column is copied once. Because both filled constructors assign the same twelve
    ''' properties, an object looks the same whichever one built it.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.LetterRow)
        MyBase.New()

        Me.Letter_id = row.Letter_id
        Me.Letter_category_id = row.Letter_category_id
        Me.Patient_id = row.Patient_id
        Me.File_id = row.File_id
        Me.File_name = row.File_name
        Me.Extra_path = row.Extra_path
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
