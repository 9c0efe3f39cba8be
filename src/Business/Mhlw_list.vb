' Wraps one row of the Mhlw_list master as a business object whose properties come from the
' inherited model. It can be built empty, from one argument per column, or copied from a schema
' row. Both filled paths assign the same nine properties in the same order, without checks or
' conversion.
Namespace Business
'''---------------------------------------------------------------------------------------------------
''' <summary>
'''   ビジネスオブジェクト：厚労省告示リストマスタ<br/>
'''   (テーブル名：Mhlw_list，テーブル説明：厚労省告示リストマスタ)
''' </summary>
'''---------------------------------------------------------------------------------------------------
Public Class Mhlw_list
  Inherits FENDAZA.Models.Mhlw_list

#Region " コンストラクタ "

  Public Sub New()
    MyBase.New()
    Me.InitializeClass()
  End Sub

  Public Sub New(
    mhlw_list_id As Integer,
    file_name As String,
    start_date As DateTime,
    import_date As DateTime,
    create_date As DateTime,
    create_user_id As Integer,
    update_date As DateTime,
    update_user_id As Integer,
    data_state As FENDAZA.Common.Enums.DataState)

    ' Me. is required because the lower-case parameters share their names with the properties, and
    ' Visual Basic names are case-insensitive.
    Me.Mhlw_list_id = mhlw_list_id
    Me.File_name = file_name
    Me.Start_date = start_date
    Me.Import_date = import_date
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state
  End Sub

  Public Sub New(
    ByVal row As FENDAZA.Schema.Mhlw_listRow)

    Me.Mhlw_list_id = row.Mhlw_list_id
    Me.File_name = row.File_name
    Me.Start_date = row.Start_date
    Me.Import_date = row.Import_date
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
