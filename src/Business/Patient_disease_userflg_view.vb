' Patient_disease_userflg_view extends its model type with the seventeen Patient_disease fields
' plus User_flg and Modifier_code. It can be built empty, from nineteen positional arguments or
' from a Schema row, and both filling paths copy every value unchanged in the same order.
Option Explicit On
Option Infer Off
Option Strict On

Namespace Business

  ''' <summary>
  ''' Patient_disease_userflg_view(患者病名ユーザフラグビュー)
  ''' </summary>
  Public Class Patient_disease_userflg_view
    Inherits FENDAZA.Models.Patient_disease_userflg_view

#Region "Constructors"

    Public Sub New()
      InitializeClass()
    End Sub

    ''' <summary>
    ''' Unlike the other constructors, data_state is not last here: user_flg and modifier_code
    ''' follow it. A call adapted from the Patient_disease signature must therefore append those two
    ''' after data_state, not before it.
    ''' </summary>
    Public Sub New(ByVal patient_disease_id As Integer, _
                   ByVal patient_id As Integer, _
                   ByVal start_date As Date, _
                   ByVal end_date As Date, _
                   ByVal syu_flag As Boolean, _
                   ByVal disease_code As String, _
                   ByVal patient_disease_name As String, _
                   ByVal tokuteitaisyo_kbn As String, _
                   ByVal tenki_kbn As String, _
                   ByVal utagai_flag As Boolean, _
                   ByVal kyuusei_flag As Boolean, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState, _
                   ByVal user_flg As Boolean, _
                   ByVal modifier_code As String)

      ' Me. keeps each property distinct from its case-insensitively identical parameter name.
      Me.Patient_disease_id = patient_disease_id
      Me.Patient_id = patient_id
      Me.Start_date = start_date
      Me.End_date = end_date
      Me.Syu_flag = syu_flag
      Me.Disease_code = disease_code
      Me.Patient_disease_name = patient_disease_name
      Me.Tokuteitaisyo_kbn = tokuteitaisyo_kbn
      Me.Tenki_kbn = tenki_kbn
      Me.Utagai_flag = utagai_flag
      Me.Kyuusei_flag = kyuusei_flag
      Me.Base_id = base_id
      Me.Create_date = create_date
      Me.Create_user_id = create_user_id
      Me.Update_date = update_date
      Me.Update_user_id = update_user_id
      Me.Data_state = data_state
      ' User_flg and Modifier_code are stored independently, and nothing ties a True flag to a
      ' non-empty code or the reverse.
      Me.User_flg = user_flg
      Me.Modifier_code = modifier_code

    End Sub


    ''' <summary>
    ''' Mirrors the argument order, reading User_flg and Modifier_code last. A Nothing row fails on
    ''' the first read, before any property is changed.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Patient_disease_userflg_viewRow)
      Me.Patient_disease_id = row.Patient_disease_id
      Me.Patient_id = row.Patient_id
      Me.Start_date = row.Start_date
      Me.End_date = row.End_date
      Me.Syu_flag = row.Syu_flag
      Me.Disease_code = row.Disease_code
      Me.Patient_disease_name = row.Patient_disease_name
      Me.Tokuteitaisyo_kbn = row.Tokuteitaisyo_kbn
      Me.Tenki_kbn = row.Tenki_kbn
      Me.Utagai_flag = row.Utagai_flag
      Me.Kyuusei_flag = row.Kyuusei_flag
      Me.Base_id = row.Base_id
      Me.Create_date = row.Create_date
      Me.Create_user_id = row.Create_user_id
      Me.Update_date = row.Update_date
      Me.Update_user_id = row.Update_user_id
      Me.Data_state = row.Data_state
      Me.User_flg = row.User_flg
      Me.Modifier_code = row.Modifier_code

    End Sub

#End Region

    ''' <summary>
    ''' Empty, and reached only through the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

  End Class

End Namespace
