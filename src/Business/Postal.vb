' Holds a postal record inherited from Models.Postal and fills it with one of three constructors
' (empty, from positional values, or from a Schema.PostalRow), each copying values without checks.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Database
Imports FENDAZA.Models

Namespace Business
Public Class Postal
    Inherits Models.Postal

    Public Sub New()
        MyBase.New
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' The record is keyed by the String code rather than an Integer id. The two postal strings and
    ''' the six kana and plain address parts are adjacent Strings, so a swapped argument compiles
    ''' and is stored unnoticed.
    ''' </summary>
    Public Sub New(ByVal code As String, ByVal postal_old As String, ByVal postal_new As String, ByVal pref_kana As String, ByVal city_kana As String, ByVal town_kana As String, ByVal pref As String, ByVal city As String, ByVal town As String, ByVal town_kbn1 As TownKbn1, ByVal town_kbn2 As TownKbn2, ByVal town_kbn3 As TownKbn3, ByVal town_kbn4 As TownKbn4, ByVal update_kbn As UpdateKbn, ByVal change_kbn As ChangeKbn, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        Me.Code = code
        Me.Postal_old = postal_old
        Me.Postal_new = postal_new
        Me.Pref_kana = pref_kana
        Me.City_kana = city_kana
        Me.Town_kana = town_kana
        Me.Pref = pref
        Me.City = city
        Me.Town = town
        Me.Town_kbn1 = town_kbn1
        Me.Town_kbn2 = town_kbn2
        Me.Town_kbn3 = town_kbn3
        Me.Town_kbn4 = town_kbn4
        Me.Update_kbn = update_kbn
        Me.Change_kbn = change_kbn
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Mirrors the value constructor's assignments from a stored row; a Nothing row fails on its
    ''' first read, and a throwing column read aborts construction.
    ''' </summary>
    Public Sub New(ByVal row As Schema.PostalRow)
        Me.Code = row.Code
        Me.Postal_old = row.Postal_old
        Me.Postal_new = row.Postal_new
        Me.Pref_kana = row.Pref_kana
        Me.City_kana = row.City_kana
        Me.Town_kana = row.Town_kana
        Me.Pref = row.Pref
        Me.City = row.City
        Me.Town = row.Town
        Me.Town_kbn1 = row.Town_kbn1
        Me.Town_kbn2 = row.Town_kbn2
        Me.Town_kbn3 = row.Town_kbn3
        Me.Town_kbn4 = row.Town_kbn4
        Me.Update_kbn = row.Update_kbn
        Me.Change_kbn = row.Change_kbn
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor, so it does not affect objects built from
    ''' values or rows.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

End Class
End Namespace
