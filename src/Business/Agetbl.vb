' Business-layer Agetbl record that can be built empty, from values or from a Schema row, with
' every field copied unchanged. Age_min and Age_max are Strings, so no numeric comparison between
' them is made here.
Namespace Business
Public Class Agetbl
    Inherits FENDAZA.Models.Agetbl
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' The first seven parameters are all Strings, so a positional call that swaps codes, names or
    ''' age bounds compiles without error; Me. keeps each target on the property rather than on the
    ''' shadowing parameter.
    ''' </summary>
    Public Sub New(ByVal wrd_code As String, ByVal kwd_code As String, ByVal wrd_name As String, ByVal age_min As String, ByVal age_max As String, ByVal age_tani As String, ByVal sex_distinction As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Wrd_code = wrd_code
        Me.Kwd_code = kwd_code
        Me.Wrd_name = wrd_name
        Me.Age_min = age_min
        Me.Age_max = age_max
        Me.Age_tani = age_tani
        Me.Sex_distinction = sex_distinction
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
    ''' Mirrors the value constructor's assignments one for one.
    ''' </summary>
    Public Sub New(ByVal row As Schema.AgetblRow)
        Me.Wrd_code = row.Wrd_code
        Me.Kwd_code = row.Kwd_code
        Me.Wrd_name = row.Wrd_name
        Me.Age_min = row.Age_min
        Me.Age_max = row.Age_max
        Me.Age_tani = row.Age_tani
        Me.Sex_distinction = row.Sex_distinction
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
