' Holds a print settings record inherited from Models.Print_settings and fills it empty, from
' positional values, or from a Schema.Print_settingsRow.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Database
Imports FENDAZA.Models

Namespace Business
Public Class Print_settings
    Inherits Models.Print_settings

    Public Sub New()
        MyBase.New
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Font_size accepts any Integer, with no check against zero or negative values. The two
    ''' Booleans sit next to each other, so swapping them compiles unnoticed.
    ''' </summary>
    Public Sub New(ByVal print_settings_id As Integer, ByVal print_app_kbn As PrintAppKbn, ByVal font_size As Integer, ByVal grid_size_is_font_flag As Boolean, ByVal all_preview_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        Me.Print_settings_id = print_settings_id
        Me.Print_app_kbn = print_app_kbn
        Me.Font_size = font_size
        Me.Grid_size_is_font_flag = grid_size_is_font_flag
        Me.All_preview_flag = all_preview_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the same properties from a stored row; a Nothing row fails on its first read.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Print_settingsRow)
        Me.Print_settings_id = row.Print_settings_id
        Me.Print_app_kbn = row.Print_app_kbn
        Me.Font_size = row.Font_size
        Me.Grid_size_is_font_flag = row.Grid_size_is_font_flag
        Me.All_preview_flag = row.All_preview_flag
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Reached only through the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
