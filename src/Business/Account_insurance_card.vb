' Builds Business-layer Account_insurance_card objects, each a card amount with its pay date, card
' category and payment type, linked to an Account_insurance record by Account_insurance_id. It
' matches Account_card field for field except for its own key and that link. It offers the same
' three constructors, and only the parameterless one runs InitializeClass.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Account_insurance_card
    Inherits FENDAZA.Models.Account_insurance_card

    Public Sub New()
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' The first two positional arguments, account_insurance_card_id and account_insurance_id, are
    ''' both Integer, so reversing them compiles and attaches the card amount to the wrong record.
    ''' </summary>
    Public Sub New( _
       ByVal account_insurance_card_id As Integer _
     , ByVal account_insurance_id As Integer _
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
        Me.Account_insurance_card_id = account_insurance_card_id
        Me.Account_insurance_id = account_insurance_id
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
    ''' Takes every value from the row unchanged, Data_state included, and does not call
    ''' InitializeClass.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Account_insurance_cardRow)
        Me.Account_insurance_card_id = row.Account_insurance_card_id
        Me.Account_insurance_id = row.Account_insurance_id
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
