' Wraps one own-expense item master record as a business object over the inherited model. It can
' be built empty, from one argument per column, or copied from a schema row, and both filled paths
' copy twelve values unchanged.
Namespace Business
'''---------------------------------------------------------------------------------------------------
''' <summary>
'''   ビジネスオブジェクト：自費項目マスタ<br/>
'''   (テーブル名：Own_expense_item，テーブル説明：自費項目マスタ)
''' </summary>
'''---------------------------------------------------------------------------------------------------
Public Class Own_expense_item
  Inherits FENDAZA.Models.Own_expense_item

#Region " コンストラクタ "

  Public Sub New()
    MyBase.New()
    Me.InitializeClass()
  End Sub

  Public Sub New(
    own_expense_item_id As Integer,
    own_expense_item_name As String,
    price As Integer,
    no_tax_flag As Boolean,
    seq As Integer,
    expire_date As DateTime,
    base_id As Integer,
    create_date As DateTime,
    create_user_id As Integer,
    update_date As DateTime,
    update_user_id As Integer,
    data_state As FENDAZA.Common.Enums.DataState)

    Me.Own_expense_item_id = own_expense_item_id
    Me.Own_expense_item_name = own_expense_item_name
    ' Price is an Integer stored without checks, so zero or negative prices pass through.
    ' No_tax_flag is kept beside it and is not applied to it here.
    Me.Price = price
    Me.No_tax_flag = no_tax_flag
    ' Seq and Expire_date are stored as given, and no ordering or expiry filtering happens in this
    ' class.
    Me.Seq = seq
    Me.Expire_date = expire_date
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state
  End Sub

  Public Sub New(
    ByVal row As FENDAZA.Schema.Own_expense_itemRow)

    Me.Own_expense_item_id = row.Own_expense_item_id
    Me.Own_expense_item_name = row.Own_expense_item_name
    Me.Price = row.Price
    Me.No_tax_flag = row.No_tax_flag
    Me.Seq = row.Seq
    Me.Expire_date = row.Expire_date
    Me.Base_id = row.Base_id
    Me.Create_date = row.Create_date
    Me.Create_user_id = row.Create_user_id
    Me.Update_date = row.Update_date
    Me.Update_user_id = row.Update_user_id
    Me.Data_state = row.Data_state
  End Sub

  Private Sub InitializeClass()


  End Sub

#End Region

End Class
End Namespace
