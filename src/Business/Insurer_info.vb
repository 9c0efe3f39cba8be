' Builds Insurer_info objects on top of FENDAZA.Models.Insurer_info by copying values into
' inherited properties, either from 25 explicit arguments or from a
' FENDAZA.Schema.Insurer_infoRow. Both filling constructors assign the same members in the same
' order with no validation. Neither runs InitializeClass, which only the parameterless constructor
' calls. Insurance_no has the same name and String type as the member on Insurance_info, and
' nothing here checks that a matching Insurance_info exists.
Namespace Business
Public Class Insurer_info
    Inherits  FENDAZA.Models.Insurer_info

    Public Sub New()
      Call Me.InitializeClass()
    End Sub


    ''' <summary>
    ''' The four rate parameters outpatient_rate, hosp_rate, f_outpatient_rate and f_hosp_rate are
    ''' adjacent Int32 values, so swapped positions compile without complaint. Nothing passed for
    ''' move_date or any other DateTime parameter arrives as DateTime.MinValue.
    ''' </summary>
    Public Sub New( _
        ByVal insurer_no As global.System.String,  _
        ByVal insurer_name As global.System.String,  _
        ByVal insurer_name_short1 As global.System.String,  _
        ByVal insurer_name_short2 As global.System.String,  _
        ByVal insurer_name_short3 As global.System.String,  _
        ByVal insurance_no As global.System.String,  _
        ByVal outpatient_rate As global.System.Int32,  _
        ByVal hosp_rate As global.System.Int32,  _
        ByVal f_outpatient_rate As global.System.Int32,  _
        ByVal f_hosp_rate As global.System.Int32,  _
        ByVal post As global.System.String,  _
        ByVal address1 As global.System.String,  _
        ByVal address2 As global.System.String,  _
        ByVal tel As global.System.String,  _
        ByVal insure_code As global.System.String,  _
        ByVal move As global.System.String,  _
        ByVal move_date As global.System.DateTime,  _
        ByVal start_date As Global.System.DateTime, _
        ByVal end_date As Global.System.DateTime, _
        ByVal user_flg As Global.System.Boolean, _
        ByVal create_date As Global.System.DateTime, _
        ByVal create_user_id As Global.System.Int32, _
        ByVal update_date As Global.System.DateTime, _
        ByVal update_user_id As Global.System.Int32, _
        ByVal data_state As Global.FENDAZA.Common.Enums.DataState)
        Me.Insurer_no = insurer_no
        Me.Insurer_name = insurer_name
        Me.Insurer_name_short1 = insurer_name_short1
        Me.Insurer_name_short2 = insurer_name_short2
        Me.Insurer_name_short3 = insurer_name_short3
        Me.Insurance_no = insurance_no
        Me.Outpatient_rate = outpatient_rate
        Me.Hosp_rate = hosp_rate
        Me.F_outpatient_rate = f_outpatient_rate
        Me.F_hosp_rate = f_hosp_rate
        Me.Post = post
        Me.Address1 = address1
        Me.Address2 = address2
        Me.Tel = tel
        Me.Insure_code = insure_code
        Me.Move = move
        Me.Move_date = move_date
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.User_flg = user_flg
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub


    ''' <summary>
    ''' A Nothing row throws NullReferenceException at the first read of row.Insurer_no, so no
    ''' instance reaches the caller.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Insurer_infoRow)
        Me.Insurer_no = row.Insurer_no
        Me.Insurer_name = row.Insurer_name
        Me.Insurer_name_short1 = row.Insurer_name_short1
        Me.Insurer_name_short2 = row.Insurer_name_short2
        Me.Insurer_name_short3 = row.Insurer_name_short3
        Me.Insurance_no = row.Insurance_no
        Me.Outpatient_rate = row.Outpatient_rate
        Me.Hosp_rate = row.Hosp_rate
        Me.F_outpatient_rate = row.F_outpatient_rate
        Me.F_hosp_rate = row.F_hosp_rate
        Me.Post = row.Post
        Me.Address1 = row.Address1
        Me.Address2 = row.Address2
        Me.Tel = row.Tel
        Me.Insure_code = row.Insure_code
        Me.Move = row.Move
        Me.Move_date = row.Move_date
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.User_flg = row.User_flg
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub


    ''' <summary>
    ''' Empty, so the parameterless constructor leaves every inherited property at its base default.
    ''' Code added here would not run for the value or row constructors.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
