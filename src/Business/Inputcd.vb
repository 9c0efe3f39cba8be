' Wraps Models.Inputcd and fills its fifteen properties either from positional values or from a
' Schema.InputcdRow. Both paths assign the same set, so a property added to the base needs an
' assignment in each.
Namespace Business
Public Class Inputcd
    Inherits Models.Inputcd


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Dosage_flag comes after data_state, so it is the last positional argument rather than
    ''' sitting among the record fields. It is an Integer, not a Boolean, and is stored without
    ''' limiting it to any range.
    ''' </summary>
    Public Sub New(ByVal code_category As String, ByVal input_code As String, ByVal medical_division As String, ByVal set_code As String, ByVal disp_no As Integer, ByVal disp_name As String, ByVal start_date As Date, ByVal end_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState, ByVal dosage_flag As Integer)
        Me.Code_category = code_category
        Me.Input_code = input_code
        Me.Medical_division = medical_division
        Me.Set_code = set_code
        Me.Disp_no = disp_no
        Me.Disp_name = disp_name
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
        Me.Dosage_flag = dosage_flag
    End Sub

    Public Sub New(ByVal row As Schema.InputcdRow)
        Me.Code_category = row.Code_category
        Me.Input_code = row.Input_code
        Me.Medical_division = row.Medical_division
        Me.Set_code = row.Set_code
        Me.Disp_no = row.Disp_no
        Me.Disp_name = row.Disp_name
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
        Me.Dosage_flag = row.Dosage_flag
    End Sub

    ''' <summary>
    ''' Called only from the parameterless constructor; objects built from values or from a row skip
    ''' it.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
