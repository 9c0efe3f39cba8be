' Wraps one oxygen price master record as a business object over the inherited model. It can be
' built empty, from one argument per column, or copied from a schema row, and both filled paths
' copy eleven values unchanged.
Namespace Business
'''---------------------------------------------------------------------------------------------------
''' <summary>
'''   ビジネスオブジェクト：酸素価格マスタ<br/>
'''   (テーブル名：Oxygen_price，テーブル説明：酸素価格マスタ)
''' </summary>
'''---------------------------------------------------------------------------------------------------
Public Class Oxygen_price
  Inherits FENDAZA.Models.Oxygen_price

#Region " コンストラクタ "

  Public Sub New()
    MyBase.New()
    Me.InitializeClass()
  End Sub

  Public Sub New(
    oxygen_price_id As Integer,
    equipment_code As String,
    amount As Decimal,
    start_date As DateTime,
    end_date As DateTime,
    base_id As Integer,
    create_date As DateTime,
    create_user_id As Integer,
    update_date As DateTime,
    update_user_id As Integer,
    data_state As FENDAZA.Common.Enums.DataState)

    Me.Oxygen_price_id = oxygen_price_id
    Me.Equipment_code = equipment_code
    ' Amount is a Decimal kept at full precision with no rounding. Start_date and End_date are not
    ' compared, so an end date before the start date is stored as given.
    Me.Amount = amount
    Me.Start_date = start_date
    Me.End_date = end_date
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state
  End Sub

  Public Sub New(
    ByVal row As FENDAZA.Schema.Oxygen_priceRow)

    Me.Oxygen_price_id = row.Oxygen_price_id
    Me.Equipment_code = row.Equipment_code
    Me.Amount = row.Amount
    Me.Start_date = row.Start_date
    Me.End_date = row.End_date
    Me.Base_id = row.Base_id
    Me.Create_date = row.Create_date
    Me.Create_user_id = row.Create_user_id
    Me.Update_date = row.Update_date
    Me.Update_user_id = row.Update_user_id
    Me.Data_state = row.Data_state
  End Sub

  ''' <summary>
  ''' Runs only from the parameterless constructor, not from the two constructors that fill the
  ''' properties.
  ''' </summary>
  Private Sub InitializeClass()


  End Sub

#End Region

End Class
End Namespace
