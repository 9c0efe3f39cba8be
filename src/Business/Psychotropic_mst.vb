' Holds a psychotropic master record inherited from Models.Psychotropic_mst, built empty, from
' positional values, or from a Schema.Psychotropic_mstRow.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Database
Imports FENDAZA.Models

Namespace Business
Public Class Psychotropic_mst
    Inherits Models.Psychotropic_mst

    Public Sub New()
        MyBase.New
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Yakka_code, Drug_name and Psychotropic_kbn are three adjacent Strings. Psychotropic_kbn is a
    ''' String rather than an enum, so any text is stored, and a swapped argument compiles.
    ''' </summary>
    Public Sub New(ByVal psychotropic_mst_id As Integer, ByVal yakka_code As String, ByVal drug_name As String, ByVal psychotropic_kbn As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        Me.Psychotropic_mst_id = psychotropic_mst_id
        Me.Yakka_code = yakka_code
        Me.Drug_name = drug_name
        Me.Psychotropic_kbn = psychotropic_kbn
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the same properties from a stored row; a Nothing row or a throwing read stops
    ''' construction.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Psychotropic_mstRow)
        Me.Psychotropic_mst_id = row.Psychotropic_mst_id
        Me.Yakka_code = row.Yakka_code
        Me.Drug_name = row.Drug_name
        Me.Psychotropic_kbn = row.Psychotropic_kbn
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
