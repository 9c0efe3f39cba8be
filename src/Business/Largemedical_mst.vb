' Builds a master record with a name, two kbn codes, four Decimal amounts, a start/end date pair
' and a user flag. It also has creation and update audit fields and Data_state. Unlike most of its
' sibling classes, it carries no Base_id. The object starts empty or is filled from sixteen
' arguments or from a typed schema row, and both filled routes set the same properties.
Namespace Business
Public Class Largemedical_mst
    Inherits FENDAZA.Models.Largemedical_mst

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' Amounts are Decimal, so a value such as 1234.50 is stored exactly rather than as binary
    ''' floating point. Start_date and End_date are stored as given, with no check that the start
    ''' comes before the end.
    ''' </summary>
    Public Sub New(largemedical_id As Integer, largemedical_name As String, calc_kbn As String, age_kbn As String, fixed_amount As Decimal, amount1 As Decimal, amount2 As Decimal, many_amount As Decimal, start_date As DateTime, end_date As DateTime, user_flg As Boolean, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Largemedical_id = largemedical_id
        Me.Largemedical_name = largemedical_name
        Me.Calc_kbn = calc_kbn
        Me.Age_kbn = age_kbn
        Me.Fixed_amount = fixed_amount
        Me.Amount1 = amount1
        Me.Amount2 = amount2
        Me.Many_amount = many_amount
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
    ''' Copies sixteen columns one to one. No date or amount validation happens on this path either.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Largemedical_mstRow)
        MyBase.New()

        Me.Largemedical_id = row.Largemedical_id
        Me.Largemedical_name = row.Largemedical_name
        Me.Calc_kbn = row.Calc_kbn
        Me.Age_kbn = row.Age_kbn
        Me.Fixed_amount = row.Fixed_amount
        Me.Amount1 = row.Amount1
        Me.Amount2 = row.Amount2
        Me.Many_amount = row.Many_amount
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.User_flg = row.User_flg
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
