' Wraps the Clinic_shift model, one dated entry for a clinic with string start and end times, a
' memo, a Dr_dayoff_flg and an accounting unit id. Both filled constructors set the same fourteen
' properties, the value constructor from positional arguments and the other from a schema
' Clinic_shiftRow.
Namespace Business

Public Class Clinic_shift
    Inherits FENDAZA.Models.Clinic_shift

    Public Sub New()
	    InitializeClass()
	End Sub

    ''' <summary>
    ''' accounting_unit_id sits between dr_dayoff_flg and base_id in the parameter list but is
    ''' assigned last. Callers must follow the parameter order, not the assignment order.
    ''' </summary>
    Public Sub New(ByVal clinic_shift_id As Integer, ByVal clinic_id As Integer, ByVal shift_date As System.DateTime, ByVal start_time As String, ByVal end_time As String, ByVal memo As String, ByVal dr_dayoff_flg As Boolean, ByVal accounting_unit_id As Integer, ByVal base_id As Integer, ByVal create_date As System.DateTime, ByVal create_user_id As Integer, ByVal update_date As System.DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Clinic_shift_id = clinic_shift_id
        Me.Clinic_id = clinic_id
        Me.Shift_date = shift_date
        Me.Start_time = start_time
        Me.End_time = end_time
        Me.Memo = memo
        Me.Dr_dayoff_flg = dr_dayoff_flg
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
        Me.Accounting_unit_id = accounting_unit_id
    End Sub

    Public Sub New(ByVal row As FENDAZA.Schema.Clinic_shiftRow)
        Me.Clinic_shift_id = row.Clinic_shift_id
        Me.Clinic_id = row.Clinic_id
        ' Shift_date is a DateTime while Start_time and End_time stay Strings, and this class does
        ' not combine them into one moment.
        Me.Shift_date = row.Shift_date
        Me.Start_time = row.Start_time
        Me.End_time = row.End_time
        Me.Memo = row.Memo
        Me.Dr_dayoff_flg = row.Dr_dayoff_flg
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
        Me.Accounting_unit_id = row.Accounting_unit_id
    End Sub

    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
