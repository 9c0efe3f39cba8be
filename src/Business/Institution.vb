' Wraps Models.Institution and fills its sixteen properties from values or from a
' Schema.InstitutionRow, with no checks or conversions on either path.
Namespace Business
Public Class Institution
    Inherits Models.Institution


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Institution_name through Doctor are six Strings in a row, so a misplaced name, address or
    ''' phone argument still compiles. Services is also a String, placed after Expire_date rather
    ''' than with the other text fields.
    ''' </summary>
    Public Sub New(ByVal institution_id As Integer, ByVal institution_name As String, ByVal zipcode As String, ByVal address1 As String, ByVal address2 As String, ByVal phone As String, ByVal doctor As String, ByVal seq As Integer, ByVal expire_date As Date, ByVal services As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
        Me.Institution_id = institution_id
        Me.Institution_name = institution_name
        ' Zipcode and Phone are kept as text exactly as given, so any formatting or leading zeros
        ' survive.
        Me.Zipcode = zipcode
        Me.Address1 = address1
        Me.Address2 = address2
        Me.Phone = phone
        Me.Doctor = doctor
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Services = services
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.InstitutionRow)
        Me.Institution_id = row.Institution_id
        Me.Institution_name = row.Institution_name
        Me.Zipcode = row.Zipcode
        Me.Address1 = row.Address1
        Me.Address2 = row.Address2
        Me.Phone = row.Phone
        Me.Doctor = row.Doctor
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Services = row.Services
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
