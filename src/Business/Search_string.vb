' Builds a Search_string entity empty, from ten explicit values, or from a
' Schema.Search_stringRow, and copies each value unchanged into the property of the same name on
' Models.Search_string.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' マイ検索条件Business Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Search_string
        Inherits Models.Search_string

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Yields base-class defaults, because InitializeClass is empty.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal search_string_id As Integer _
                       , ByVal app_kbn As Integer _
                       , ByVal user_id As Integer _
                       , ByVal search_name As String _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' The first three arguments are all Integers, so a misordered call compiles and can
            ' store a user id as App_kbn or the reverse.
            Me.Search_string_id = search_string_id
            Me.App_kbn = app_kbn
            Me.User_id = user_id
            ' Search_name is kept as passed, whether empty or Nothing.
            Me.Search_name = search_name
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.Search_stringRow)
            ' Reads the same ten values from the row and does not call InitializeClass.
            Me.Search_string_id = row.Search_string_id
            Me.App_kbn = row.App_kbn
            Me.User_id = row.User_id
            Me.Search_name = row.Search_name
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Runs only for the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region

    End Class
End Namespace
