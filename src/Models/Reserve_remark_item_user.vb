' Links a reservation-remark item to a patient and a reservation, with an ordering number, base
' id, audit fields and a DataState marker. Item_id holds the same kind of id that
' Reserve_remark_item exposes as its key, so each row ties one item to a patient and a
' reservation. The constructor routes its eleven arguments through the property setters. PrimaryID
' returns Item_user_id, which DataObjectField marks as the key.
Imports FENDAZA.Common
Imports System.ComponentModel
Namespace Models
    ''' <summary>予約重要注意事項患者関連Modelクラス</summary>
    <Serializable> <DataObject()> Public Class Reserve_remark_item_user
        Inherits Common.Model

#Region "メンバー変数"

        ''' <summary>予約重要注意事項患者関連id</summary>
        Private m_Item_user_id As Integer

        ''' <summary>予約時重要注意事項項目id</summary>
        Private m_Item_id As Integer

        ''' <summary>処理順序</summary>
        Private m_Seq As Integer

        ''' <summary>患者id</summary>
        Private m_Patient_id As Integer

        ''' <summary>予約id</summary>
        Private m_Reservation_id As Integer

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

        ''' <summary>予約重要注意事項患者関連Modelクラス定義</summary>
        ''' <param name="item_user_id">予約重要注意事項患者関連id</param>
        ''' <param name="item_id">予約時重要注意事項項目id</param>
        ''' <param name="seq">処理順序</param>
        ''' <param name="patient_id">患者id</param>
        ''' <param name="reservation_id">予約id</param>
        ''' <param name="base_id">展開ベースid</param>
        ''' <param name="create_date">作成日時</param>
        ''' <param name="create_user_id">作成者id</param>
        ''' <param name="update_date">更新日時</param>
        ''' <param name="update_user_id">更新者id</param>
        ''' <param name="data_state">データの状態</param>
        Public Sub New(ByVal item_user_id As Integer, _
                       ByVal item_id As Integer, _
                       ByVal seq As Integer, _
                       ByVal patient_id As Integer, _
                       ByVal reservation_id As Integer, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Common.Enums.DataState)

            ' Each parameter differs from its property only in case, and VB ignores case, so
            ' without Me these lines would assign each parameter to itself and leave every field
            ' at its default.
            Me.Item_user_id = item_user_id
            ' Item_id is stored without checking that such an item exists or has not expired; the
            ' reference is by value only.
            Me.Item_id = item_id
            Me.Seq = seq
            ' Patient_id and Reservation_id are independent fields; either may be 0, and nothing
            ' requires the reservation to belong to the patient.
            Me.Patient_id = patient_id
            Me.Reservation_id = reservation_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

#End Region

#Region "プロパティ定義"

        ''' <summary>予約重要注意事項患者関連id</summary>
        <DataObjectField(True, True, False)>
        Public Property Item_user_id As Integer
            Get
                ' DataObjectField(True, True, False) marks Item_user_id as primary key, identity
                ' and not nullable for System.ComponentModel consumers.
                Return m_Item_user_id
            End Get
            Set(ByVal value As Integer)
                m_Item_user_id = value
            End Set
        End Property

        ''' <summary>予約時重要注意事項項目id</summary>
        Public Property Item_id As Integer
            Get
                Return m_Item_id
            End Get
            Set(ByVal value As Integer)
                m_Item_id = value
            End Set
        End Property

        ''' <summary>処理順序</summary>
        Public Property Seq As Integer
            Get
                ' Seq is stored as given, and several links may share a value, so ordering by it
                ' alone can leave ties.
                Return m_Seq
            End Get
            Set(ByVal value As Integer)
                m_Seq = value
            End Set
        End Property

        ''' <summary>患者id</summary>
        Public Property Patient_id As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        ''' <summary>予約id</summary>
        Public Property Reservation_id As Integer
            Get
                ' A Reservation_id of 0 is the default on an empty instance and is stored the same
                ' way as any other value.
                Return m_Reservation_id
            End Get
            Set(ByVal value As Integer)
                m_Reservation_id = value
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
                ' The audit fields are not stamped here; an empty instance keeps Date.MinValue and
                ' 0 until the caller sets them.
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

        ''' <summary>データ更新日付</summary>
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
                ' Data_state is only recorded; changing other properties never updates it.
                m_Data_state = value
            End Set
        End Property

        ''' <summary>プライマリーID</summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                ' A link row is keyed by its own Item_user_id, not by the Item_id it points to, so
                ' several rows may share one Item_id while keeping distinct keys.
                Return Me.Item_user_id
            End Get
        End Property

#End Region

    End Class

End Namespace
