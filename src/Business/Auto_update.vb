' Business-layer Auto_update record pairing a file name with an update flag, constructible empty,
' from values or from a Schema row.
Namespace Business
Public Class Auto_update
    Inherits FENDAZA.Models.Auto_update
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Me. is what targets each property, since every parameter shadows its same-named property
    ''' regardless of case.
    ''' </summary>
    Public Sub New(ByVal auto_update_id As Integer, ByVal file_name As String, ByVal update_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Auto_update_id = auto_update_id
        Me.File_name = file_name
        Me.Update_flag = update_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Keep these assignments matched to the value constructor.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Auto_updateRow)
        Me.Auto_update_id = row.Auto_update_id
        Me.File_name = row.File_name
        Me.Update_flag = row.Update_flag
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
#End Region

#Region "クラス初期化"
    Private Sub InitializeClass()
    End Sub
#End Region
End Class
End Namespace
