' Provides the ten SEARCH_STRING name strings as shared read-only properties over private shared
' fields. Each field's text equals its property name, and the initializers run before any field is
' read, so every getter is usable on first touch with no instance.
Namespace Columns
    ''' <summary>
    ''' SEARCH_STRING
    ''' </summary>
    Public NotInheritable Class Search_string
        Private Shared m_Search_string_id As String = "Search_string_id"
        ''' <summary>
        ''' The literal keeps the abbreviation exactly as written, "App_kbn", and any lookup must
        ''' use that spelling.
        ''' </summary>
        Private Shared m_App_kbn As String = "App_kbn"
        ''' <summary>
        ''' Holds "User_id". Staff and Smtp_settings use "User_name" instead, which is a different
        ''' string.
        ''' </summary>
        Private Shared m_User_id As String = "User_id"
        Private Shared m_Search_name As String = "Search_name"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        Private Sub New()
        End Sub
        ''' <summary>
        ''' 検索文字列ID
        ''' </summary>
        Public Shared ReadOnly Property Search_string_id() As String
            Get
                Return m_Search_string_id
            End Get
        End Property
        ''' <summary>
        ''' アプリケーション区分
        ''' </summary>
        Public Shared ReadOnly Property App_kbn() As String
            Get
                Return m_App_kbn
            End Get
        End Property
        ''' <summary>
        ''' ユーザーID
        ''' </summary>
        Public Shared ReadOnly Property User_id() As String
            Get
                Return m_User_id
            End Get
        End Property
        ''' <summary>
        ''' 検索文字列名
        ''' </summary>
        Public Shared ReadOnly Property Search_name() As String
            Get
                ' Returns "Search_name". This differs both from the class name Search_string and
                ' from the id name "Search_string_id".
                Return m_Search_name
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
                ' Returns "Data_state". The class has ten names in all, each fixed after type
                ' initialization.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
