' Business form of Models.Drugallergy_yakutbl_view, filled from four values or from a
' Schema.Drugallergy_yakutbl_viewRow. Its constructors set only Drug_code, Drug_name, Allergy_num
' and Allergy_name, and they chain through Me.New() first.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Drugallergy_yakutbl_view
    Inherits Models.Drugallergy_yakutbl_view

    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Drugallergy_yakutbl_view from Models.Drugallergy_yakutbl_view
    Public Sub New(ByVal drug_code As System.String _
                 , ByVal drug_name As System.String _
                 , ByVal allergy_num As System.Int32 _
                 , ByVal allergy_name As System.String)

        ' Drug_code is a String, like Drugs.Drug_code, and Allergy_num is an Int32, like
        ' Drugallergy_smst.Allergy_num. No check links either one to those records.
        Me.New()
        Me.Drug_code = drug_code
        Me.Drug_name = drug_name
        Me.Allergy_num = allergy_num
        Me.Allergy_name = allergy_name
    End Sub

    Public Sub New(ByVal row As Schema.Drugallergy_yakutbl_viewRow)
        Me.New()
        Me.Drug_code = row.Drug_code
        Me.Drug_name = row.Drug_name
        Me.Allergy_num = row.Allergy_num
        Me.Allergy_name = row.Allergy_name
    End Sub

    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
