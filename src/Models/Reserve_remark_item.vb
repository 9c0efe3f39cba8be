' Describes one definable item for important notes taken at reservation: its id, caption, item
' type enum, expiry date, ordering number, a display height for memo-type items, the treatment
' menu and action ids it is tied to, a base id, and audit fields with a DataState marker. The
' fourteen-argument constructor copies each value through its property setter. PrimaryID exposes
' Item_id, which DataObjectField also marks as the key. Reserve_remark_option,
' Reserve_remark_value and Reserve_remark_item_user each carry an Item_id property documented as
' this item's id.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>予約時重要注意事項項目Modelクラス</summary>
    <Serializable> <DataObject()> Public Class Reserve_remark_item
        Inherits Common.Model

#Region "メンバー変数"

        ''' <summary>予約時重要注意事項項目id</summary>
        Private m_Item_id As Integer

        ''' <summary>予約時重要注意事項項目名</summary>
        Private m_Caption As String

        ''' <summary>タイプ</summary>
        Private m_Itemtype As Common.Enums.ItemTypeEnum

        ''' <summary>有効期限日</summary>
        Private m_Expire_date As Date

        ''' <summary>処理順序</summary>
        Private m_Seq As Integer

        ''' <summary>項目（タイプがメモ）の時の表示高さ</summary>
        Private m_Height As Integer

        ''' <summary>診療メニューid</summary>
        Private m_Treatment_id As Integer

        ''' <summary>処置メニューid</summary>
        Private m_Actions_id As Integer

        ''' <summary>展開ベースid</summary>
        Private m_Base_id As Integer

        ''' <summary>作成日時</summary>
        Private m_Create_date As Date

        ''' <summary>作成者id</summary>
        Private m_Create_user_id As Integer

        ''' <summary>更新日時</summary>
        Private m_Update_date As Date

        ''' <summary>更新者id</summary>
        Private m_Update_user_id As Integer

        ''' <summary>データの状態</summary>
        Private m_Data_state As Common.Enums.DataState
#End Region

#Region "コンストラクタ"

        ''' <summary>コンストラクタ</summary>
        Public Sub New()

        End Sub

        ''' <summary>予約時重要注意事項項目Modelクラス定義</summary>
        ''' <param name="item_id">予約時重要注意事項項目id</param>
        ''' <param name="caption">予約時重要注意事項項目名</param>
        ''' <param name="itemtype">タイプ</param>
        ''' <param name="expire_date">有効期限日</param>
        ''' <param name="seq">処理順序</param>
        ''' <param name="Height">項目（タイプがメモ）の時の表示高さ</param>
        ''' <param name="treatment_id">診療メニューid</param>
        ''' <param name="actions_id">処置メニューid</param>
        ''' <param name="base_id">展開ベースid</param>
        ''' <param name="create_date">作成日時</param>
        ''' <param name="create_user_id">作成者id</param>
        ''' <param name="update_date">更新日時</param>
        ''' <param name="update_user_id">更新者id</param>
        ''' <param name="data_state">データの状態</param>
        Public Sub New(ByVal item_id As Integer, _
                       ByVal caption As String, _
                       ByVal itemtype As Common.Enums.ItemTypeEnum, _
                       ByVal expire_date As Date, _
                       ByVal seq As Integer, _
                       ByVal Height As Integer, _
                       ByVal treatment_id As Integer, _
                       ByVal actions_id As Integer, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Common.Enums.DataState)

            ' Each argument goes through its property setter, and none is checked, so an expired
            ' date, a negative Seq or 0 ids are stored as given.
            Me.Item_id = item_id
            Me.Caption = caption
            Me.Itemtype = itemtype
            Me.Expire_date = expire_date
            Me.Seq = seq
            ' The parameter here is spelled Height, the same as the property, so VB sees the same
            ' name either way; dropping Me would make the statement assign the parameter to itself
            ' and leave the property at 0.
            Me.Height = Height
            ' Treatment_id and Actions_id are both plain Integers, with no check that one belongs
            ' to the other.
            Me.Treatment_id = treatment_id
            Me.Actions_id = actions_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

#End Region

#Region "プロパティ定義"

        ''' <summary>予約時重要注意事項項目id</summary>
        <DataObjectField(True, True, False)>
        Public Property Item_id As Integer
            Get
                ' DataObjectField(True, True, False) marks Item_id for System.ComponentModel
                ' consumers as primary key, identity and not nullable; PrimaryID returns the same
                ' value.
                Return m_Item_id
            End Get
            Set(ByVal value As Integer)
                m_Item_id = value
            End Set
        End Property

        ''' <summary>予約時重要注意事項項目名</summary>
        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(ByVal value As String)
                m_Caption = value
            End Set
        End Property

        ''' <summary>タイプ</summary>
        Public Property Itemtype As Common.Enums.ItemTypeEnum
            Get
                ' Returns the ItemTypeEnum value as stored; Height is documented only for the memo
                ' type, but the class keeps a Height for every type.
                Return m_Itemtype
            End Get
            Set(ByVal value As Common.Enums.ItemTypeEnum)
                m_Itemtype = value
            End Set
        End Property

        ''' <summary>有効期限日</summary>
        Public Property Expire_date As Date
            Get
                ' No expiry logic lives here: this getter returns the stored date and never
                ' reports whether the item has expired.
                Return m_Expire_date
            End Get
            Set(ByVal value As Date)
                m_Expire_date = value
            End Set
        End Property

        ''' <summary>処理順序</summary>
        Public Property Seq As Integer
            Get
                ' Seq is only stored, and two items may hold equal values, so ordering by Seq
                ' alone can leave ties.
                Return m_Seq
            End Get
            Set(ByVal value As Integer)
                m_Seq = value
            End Set
        End Property

        ''' <summary>表示高さ</summary>
        Public Property Height As Integer
            Get
                Return m_Height
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is accepted, including 0 and negative values, and this class does
                ' not fix a unit for it.
                m_Height = value
            End Set
        End Property

        ''' <summary>診療メニューid</summary>
        Public Property Treatment_id As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_id = value
            End Set
        End Property

        ''' <summary>処置メニューid</summary>
        Public Property Actions_id As Integer
            Get
                Return m_Actions_id
            End Get
            Set(ByVal value As Integer)
                m_Actions_id = value
            End Set
        End Property

        ''' <summary>展開ベースid</summary>
        Public Property Base_id As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        ''' <summary>データ登録日時</summary>
        Public Property Create_date As Date
            Get
                ' The audit dates and user ids are not stamped here; they hold the constructor
                ' arguments, or Date.MinValue and 0 on an empty instance.
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        ''' <summary>データ登録者id</summary>
        Public Property Create_user_id As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        ''' <summary>データ更新日時</summary>
        Public Property Update_date As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        ''' <summary>データ更新者id</summary>
        Public Property Update_user_id As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>データの状態</summary>
        Public Property Data_state As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                ' Setting Data_state only records the value; no other property reacts to it, and
                ' no other setter changes it.
                m_Data_state = value
            End Set
        End Property

        ''' <summary>プライマリーID</summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                ' PrimaryID reads Item_id on every call, so changing Item_id changes the reported
                ' key at once.
                Return Me.Item_id
            End Get
        End Property

#End Region

    End Class

End Namespace
