' Business form of Models.Dr_diagnosis_line, filled from fourteen values or from a
' Schema.Dr_diagnosis_lineRow. Both constructors chain through Me.New() to InitializeClass and
' then assign the same fourteen properties. These include Seq, Data_type and the same
' Dr_diagnosis_id property that Dr_diagnosis holds.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Dr_diagnosis_line
    Inherits Models.Dr_diagnosis_line

    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Dr_diagnosis_line from Models.Dr_diagnosis_line
    Public Sub New(ByVal dr_diagnosis_line_id As System.Int32 _
                 , ByVal dr_diagnosis_id As System.Int32 _
                 , ByVal seq As System.Int32 _
                 , ByVal data_type As System.Int32 _
                 , ByVal comment As System.String _
                 , ByVal image_id As System.Int32 _
                 , ByVal filename As System.String _
                 , ByVal extra_path As System.String _
                 , ByVal base_id As System.Int32 _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Comment, Image_id, Filename and Extra_path are all assigned whatever Data_type holds. No
        ' field is cleared or skipped because of the type value, so the caller decides which of
        ' them carry meaning.
        Me.New()
        Me.Dr_diagnosis_line_id = dr_diagnosis_line_id
        Me.Dr_diagnosis_id = dr_diagnosis_id
        Me.Seq = seq
        Me.Data_type = data_type
        Me.Comment = comment
        Me.Image_id = image_id
        Me.Filename = filename
        Me.Extra_path = extra_path
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Dr_diagnosis_lineRow)
        ' A Nothing row throws NullReferenceException at the first accessor. Seq and Data_type are
        ' taken from the row as they are, with no renumbering or ordering applied.
        Me.New()
        Me.Dr_diagnosis_line_id = row.Dr_diagnosis_line_id
        Me.Dr_diagnosis_id = row.Dr_diagnosis_id
        Me.Seq = row.Seq
        Me.Data_type = row.Data_type
        Me.Comment = row.Comment
        Me.Image_id = row.Image_id
        Me.Filename = row.Filename
        Me.Extra_path = row.Extra_path
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Empty hook that runs through Me.New() before either filling constructor assigns anything.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
