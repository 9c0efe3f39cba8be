' Wraps one age-category master record as a business object whose properties are inherited from
' the model. It can be built empty, from one argument per column, or copied from a schema row. The
' two filled paths copy the same twelve values unchanged and in the same order.
Namespace Business
'''---------------------------------------------------------------------------------------------------
''' <summary>
'''   ビジネスオブジェクト：年齢区分マスタ<br/>
'''   (テーブル名：Nenreikubun，テーブル説明：年齢区分マスタ)
''' </summary>
'''---------------------------------------------------------------------------------------------------
Public Class Nenreikubun
  Inherits FENDAZA.Models.Nenreikubun

#Region " コンストラクタ "

  Public Sub New()
    MyBase.New()
    Me.InitializeClass()
  End Sub

  ''' <summary>
  ''' The four Nenrei_kubun_*_kansan_* and *_kansa_* bound values arrive as Strings and are stored
  ''' unparsed. Nothing checks that they hold numbers or that they relate to each other.
  ''' </summary>
  Public Sub New(
    nenrei_kubun_code As String,
    nenrei_kubun_mei As String,
    nenrei_kubun_nenrei_kansan_saisho As String,
    nenrei_kubun_nenrei_kansan_saidai As String,
    nenrei_kubun_nissu_kansan_saisho As String,
    nenrei_kubun_nissu_kansa_saidai As String,
    base_id As Integer,
    create_date As DateTime,
    create_user_id As Integer,
    update_date As DateTime,
    update_user_id As Integer,
    data_state As FENDAZA.Common.Enums.DataState)

    Me.Nenrei_kubun_code = nenrei_kubun_code
    Me.Nenrei_kubun_mei = nenrei_kubun_mei
    Me.Nenrei_kubun_nenrei_kansan_saisho = nenrei_kubun_nenrei_kansan_saisho
    Me.Nenrei_kubun_nenrei_kansan_saidai = nenrei_kubun_nenrei_kansan_saidai
    Me.Nenrei_kubun_nissu_kansan_saisho = nenrei_kubun_nissu_kansan_saisho
    ' The property is named Nenrei_kubun_nissu_kansa_saidai, spelled as here in both constructors.
    ' Code that looks for a kansan form of this name will not find it.
    Me.Nenrei_kubun_nissu_kansa_saidai = nenrei_kubun_nissu_kansa_saidai
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state
  End Sub

  Public Sub New(
    ByVal row As FENDAZA.Schema.NenreikubunRow)

    Me.Nenrei_kubun_code = row.Nenrei_kubun_code
    Me.Nenrei_kubun_mei = row.Nenrei_kubun_mei
    Me.Nenrei_kubun_nenrei_kansan_saisho = row.Nenrei_kubun_nenrei_kansan_saisho
    Me.Nenrei_kubun_nenrei_kansan_saidai = row.Nenrei_kubun_nenrei_kansan_saidai
    Me.Nenrei_kubun_nissu_kansan_saisho = row.Nenrei_kubun_nissu_kansan_saisho
    Me.Nenrei_kubun_nissu_kansa_saidai = row.Nenrei_kubun_nissu_kansa_saidai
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
