' Extends the Rece_yj_kikaku model, a smaller record than Rece_yj_convert that shares several of
' its column names, with constructors that build it empty, from 17 values in order, or from a
' Rece_yj_kikakuRow.
Imports FENDAZA.Schema

Namespace Business
Public Class Rece_yj_kikaku
    Inherits FENDAZA.Models.Rece_yj_kikaku

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' The eight arguments from hot13_code to master_update_date are all Strings, so swapping two
    ''' of them in a positional call compiles without complaint; start_date and end_date are Date
    ''' values.
    ''' </summary>
    Sub New( _
     ByVal rece_yj_kikaku_id As Integer, _
     ByVal hot13_code As String, _
     ByVal drug_code As String, _
     ByVal rece_name As String, _
     ByVal packing_form As String, _
     ByVal packing_num As String, _
     ByVal packing_unit As String, _
     ByVal record_kbn As String, _
     ByVal master_update_date As String, _
     ByVal start_date As Date, _
     ByVal end_date As Date, _
     ByVal base_id As Integer, _
     ByVal create_date As Date, _
     ByVal create_user_id As Integer, _
     ByVal update_date As Date, _
     ByVal update_user_id As Integer, _
     ByVal data_state As FENDAZA.Common.Enums.DataState _
    )

        Me.Rece_yj_kikaku_id = rece_yj_kikaku_id
        Me.Hot13_code = hot13_code
        Me.Drug_code = drug_code
        Me.Rece_name = rece_name
        Me.Packing_form = packing_form
        Me.Packing_num = packing_num
        Me.Packing_unit = packing_unit
        Me.Record_kbn = record_kbn
        Me.Master_update_date = master_update_date
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Each column of the row goes to the property of the same name; bare names work here because
    ''' row is the only parameter.
    ''' </summary>
    Sub New(ByVal row As Rece_yj_kikakuRow)
        Rece_yj_kikaku_id = row.Rece_yj_kikaku_id
        Hot13_code = row.Hot13_code
        Drug_code = row.Drug_code
        Rece_name = row.Rece_name
        Packing_form = row.Packing_form
        Packing_num = row.Packing_num
        Packing_unit = row.Packing_unit
        Record_kbn = row.Record_kbn
        Master_update_date = row.Master_update_date
        Start_date = row.Start_date
        End_date = row.End_date
        Base_id = row.Base_id
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
        Data_state = row.Data_state

    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
