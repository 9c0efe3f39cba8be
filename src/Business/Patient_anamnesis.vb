' Patient_anamnesis extends its model type with an empty constructor, a ten-argument constructor
' and a copy from a Schema Patient_anamnesisRow. Both filling paths set the same ten properties,
' in the same order, without checks.
Option Explicit On
Option Infer Off
Option Strict On

Namespace Business

  ''' <summary>
  ''' Patient_anamnesis(患者アナムネ)
  ''' </summary>
  Public Class Patient_anamnesis
    Inherits FENDAZA.Models.Patient_anamnesis

#Region "Constructors"

    Public Sub New()
      InitializeClass()
    End Sub

    Public Sub New(ByVal anamnesis_id As Integer, _
                   ByVal patient_id As Integer, _
                   ByVal disease_code As String, _
                   ByVal input_date As Date, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

      ' Me. separates each property from its same-named parameter, because Visual Basic
      ' identifiers are case-insensitive. Without it, the parameter would be assigned to itself.
      Me.Anamnesis_id = anamnesis_id
      Me.Patient_id = patient_id
      Me.Disease_code = disease_code
      ' Input_date is stored as given, and passing Nothing stores Date.MinValue because Date is a
      ' value type.
      Me.Input_date = input_date
      Me.Base_id = base_id
      Me.Create_date = create_date
      Me.Create_user_id = create_user_id
      Me.Update_date = update_date
      Me.Update_user_id = update_user_id
      Me.Data_state = data_state

    End Sub


    ''' <summary>
    ''' A Nothing row throws on the first read. All ten values, including Data_state, are copied
    ''' unchanged in the argument order.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Patient_anamnesisRow)
      Me.Anamnesis_id = row.Anamnesis_id
      Me.Patient_id = row.Patient_id
      Me.Disease_code = row.Disease_code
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
