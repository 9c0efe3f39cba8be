Namespace Models
    ''' <summary>
    ''' 問い合わせ・履歴
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Contact : Inherits Common.Model

#Region " フィールド "
        ''' <summary>問い合わせID</summary>
        Private m_Contact_id As Integer
        ''' <summary>患者ID</summary>
        Private m_Patient_id As Integer
        ''' <summary>問い合わせ日</summary>
        Private m_Contact_date As Date
        ''' <summary>問い合わせ時刻</summary>
        Private m_Contact_time As String
        ''' <summary>問い合わせ区分</summary>
        Private m_Contact_category_kbn As FENDAZA.Common.Enums.ContactCategory
        ''' <summary>施術ID</summary>
        Private m_Treatment_id As Integer
        ''' <summary>広告ID</summary>
        Private m_Advertise_id As Integer
        ''' <summary>問い合わせ媒体区分</summary>
        Private m_Contact_media_kbn As FENDAZA.Common.Enums.ContactMedia
        ''' <summary>内容</summary>
        Private m_Content As String
        ''' <summary>内容（テキスト）</summary>
        Private m_Content_text As String
        ''' <summary>年齢</summary>
        Private m_Age As Integer
        ''' <summary>拠点ID</summary>
        Private m_Base_id As Integer
        ''' <summary>登録日</summary>
        Private m_Create_date As Date
        ''' <summary>登録者ID</summary>
        Private m_Create_user_id As Integer
        ''' <summary>更新日</summary>
        Private m_Update_date As Date
        ''' <summary>更新者ID</summary>
        Private m_Update_user_id As Integer
        ''' <summary>データ状態（新規追加・削除・変更）</summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region " プロパティ "

        ''' <summary>問い合わせID</summary>
        <DataObjectField(True, True, False)> _
        Public Property Contact_id() As Integer
            Get
                ' Contact_id is the DataObjectField key, marked identity and not nullable, and
                ' PrimaryID returns the same field. Both read 0 on a new object until an id is
                ' assigned.
                Return m_Contact_id
            End Get
            Set(ByVal Value As Integer)
                m_Contact_id = Value
            End Set
        End Property

        ''' <summary>患者ID</summary>
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                ' Patient_id is a plain Integer with no check that the patient exists; it reads
                ' zero when never set.
                m_Patient_id = Value
            End Set
        End Property

        ''' <summary>問い合わせ日</summary>
        Public Property Contact_date() As Date
            Get
                Return m_Contact_date
            End Get
            Set(ByVal Value As Date)
                ' Contact_date is a Date, reading Date.MinValue until assigned. Its time of day is
                ' not used by this class, since the time lives in Contact_time.
                m_Contact_date = Value
            End Set
        End Property

        ''' <summary>問い合わせ時刻</summary>
        Public Property Contact_time() As String
            Get
                Return m_Contact_time
            End Get
            Set(ByVal Value As String)
                ' The time is a separate String, not part of Contact_date, so a full timestamp
                ' must be assembled by the caller. Any text, including Nothing, is accepted.
                m_Contact_time = Value
            End Set
        End Property

        ''' <summary>問い合わせ区分</summary>
        Public Property Contact_category_kbn() As FENDAZA.Common.Enums.ContactCategory
            Get
                Return m_Contact_category_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.ContactCategory)
                ' Typed as the ContactCategory enum, the field still keeps any integer cast into
                ' it, even one that names no member.
                m_Contact_category_kbn = Value
            End Set
        End Property

        ''' <summary>施術ID</summary>
        Public Property Treatment_id() As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal Value As Integer)
                ' Treatment_id and Advertise_id are unchecked Integers that read zero when never
                ' assigned.
                m_Treatment_id = Value
            End Set
        End Property

        ''' <summary>広告ID</summary>
        Public Property Advertise_id() As Integer
            Get
                Return m_Advertise_id
            End Get
            Set(ByVal Value As Integer)
                m_Advertise_id = Value
            End Set
        End Property

        ''' <summary>問い合わせ媒体区分</summary>
        Public Property Contact_media_kbn() As FENDAZA.Common.Enums.ContactMedia
            Get
                Return m_Contact_media_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.ContactMedia)
                ' Contact_media_kbn works like Contact_category_kbn: an enum field that stores any
                ' cast integer without checking it.
                m_Contact_media_kbn = Value
            End Set
        End Property

        ''' <summary>内容</summary>
        Public Property Content() As String
            Get
                Return m_Content
            End Get
            Set(ByVal Value As String)
                ' Content and Content_text are independent fields: setting one does not update the
                ' other, so code keeping a plain-text copy must write both.
                m_Content = Value
            End Set
        End Property

        ''' <summary>内容（テキスト）</summary>
        Public Property Content_text() As String
            Get
                Return m_Content_text
            End Get
            Set(ByVal Value As String)
                m_Content_text = Value
            End Set
        End Property

        ''' <summary>年齢</summary>
        Public Property Age() As Integer
            Get
                Return m_Age
            End Get
            Set(ByVal Value As Integer)
                ' Age is stored, not derived from any birth date, so it stays at the assigned
                ' value and does not change over time.
                m_Age = Value
            End Set
        End Property

        ''' <summary>拠点ID</summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>登録日</summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                ' The audit fields are never set by this class; they read Date.MinValue and zero
                ' until assigned.
                m_Create_date = Value
            End Set
        End Property

        ''' <summary>登録者ID</summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>更新日</summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        ''' <summary>更新者ID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>データ状態（新規追加・削除・変更）</summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                ' As in the other models, Data_state accepts any integer cast to DataState without
                ' checking it against the named members.
                m_Data_state = Value
            End Set
        End Property

        ''' <summary> 
        ''' シリアル番号
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' PrimaryID mirrors Contact_id, so assigning Contact_id 7 makes PrimaryID read 7.
                Return m_Contact_id
            End Get
        End Property

#End Region

    End Class
End Namespace
