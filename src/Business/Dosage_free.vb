' Builds a Business.Dosage_free on top of Models.Dosage_free from either nine explicit values or a
' Schema.Dosage_freeRow. Both routes first chain to the parameterless constructor, and so to
' InitializeClass, and then assign the same nine properties in the same order.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Dosage_free
    Inherits Models.Dosage_free

    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Dosage_free from Models.Dosage_free
    Public Sub New(ByVal dosage_free_id As System.Int32 _
                 , ByVal medical_code As System.String _
                 , ByVal name As System.String _
                 , ByVal count As System.Int32 _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Arguments reach the inherited setters unchecked. Dosage_free_id is assigned like any
        ' other field, so whatever id the caller passes is what the object holds.
        Me.New()
        Me.Dosage_free_id = dosage_free_id
        Me.Medical_code = medical_code
        Me.Name = name
        Me.Count = count
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Dosage_freeRow)
        ' Each column is read once through its typed accessor. A Nothing row throws
        ' NullReferenceException at row.Dosage_free_id.
        Me.New()
        Me.Dosage_free_id = row.Dosage_free_id
        Me.Medical_code = row.Medical_code
        Me.Name = row.Name
        Me.Count = row.Count
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
