' Wraps one modifier master record as a business object on top of the inherited model. Objects can
' be built empty, from one argument per column, or copied from a schema row. Both filled paths
' assign the same twenty-eight properties in the same order and do no checking or conversion.
' InitializeClass is the only per-object setup hook, and it is reached solely through the empty
' path.
Namespace Business
'''---------------------------------------------------------------------------------------------------
''' <summary>
'''   ビジネスオブジェクト：修飾マスタ<br/>
'''   (テーブル名：Modifier，テーブル説明：修飾マスタ)
''' </summary>
'''---------------------------------------------------------------------------------------------------
Public Class Modifier
  Inherits FENDAZA.Models.Modifier

#Region " コンストラクタ "

  Public Sub New()
    MyBase.New()
    Me.InitializeClass()
  End Sub

  ''' <summary>
  ''' The name and kana lengths, modifier_name_keta and modifier_kananame_keta, are passed
  ''' separately from their strings and never compared with them. A length that does not match its
  ''' string is stored as given.
  ''' </summary>
  Public Sub New(
    henkou_kbn As String,
    master_kind As String,
    modifier_code As String,
    yobi1 As Integer,
    yobi2 As Integer,
    modifier_name_keta As Integer,
    modifier_name As String,
    yobi3 As String,
    modifier_kananame_keta As Integer,
    modifier_kananame As String,
    yobi4 As String,
    modifier_name_henkou As String,
    modifier_kananame_henkou As String,
    syusai_date As String,
    henkou_date As String,
    haishi_date As String,
    modifier_kanribango As String,
    modifier_koukancode As String,
    modifier_kbn As String,
    user_flg As Integer,
    start_date As DateTime,
    end_date As DateTime,
    hidden_flag As Boolean,
    create_date As DateTime,
    create_user_id As Integer,
    update_date As DateTime,
    update_user_id As Integer,
    data_state As FENDAZA.Common.Enums.DataState)

    Me.Henkou_kbn = henkou_kbn
    Me.Master_kind = master_kind
    Me.Modifier_code = modifier_code
    Me.Yobi1 = yobi1
    Me.Yobi2 = yobi2
    Me.Modifier_name_keta = modifier_name_keta
    Me.Modifier_name = modifier_name
    Me.Yobi3 = yobi3
    Me.Modifier_kananame_keta = modifier_kananame_keta
    Me.Modifier_kananame = modifier_kananame
    Me.Yobi4 = yobi4
    Me.Modifier_name_henkou = modifier_name_henkou
    Me.Modifier_kananame_henkou = modifier_kananame_henkou
    ' Syusai_date, Henkou_date and Haishi_date are Strings, while Start_date and End_date are
    ' DateTime. No parsing links the two kinds, so changing one is not reflected in the other.
    Me.Syusai_date = syusai_date
    Me.Henkou_date = henkou_date
    Me.Haishi_date = haishi_date
    Me.Modifier_kanribango = modifier_kanribango
    Me.Modifier_koukancode = modifier_koukancode
    Me.Modifier_kbn = modifier_kbn
    Me.User_flg = user_flg
    ' Start_date and End_date are stored without ordering checks, so nothing here rejects an end
    ' date before the start date.
    Me.Start_date = start_date
    Me.End_date = end_date
    Me.Hidden_flag = hidden_flag
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state
  End Sub

  Public Sub New(
    ByVal row As FENDAZA.Schema.ModifierRow)

    ' Each row value is assigned straight to the matching property. The row type and this list
    ' must gain any new column together.
    Me.Henkou_kbn = row.Henkou_kbn
    Me.Master_kind = row.Master_kind
    Me.Modifier_code = row.Modifier_code
    Me.Yobi1 = row.Yobi1
    Me.Yobi2 = row.Yobi2
    Me.Modifier_name_keta = row.Modifier_name_keta
    Me.Modifier_name = row.Modifier_name
    Me.Yobi3 = row.Yobi3
    Me.Modifier_kananame_keta = row.Modifier_kananame_keta
    Me.Modifier_kananame = row.Modifier_kananame
    Me.Yobi4 = row.Yobi4
    Me.Modifier_name_henkou = row.Modifier_name_henkou
    Me.Modifier_kananame_henkou = row.Modifier_kananame_henkou
    Me.Syusai_date = row.Syusai_date
    Me.Henkou_date = row.Henkou_date
    Me.Haishi_date = row.Haishi_date
    Me.Modifier_kanribango = row.Modifier_kanribango
    Me.Modifier_koukancode = row.Modifier_koukancode
    Me.Modifier_kbn = row.Modifier_kbn
    Me.User_flg = row.User_flg
    Me.Start_date = row.Start_date
    Me.End_date = row.End_date
    Me.Hidden_flag = row.Hidden_flag
    Me.Create_date = row.Create_date
    Me.Create_user_id = row.Create_user_id
    Me.Update_date = row.Update_date
    Me.Update_user_id = row.Update_user_id
    Me.Data_state = row.Data_state
  End Sub

  ''' <summary>
  ''' Runs only from the parameterless constructor. Anything added here is skipped when an object is
  ''' built from arguments or from a row.
  ''' </summary>
  Private Sub InitializeClass()


  End Sub

#End Region

End Class
End Namespace
