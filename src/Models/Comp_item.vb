Namespace Models
    ''' <summary>
    ''' 画像比較の項目
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Comp_item : Inherits Common.Model

#Region " フィールド "
        ''' <summary>比較画像項目ID</summary>
        Private m_Comp_item_id As Integer
        ''' <summary>画像比較ID</summary>
        Private m_Image_comp_id As Integer
        ''' <summary>画像ID</summary>
        Private m_Image_id As Integer
        ''' <summary>表示順</summary>
        Private m_Seq As Integer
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

        ''' <summary>比較画像項目ID</summary>
        <DataObjectField(True, True, False)> _
        Public Property Comp_item_id() As Integer
            Get
                ' Comp_item_id is marked DataObjectField as key, identity and not nullable.
                ' PrimaryID returns this same field, so the two always agree, and a new object
                ' reads 0 from both until an id is assigned.
                Return m_Comp_item_id
            End Get
            Set(ByVal Value As Integer)
                m_Comp_item_id = Value
            End Set
        End Property

        ''' <summary>画像比較ID</summary>
        Public Property Image_comp_id() As Integer
            Get
                Return m_Image_comp_id
            End Get
            Set(ByVal Value As Integer)
                ' Image_comp_id and Image_id are plain Integers with no check that the rows they
                ' name exist. Each reads zero when never assigned.
                m_Image_comp_id = Value
            End Set
        End Property

        ''' <summary>画像ID</summary>
        Public Property Image_id() As Integer
            Get
                Return m_Image_id
            End Get
            Set(ByVal Value As Integer)
                m_Image_id = Value
            End Set
        End Property

        ''' <summary>表示順</summary>
        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal Value As Integer)
                ' Seq is stored as given; duplicates and gaps are not prevented here, so anything
                ' sorting by it must settle ties itself.
                m_Seq = Value
            End Set
        End Property

        ''' <summary>拠点ID</summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                ' Base_id is a plain Integer, zero until set, and nothing here checks it against
                ' Image_comp_id.
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>登録日</summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                ' The Create and Update audit fields are never filled by this class; they hold
                ' Date.MinValue and zero until someone assigns them.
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
                ' Being an enum field, Data_state keeps any integer cast into it, including values
                ' that match no named DataState member.
                m_Data_state = Value
            End Set
        End Property

        ''' <summary> 
        ''' シリアル番号
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Reading the backing field makes PrimaryID follow later writes: setting
                ' Comp_item_id to 5 and then reading PrimaryID gives 5.
                Return m_Comp_item_id
            End Get
        End Property

#End Region

    End Class
End Namespace
