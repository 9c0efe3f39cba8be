' Publishes the seventeen SMTP_SETTINGS name strings through shared read-only properties. Each
' property returns a private shared field whose text is identical to the property name. The class
' holds no settings values and does no sending or template work, so every getter is a plain read
' that can be called in any order. The private constructor and NotInheritable keep the type name
' as the only access path.
Namespace Columns
    ''' <summary>
    ''' SMTP_SETTINGS
    ''' </summary>
    Public NotInheritable Class Smtp_settings
        Private Shared m_Smtp_settings_id As String = "Smtp_settings_id"
        ''' <summary>
        ''' Holds "Host", and the next field holds "Port". Both are plain names, and Port's value
        ''' here is text, not a number.
        ''' </summary>
        Private Shared m_Host As String = "Host"
        Private Shared m_Port As String = "Port"
        Private Shared m_From_address As String = "From_address"
        ''' <summary>
        ''' From_address and From_displayname are separate literals. The second is a single word
        ''' after "From_", with no further underscore.
        ''' </summary>
        Private Shared m_From_displayname As String = "From_displayname"
        ''' <summary>
        ''' Subject_template and Body_template return only name text; no template expansion happens
        ''' in this class.
        ''' </summary>
        Private Shared m_Subject_template As String = "Subject_template"
        Private Shared m_Body_template As String = "Body_template"
        ''' <summary>
        ''' Holds "Need_auth". Nothing in this class links it to User_name or Password, which are
        ''' independent names.
        ''' </summary>
        Private Shared m_Need_auth As String = "Need_auth"
        ''' <summary>
        ''' User_name and Password use the same literals as Staff, so those pairs compare equal
        ''' across the two classes.
        ''' </summary>
        Private Shared m_User_name As String = "User_name"
        Private Shared m_Password As String = "Password"
        ''' <summary>
        ''' Holds "Dest_priority". The name alone says nothing about its values, and nothing here
        ''' interprets it.
        ''' </summary>
        Private Shared m_Dest_priority As String = "Dest_priority"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' The private constructor prevents instances, so read these names as Smtp_settings.Name.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' SMTP設定ID
        ''' </summary>
        Public Shared ReadOnly Property Smtp_settings_id() As String
            Get
                Return m_Smtp_settings_id
            End Get
        End Property
        ''' <summary>
        ''' ホスト
        ''' </summary>
        Public Shared ReadOnly Property Host() As String
            Get
                Return m_Host
            End Get
        End Property
        ''' <summary>
        ''' ポート番号
        ''' </summary>
        Public Shared ReadOnly Property Port() As String
            Get
                Return m_Port
            End Get
        End Property
        ''' <summary>
        ''' 差出人アドレス
        ''' </summary>
        Public Shared ReadOnly Property From_address() As String
            Get
                Return m_From_address
            End Get
        End Property
        ''' <summary>
        ''' 差出人表示名
        ''' </summary>
        Public Shared ReadOnly Property From_displayname() As String
            Get
                Return m_From_displayname
            End Get
        End Property
        ''' <summary>
        ''' メール件名テンプレート
        ''' </summary>
        Public Shared ReadOnly Property Subject_template() As String
            Get
                Return m_Subject_template
            End Get
        End Property
        ''' <summary>
        ''' メール本文テンプレート
        ''' </summary>
        Public Shared ReadOnly Property Body_template() As String
            Get
                Return m_Body_template
            End Get
        End Property
        ''' <summary>
        ''' 認証要否
        ''' </summary>
        Public Shared ReadOnly Property Need_auth() As String
            Get
                ' Returns "Need_auth". Being a String, it is the name, not a Boolean flag.
                Return m_Need_auth
            End Get
        End Property
        ''' <summary>
        ''' SMTP認証ユーザ名
        ''' </summary>
        Public Shared ReadOnly Property User_name() As String
            Get
                Return m_User_name
            End Get
        End Property
        ''' <summary>
        ''' SMTP認証パスワード
        ''' </summary>
        Public Shared ReadOnly Property Password() As String
            Get
                Return m_Password
            End Get
        End Property
        ''' <summary>
        ''' 宛先優先
        ''' </summary>
        Public Shared ReadOnly Property Dest_priority() As String
            Get
                Return m_Dest_priority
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
                ' Returns "Data_state", the last of the seventeen names.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
