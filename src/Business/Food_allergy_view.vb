' Gives Models.Food_allergy_view three constructors: empty, seven arguments, or a copy from a
' Food_allergy_viewRow. The record holds a patient id with food and drug codes and names. There
' are no audit fields or data_state, so those stay at the base defaults.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Food_allergy_view
	Inherits Models.Food_allergy_view

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

    Public Sub New(ByVal patient_id As Integer, _
                     ByVal food_code As String, _
                     ByVal name As String, _
                     ByVal FoodName As String, _
                     ByVal drug_code As String, _
                     ByVal drug_name As String, _
                     ByVal kwd_prm_code As String)

        Me.Patient_id = patient_id
        Me.Food_code = food_code
        Me.Name = name
        ' The parameter FoodName matches the property name exactly. The right side is still the
        ' parameter, and Me. is what reaches the property.
        Me.FoodName = FoodName
        Me.Drug_code = drug_code
        Me.Drug_name = drug_name
        Me.Kwd_prm_code = kwd_prm_code
    End Sub

	''' <summary>
	''' Does not call InitializeClass. A Nothing row throws NullReferenceException at the first
	''' access.
	''' </summary>
	Public Sub New(ByVal row As Food_allergy_viewRow)
        Me.Patient_id = row.Patient_id
        Me.Food_code = row.Food_code
        Me.Name = row.Name
        Me.FoodName = row.FoodName
        Me.Drug_code = row.Drug_code
        Me.Drug_name = row.Drug_name
        Me.Kwd_prm_code = row.Kwd_prm_code
    End Sub

    Private Sub InitializeClass()
    End Sub
#End Region

End Class
End Namespace
