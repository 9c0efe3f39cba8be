' Patient_drug_allergy extends its model type with an empty constructor, a ten-argument one and a
' copy from a Schema Patient_drug_allergyRow. Both filling paths set the same ten properties
' unchanged and in the same order, in the same shape as Patient_anamnesis and
' Patient_food_allergy, with Drug_code as the coded value.
Option Explicit On
Option Infer Off
Option Strict On

Namespace Business

  ''' <summary>
  ''' Patient_drug_allergy(患者薬剤アレルギー)
  ''' </summary>
  Public Class Patient_drug_allergy
    Inherits FENDAZA.Models.Patient_drug_allergy

#Region "Constructors"

    Public Sub New()
      InitializeClass()
    End Sub

    Public Sub New(ByVal drug_allergy_id As Integer, _
                   ByVal patient_id As Integer, _
                   ByVal drug_code As String, _
                   ByVal input_date As Date, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

      ' Me. is required because the parameter names match the properties apart from case.
      Me.Drug_allergy_id = drug_allergy_id
      Me.Patient_id = patient_id
      ' Drug_code is stored as given: no lookup or format check is made, and duplicates for one
      ' patient are not prevented here.
      Me.Drug_code = drug_code
      Me.Input_date = input_date
      Me.Base_id = base_id
      Me.Create_date = create_date
      Me.Create_user_id = create_user_id
      Me.Update_date = update_date
      Me.Update_user_id = update_user_id
      Me.Data_state = data_state

    End Sub


    ''' <summary>
    ''' A Nothing row fails on the first read, and all values are copied unchanged in argument
    ''' order.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Patient_drug_allergyRow)
      Me.Drug_allergy_id = row.Drug_allergy_id
      Me.Patient_id = row.Patient_id
      Me.Drug_code = row.Drug_code
      Me.Input_date = row.Input_date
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
