' Gives the Cg_custom_detail model a Business-layer type that links a Custom_layout_id to a
' Detail_sheet_id at a given Seq. Besides the empty, positional and row constructors, it has a
' short constructor taking only Detail_sheet_id and Seq.
Namespace Business
Public Class Cg_custom_detail
  Inherits FENDAZA.Models.Cg_custom_detail

#Region " コンストラクタ "

  Public Sub New()

    MyBase.New()

    Me.InitializeClass()

  End Sub

  ''' <summary>
  ''' Sets only Detail_sheet_id and Seq and does not run InitializeClass. Custom_detail_id,
  ''' Custom_layout_id, Base_id, the audit fields and Data_state stay at the base class defaults.
  ''' </summary>
  Public Sub New(ByVal detail_sheet_id As Integer, _
                 ByVal seq As Integer)

    MyBase.New()

    Me.Detail_sheet_id = detail_sheet_id
    Me.Seq = seq

  End Sub


  Public Sub New(ByVal custom_detail_id As Integer, _
                   ByVal custom_layout_id As Integer, _
                   ByVal detail_sheet_id As Integer, _
                   ByVal seq As Integer, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

    MyBase.New()

    Me.Custom_detail_id = custom_detail_id
    Me.Custom_layout_id = custom_layout_id
    Me.Detail_sheet_id = detail_sheet_id
    Me.Seq = seq
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state

  End Sub


  ''' <summary>
  ''' Reads each typed column into the property of the same name.
  ''' </summary>
  Public Sub New(ByVal row As Schema.Cg_custom_detailRow)

    MyBase.New()

    Me.Custom_detail_id = row.Custom_detail_id
    Me.Custom_layout_id = row.Custom_layout_id
    Me.Detail_sheet_id = row.Detail_sheet_id
    Me.Seq = row.Seq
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
