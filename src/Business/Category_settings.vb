' Pairs a Staff_id with a Medical_record_category_id under its own Category_settings_id, built
' empty, from positional values or from a Schema.Category_settingsRow.
Namespace Business
Public Class Category_settings
  Inherits FENDAZA.Models.Category_settings


#Region " コンストラクタ "

  Public Sub New()

    MyBase.New()

    Me.InitializeClass()

  End Sub

  ''' <summary>
  ''' Copies each argument into its property unchanged. No check stops a duplicate Staff_id and
  ''' Medical_record_category_id pair or a zero id.
  ''' </summary>
  Public Sub New(ByVal category_settings_id As Integer, _
                   ByVal staff_id As Integer, _
                   ByVal medical_record_category_id As Integer, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

    MyBase.New()

    Me.Category_settings_id = category_settings_id
    Me.Staff_id = staff_id
    Me.Medical_record_category_id = medical_record_category_id
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state

  End Sub


  ''' <summary>
  ''' Reads each typed column into the property of the same name, including Data_state.
  ''' </summary>
  Public Sub New(ByVal row As Schema.Category_settingsRow)

    MyBase.New()

    Me.Category_settings_id = row.Category_settings_id
    Me.Staff_id = row.Staff_id
    Me.Medical_record_category_id = row.Medical_record_category_id
    Me.Base_id = row.Base_id
    Me.Create_date = row.Create_date
    Me.Create_user_id = row.Create_user_id
    Me.Update_date = row.Update_date
    Me.Update_user_id = row.Update_user_id
    Me.Data_state = row.Data_state

  End Sub

#End Region

  Private Sub InitializeClass()

  End Sub

End Class
End Namespace
