' Gives the Botox_karte_v6 model a Business-layer type built empty, from positional values or from
' a Schema.Botox_karte_v6Row. Apart from the audit dates and Data_state, every value is an
' Integer, including New_flg, Karte_type and Doc_type. The filled constructors copy them in
' without checks.
Namespace Business
Public Class Botox_karte_v6
  Inherits FENDAZA.Models.Botox_karte_v6

#Region " コンストラクタ "

  Public Sub New()

    MyBase.New()

    Me.InitializeClass()

  End Sub

  ''' <summary>
  ''' Patient_no, Row_no and Page_no are taken as given, and nothing here enforces their range or
  ''' uniqueness. Image_no_pnp and Image_no_jpg are kept as two separate numbers.
  ''' </summary>
  Public Sub New(ByVal patient_no As Integer, _
                   ByVal row_no As Integer, _
                   ByVal page_no As Integer, _
                   ByVal image_no_pnp As Integer, _
                   ByVal image_no_jpg As Integer, _
                   ByVal new_flg As Integer, _
                   ByVal karte_type As Integer, _
                   ByVal doc_type As Integer, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

    MyBase.New()

    Me.Patient_no = patient_no
    Me.Row_no = row_no
    Me.Page_no = page_no
    Me.Image_no_pnp = image_no_pnp
    Me.Image_no_jpg = image_no_jpg
    Me.New_flg = new_flg
    Me.Karte_type = karte_type
    Me.Doc_type = doc_type
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state

  End Sub


  ''' <summary>
  ''' Reads each column of the typed row into the matching property, in the same order as the
  ''' positional constructor.
  ''' </summary>
  Public Sub New(ByVal row As Schema.Botox_karte_v6Row)

    MyBase.New()

    Me.Patient_no = row.Patient_no
    Me.Row_no = row.Row_no
    Me.Page_no = row.Page_no
    Me.Image_no_pnp = row.Image_no_pnp
    Me.Image_no_jpg = row.Image_no_jpg
    Me.New_flg = row.New_flg
    Me.Karte_type = row.Karte_type
    Me.Doc_type = row.Doc_type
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
