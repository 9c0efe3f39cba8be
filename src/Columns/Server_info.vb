' Exposes the eighteen SERVER_INFO name strings as shared read-only properties. Each property is
' backed by a private shared field whose initializer sets text equal to the property name. Only
' name text lives here, and no stored values do. Every getter is a plain field read with no side
' effects, so callers need no setup or call order, and the class can be neither instantiated nor
' inherited.
Namespace Columns
    ''' <summary>
    ''' SERVER_INFO
    ''' </summary>
    Public NotInheritable Class Server_info
        Private Shared m_Server_info_id As String = "Server_info_id"
        Private Shared m_Server_info_name As String = "Server_info_name"
        ''' <summary>
        ''' The Db_ group holds six related names: Db_dsn, Db_server, Db_name, Db_port, Db_uid and
        ''' Db_pwd. Each is its own literal with the Db_ prefix kept.
        ''' </summary>
        Private Shared m_Db_dsn As String = "Db_dsn"
        Private Shared m_Db_server As String = "Db_server"
        Private Shared m_Db_name As String = "Db_name"
        ''' <summary>
        ''' Holds only the name "Db_port". As a String property it carries no port number itself.
        ''' </summary>
        Private Shared m_Db_port As String = "Db_port"
        Private Shared m_Db_uid As String = "Db_uid"
        ''' <summary>
        ''' Holds the name "Db_pwd". The class exposes only this name text and no stored value.
        ''' </summary>
        Private Shared m_Db_pwd As String = "Db_pwd"
        ''' <summary>
        ''' The literal is "Cachedir", written as one word with no underscore, unlike the other
        ''' multi-word names here.
        ''' </summary>
        Private Shared m_Cachedir As String = "Cachedir"
        Private Shared m_Endpoint_address As String = "Endpoint_address"
        ''' <summary>
        ''' Holds "Seq". Shift, Soap_expression, Special_note and Staff use the same literal, so all
        ''' of these compare equal.
        ''' </summary>
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Extra_path As String = "Extra_path"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' The constructor is private, so no code outside the class can create an instance, and the
        ''' names are read as Server_info.Name.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' サーバー情報ID
        ''' </summary>
        Public Shared ReadOnly Property Server_info_id() As String
            Get
                Return m_Server_info_id
            End Get
        End Property
        ''' <summary>
        ''' サーバー情報名
        ''' </summary>
        Public Shared ReadOnly Property Server_info_name() As String
            Get
                ' Returns "Server_info_name", which is distinct from the id name returned by
                ' Server_info_id.
                Return m_Server_info_name
            End Get
        End Property
        ''' <summary>
        ''' DBデータソース名
        ''' </summary>
        Public Shared ReadOnly Property Db_dsn() As String
            Get
                Return m_Db_dsn
            End Get
        End Property
        ''' <summary>
        ''' DBサーバー名
        ''' </summary>
        Public Shared ReadOnly Property Db_server() As String
            Get
                Return m_Db_server
            End Get
        End Property
        ''' <summary>
        ''' DB名
        ''' </summary>
        Public Shared ReadOnly Property Db_name() As String
            Get
                Return m_Db_name
            End Get
        End Property
        ''' <summary>
        ''' DBポート
        ''' </summary>
        Public Shared ReadOnly Property Db_port() As String
            Get
                Return m_Db_port
            End Get
        End Property
        ''' <summary>
        ''' DB_UID
        ''' </summary>
        Public Shared ReadOnly Property Db_uid() As String
            Get
                Return m_Db_uid
            End Get
        End Property
        ''' <summary>
        ''' DB_PASSWORD
        ''' </summary>
        Public Shared ReadOnly Property Db_pwd() As String
            Get
                Return m_Db_pwd
            End Get
        End Property
        ''' <summary>
        ''' キャッシュディレクトリ
        ''' </summary>
        Public Shared ReadOnly Property Cachedir() As String
            Get
                Return m_Cachedir
            End Get
        End Property
        ''' <summary>
        ''' エンドポイントアドレス
        ''' </summary>
        Public Shared ReadOnly Property Endpoint_address() As String
            Get
                ' Returns "Endpoint_address" as a name only; no address value is stored here.
                Return m_Endpoint_address
            End Get
        End Property
        ''' <summary>
        ''' 表示順
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>
        ''' パス
        ''' </summary>
        Public Shared ReadOnly Property Extra_path() As String
            Get
                Return m_Extra_path
            End Get
        End Property
        ''' <summary>
        ''' 拡張情報
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>
        ''' 作成者ID
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>
        ''' 更新者ID
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>
        ''' データ状態
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                ' Returns "Data_state". Because each getter here only reads a field, call order
                ' does not matter.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
