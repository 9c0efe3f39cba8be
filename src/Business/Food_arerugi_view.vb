' Gives Models.Food_arerugi_view three constructors: empty, seven arguments, or a copy from a
' Food_arerugi_viewRow. Its seven properties are exactly those of Food_allergy_view, and no audit
' fields or data_state are set.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Food_arerugi_view
	Inherits Models.Food_arerugi_view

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

        ' All seven values except patient_id are strings and stored as given, so two adjacent
        ' string arguments swapped by mistake still compile.
        Me.Patient_id = patient_id
        Me.Food_code = food_code
        Me.Name = name
        Me.FoodName = FoodName
        Me.Drug_code = drug_code
        Me.Drug_name = drug_name
        Me.Kwd_prm_code = kwd_prm_code
    End Sub

	''' <summary>
	''' Skips InitializeClass. The base parameterless constructor runs implicitly first.
	''' </summary>
	Public Sub New(ByVal row As Food_arerugi_viewRow)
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
