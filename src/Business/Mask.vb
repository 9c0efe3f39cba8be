' Builds a per-clinic set of seven Boolean flags, named for birthday, home phone, mobile phone,
' fax, two mail fields and address. It also carries audit and Data_state fields. Beyond Clinic_id
' it has no id of its own. It can start empty, from fourteen arguments, or from a typed schema
' row.
Namespace Business
Public Class Mask
    Inherits FENDAZA.Models.Mask

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' The seven flags are positional Booleans of one type, so a swapped pair compiles and silently
    ''' stores the wrong setting. Keep call sites in the order listed here.
    ''' </summary>
    Public Sub New(clinic_id As Integer, birthday_flag As Boolean, home_phone_flag As Boolean, mobile_phone_flag As Boolean, fax_flag As Boolean, mail_personal_flag As Boolean, mail_mobile_flag As Boolean, address_flag As Boolean, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Clinic_id = clinic_id
        Me.Birthday_flag = birthday_flag
        Me.Home_phone_flag = home_phone_flag
        Me.Mobile_phone_flag = mobile_phone_flag
        Me.Fax_flag = fax_flag
        Me.Mail_personal_flag = mail_personal_flag
        Me.Mail_mobile_flag = mail_mobile_flag
        Me.Address_flag = address_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    ''' <summary>
    ''' Copies the clinic id and all seven flags straight from the row, followed by the audit
    ''' fields.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.MaskRow)
        MyBase.New()

        Me.Clinic_id = row.Clinic_id
        Me.Birthday_flag = row.Birthday_flag
        Me.Home_phone_flag = row.Home_phone_flag
        Me.Mobile_phone_flag = row.Mobile_phone_flag
        Me.Fax_flag = row.Fax_flag
        Me.Mail_personal_flag = row.Mail_personal_flag
        Me.Mail_mobile_flag = row.Mail_mobile_flag
        Me.Address_flag = row.Address_flag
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
