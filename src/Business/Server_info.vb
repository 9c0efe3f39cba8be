' Builds a Server_info entity empty, from eighteen explicit values, or from a
' Schema.Server_infoRow, and copies each value into the property of the same name on
' Models.Server_info. The database connection settings, cache directory and endpoint are held as
' given and are not used or checked here.
Namespace Business
    ''' <summary>
    ''' There is no Serializable attribute, so the binary formatter will not serialize instances of
    ''' this class.
    ''' </summary>
    Public Class Server_info
        Inherits Models.Server_info

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Leaves every property at its base default, because InitializeClass is empty.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal server_info_id As Integer _
                       , ByVal server_info_name As String _
                       , ByVal db_dsn As String _
                       , ByVal db_server As String _
                       , ByVal db_name As String _
                       , ByVal db_port As Integer _
                       , ByVal db_uid As String _
                       , ByVal db_pwd As String _
                       , ByVal cachedir As String _
                       , ByVal endpoint_address As String _
                       , ByVal seq As Integer _
                       , ByVal extra_path As String _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' Me. aims each assignment at the property rather than the same-named parameter, since
            ' Visual Basic ignores case.
            Me.Server_info_id = server_info_id
            Me.Server_info_name = server_info_name
            ' Db_dsn, Db_server and Db_name are consecutive Strings, so a positional swap among
            ' them compiles and stores the wrong setting.
            Me.Db_dsn = db_dsn
            Me.Db_server = db_server
            Me.Db_name = db_name
            ' Db_port is an Integer with no range check, so 0 or a negative number is kept.
            Me.Db_port = db_port
            Me.Db_uid = db_uid
            ' Db_uid and Db_pwd are stored in the String properties exactly as passed; no encoding
            ' happens here.
            Me.Db_pwd = db_pwd
            Me.Cachedir = cachedir
            Me.Endpoint_address = endpoint_address
            Me.Seq = seq
            Me.Extra_path = extra_path
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.Server_infoRow)
            ' Copies the row's eighteen values in the same order and does not call
            ' InitializeClass.
            Me.Server_info_id = row.Server_info_id
            Me.Server_info_name = row.Server_info_name
            Me.Db_dsn = row.Db_dsn
            Me.Db_server = row.Db_server
            Me.Db_name = row.Db_name
            Me.Db_port = row.Db_port
            Me.Db_uid = row.Db_uid
            Me.Db_pwd = row.Db_pwd
            Me.Cachedir = row.Cachedir
            Me.Endpoint_address = row.Endpoint_address
            Me.Seq = row.Seq
            Me.Extra_path = row.Extra_path
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Reached only from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region


    End Class
End Namespace
