' Patient_disease_modifier extends its model type with an empty constructor, an eleven-argument
' constructor and a copy from a Schema Patient_disease_modifierRow. Each filling path sets the
' same eleven properties unchanged and in the same order, and neither path validates any value.
Option Explicit On
Option Infer Off
Option Strict On

Namespace Business

  ''' <summary>
  ''' Patient_disease_modifier(患者病名修飾語)
  ''' </summary>
  Public Class Patient_disease_modifier
    Inherits FENDAZA.Models.Patient_disease_modifier

#Region "Constructors"

    Public Sub New()
      InitializeClass()
    End Sub

    Public Sub New(ByVal patient_disease_modifier_id As Integer, _
                   ByVal patient_disease_id As Integer, _
                   ByVal disease_code_kbn As FENDAZA.Common.Enums.DiseaseCodeKbn, _
                   ByVal seq As Integer, _
                   ByVal disease_code As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

      ' Me. is required because the parameters differ from the properties only in case, which
      ' Visual Basic ignores.
      Me.Patient_disease_modifier_id = patient_disease_modifier_id
      Me.Patient_disease_id = patient_disease_id
      Me.Disease_code_kbn = disease_code_kbn
      ' Seq is stored as given, and no uniqueness or ordering among modifiers sharing one
      ' Patient_disease_id is enforced here.
      Me.Seq = seq
      Me.Disease_code = disease_code
      Me.Base_id = base_id
      Me.Create_date = create_date
      Me.Create_user_id = create_user_id
      Me.Update_date = update_date
      Me.Update_user_id = update_user_id
      Me.Data_state = data_state

    End Sub


    ''' <summary>
    ''' Mirrors the argument order. Under Option Strict, the row's Disease_code_kbn must already be
    ''' of the DiseaseCodeKbn type, since no implicit conversion from an integer is allowed.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Patient_disease_modifierRow)
      Me.Patient_disease_modifier_id = row.Patient_disease_modifier_id
      Me.Patient_disease_id = row.Patient_disease_id
      Me.Disease_code_kbn = row.Disease_code_kbn
      Me.Seq = row.Seq
      Me.Disease_code = row.Disease_code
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
