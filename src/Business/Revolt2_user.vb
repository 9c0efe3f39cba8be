' Builds a Revolt2_user entity empty, from eleven explicit values, or from a
' Schema.Revolt2_userRow, and copies each value unchanged into the matching property of
' Models.Revolt2_user. The group name is carried beside the group id, and nothing here checks that
' the two agree.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' 月間内服(評価項目数)Business Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Revolt2_user
        Inherits Models.Revolt2_user

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Leaves every inherited property at its base-class default, since InitializeClass is
        ''' empty.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal revolt2_user_id As Integer _
                       , ByVal revolt2_user_group_id As Integer _
                       , ByVal revolt2_user_group_name As String _
                       , ByVal master_code As String _
                       , ByVal master_name As String _
                       , ByVal santeikanousuu As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' The first two arguments are both Integer ids, so passing them in the wrong order
            ' compiles and stores the group id as the user id.
            Me.Revolt2_user_id = revolt2_user_id
            Me.Revolt2_user_group_id = revolt2_user_group_id
            Me.Revolt2_user_group_name = revolt2_user_group_name
            Me.Master_code = master_code
            Me.Master_name = master_name
            ' Santeikanousuu is taken as given, so zero or a negative number is stored without
            ' complaint.
            Me.Santeikanousuu = santeikanousuu
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.Revolt2_userRow)
            ' Reads the same eleven values from the row. InitializeClass is not called on this
            ' path.
            Me.Revolt2_user_id = row.Revolt2_user_id
            Me.Revolt2_user_group_id = row.Revolt2_user_group_id
            Me.Revolt2_user_group_name = row.Revolt2_user_group_name
            Me.Master_code = row.Master_code
            Me.Master_name = row.Master_name
            Me.Santeikanousuu = row.Santeikanousuu
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' An empty hook, reached only through the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region

    End Class
End Namespace
