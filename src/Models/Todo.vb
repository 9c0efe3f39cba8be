Namespace Models

    ''' <summary>
    ''' TODO(メモ)用のモデル
    ''' </summary>
    <Serializable()> <System.ComponentModel.DataObject()> _
    Public Class Todo
        Inherits FENDAZA.Common.Model

        Private m_Todo_id As Integer
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Date is a value type, so an unset date holds Date.MinValue (midnight, 1 January of year
        ''' 1), not Nothing; code that tests for "no date" must compare against that value. The same
        ''' holds for m_Create_date and m_Update_date.
        ''' </summary>
        Private m_Todo_date As Date
        Private m_Staff_id As Integer
        ''' <summary>
        ''' m_Content and m_Content_text are two separate strings. Nothing here fills one from the
        ''' other or keeps them in step. Both start as Nothing.
        ''' </summary>
        Private m_Content As String
        Private m_Content_text As String
        ''' <summary>
        ''' An enum field starts at underlying value 0, whether or not Priority defines a member for
        ''' 0.
        ''' </summary>
        Private m_Priority_kbn As FENDAZA.Common.Enums.Priority
        ''' <summary>
        ''' Starts as False, so a record built with the parameterless constructor counts as not
        ''' completed until the flag is set.
        ''' </summary>
        Private m_Completion_flag As Boolean
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Starts at underlying value 0 of DataState until a caller assigns it.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState

        ''' <summary>
        ''' Leaves every field at its type default: 0 for the Integer ids, Nothing for both strings,
        ''' False for the flag, Date.MinValue for the three dates and 0 for both enums.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <param name="todo_id">ToDoID</param>
        ''' <param name="patient_id">患者ID</param>
        ''' <param name="todo_date">日付</param>
        ''' <param name="staff_id">記入者ID</param>
        ''' <param name="content">内容</param>
        ''' <param name="content_text">内容（テキスト）</param>
        ''' <param name="priority_kbn">優先順位</param>
        ''' <param name="completion_flag">完了</param>
        ''' <param name="base_id">拠点ID</param>
        ''' <param name="create_date">登録日時</param>
        ''' <param name="create_user_id">登録ユーザー</param>
        ''' <param name="update_date">更新日時</param>
        ''' <param name="update_user_id">更新ユーザID</param>
        ''' <param name="data_state">データステータス</param>
        Public Sub New(ByVal todo_id As Integer, ByVal patient_id As Integer, ByVal todo_date As Date, ByVal staff_id As Integer, ByVal content As String, ByVal content_text As String, ByVal priority_kbn As FENDAZA.Common.Enums.Priority, ByVal completion_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' ToDoID
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Todo_id() As Integer
            Get
                ' DataObjectField(True, True, False) marks this property as primary key and
                ' identity, and not nullable. Data-binding tools read those marks; the getter
                ' itself just returns the field.
                Return m_Todo_id
            End Get
            Set(ByVal Value As Integer)
                ' Takes any Integer, including 0 or negatives, with no check. Because PrimaryID
                ' reads the same field, setting this also changes PrimaryID.
                m_Todo_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 患者ID
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 日付
        ''' </summary>
        Public Property Todo_date() As Date
            Get
                Return m_Todo_date
            End Get
            Set(ByVal Value As Date)
                m_Todo_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 記入者ID
        ''' </summary>
        Public Property Staff_id() As Integer
            Get
                Return m_Staff_id
            End Get
            Set(ByVal Value As Integer)
                m_Staff_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 内容
        ''' </summary>
        Public Property Content() As String
            Get
                Return m_Content
            End Get
            Set(ByVal Value As String)
                ' Stores the string as given, Nothing included. Content_text is left untouched, so
                ' callers that change one must set the other themselves if they need them to
                ' match.
                m_Content = Value
            End Set
        End Property

        ''' <summary>
        ''' 内容（テキスト）
        ''' </summary>
        Public Property Content_text() As String
            Get
                Return m_Content_text
            End Get
            Set(ByVal Value As String)
                ' Stored on its own. Nothing here derives it from Content.
                m_Content_text = Value
            End Set
        End Property

        ''' <summary>
        ''' 優先順位
        ''' </summary>
        Public Property Priority_kbn() As FENDAZA.Common.Enums.Priority
            Get
                Return m_Priority_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.Priority)
                ' The setter does not check that the value is a defined member of Priority. Any
                ' value cast to the enum is kept as is.
                m_Priority_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' 完了
        ''' </summary>
        Public Property Completion_flag() As Boolean
            Get
                Return m_Completion_flag
            End Get
            Set(ByVal Value As Boolean)
                ' Plain flag. Setting it changes no other field: no date or user is stamped here.
                m_Completion_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' 拠点ID
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 登録日時
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                ' Create and update stamps are ordinary settable properties. The class fills none
                ' of them itself, so whatever writes the record must set them.
                m_Create_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 登録ユーザー
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 更新ユーザID
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' データステータス
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property

        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Todo_id
            End Get
        End Property

    End Class

End Namespace
