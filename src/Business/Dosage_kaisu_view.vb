' Builds a Business.Dosage_kaisu_view from three values or from a Schema.Dosage_kaisu_viewRow,
' chaining to the parameterless constructor before assigning Medical_code, Name and Kaisu.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Dosage_kaisu_view
    Inherits Models.Dosage_kaisu_view

    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Dosage_kaisu_view from Models.Dosage_kaisu_view
    Public Sub New(ByVal medical_code As System.Int32 _
                 , ByVal name As System.String _
                 , ByVal kaisu As System.Int32)

        ' Medical_code is typed Int32 here, unlike the String medical_code taken by Dosage and
        ' Dosage_view.
        Me.New()
        Me.Medical_code = medical_code
        Me.Name = name
        Me.Kaisu = kaisu
    End Sub

    Public Sub New(ByVal row As Schema.Dosage_kaisu_viewRow)
        Me.New()
        Me.Medical_code = row.Medical_code
        Me.Name = row.Name
        Me.Kaisu = row.Kaisu
    End Sub

    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
