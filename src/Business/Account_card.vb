' Builds Business-layer Account_card objects, each holding a card amount with its pay date, card
' category and payment type, linked to an account by Account_id. An object can be made empty, from
' twelve separate values, or by copying a typed schema row. The two filled constructors set the
' same twelve inherited properties, including the create and update dates, the users and
' Data_state.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Account_card
    Inherits FENDAZA.Models.Account_card

    Public Sub New()
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Sets every property from the caller's arguments, audit fields and Data_state included, so
    ''' the caller decides how the record's state is marked. Nothing is defaulted here.
    ''' </summary>
    Public Sub New( _
       ByVal account_card_id As Integer _
     , ByVal account_id As Integer _
     , ByVal pay_date As Date _
     , ByVal card_category_id As Integer _
     , ByVal payment_type_id As Integer _
     , ByVal amount_card As Decimal _
     , ByVal base_id As Integer _
     , ByVal create_date As Date _
     , ByVal create_user_id As Integer _
     , ByVal update_date As Date _
     , ByVal update_user_id As Integer _
     , ByVal data_state As FENDAZA.Common.Enums.DataState _
  )
        Me.Account_card_id = account_card_id
        Me.Account_id = account_id
        Me.Pay_date = pay_date
        Me.Card_category_id = card_category_id
        Me.Payment_type_id = payment_type_id
        Me.Amount_card = amount_card
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies each column of the row as is and does not call InitializeClass.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Account_cardRow)
        Me.Account_card_id = row.Account_card_id
        Me.Account_id = row.Account_id
        Me.Pay_date = row.Pay_date
        Me.Card_category_id = row.Card_category_id
        Me.Payment_type_id = row.Payment_type_id
        Me.Amount_card = row.Amount_card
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
