' Holds one Discount row as plain state: a name, a Decimal rate, three Boolean flags, a display
' order and an expiry date. Each sits behind a read/write property whose setter stores the value
' unchecked, and PrimaryID returns Discount_id. Nothing in the class applies the rate, tests the
' flags or compares Expire_date with the current date. Those decisions rest with the code that
' reads the properties.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region " 割引/割増 "
    ''' <summary>
    ''' Binary serialization writes the Boolean and Decimal fields along with the rest, so a
    ''' deserialized copy keeps the same rate, flags and scale as the source object.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Discount
        Inherits Model

#Region " メンバ変数の宣言 "
        '''' <summary>割引ID</summary>
        Private m_Discount_id As Integer
        '''' <summary>割引名</summary>
        Private m_Discount_name As String
        '''' <summary>割引率</summary>
        Private m_Discount_rate As Decimal
        '''' <summary>施術対象フラグ</summary>
        Private m_Treatment_flag As Boolean
        '''' <summary>コース対象フラグ</summary>
        Private m_Course_flag As Boolean
        '''' <summary>商品有効フラグ</summary>
        Private m_Goods_flag As Boolean
        '''' <summary>表示順</summary>
        Private m_Seq As Integer
        '''' <summary>有効期限</summary>
        Private m_Expire_date As Date
        '''' <summary>拠点ID</summary>
        Private m_Base_id As Integer
        '''' <summary>作成日時</summary>
        Private m_Create_date As Date
        '''' <summary>作成スタッフID</summary>
        Private m_Create_user_id As Integer
        '''' <summary>更新日時</summary>
        Private m_Update_date As Date
        '''' <summary>更新スタッフID</summary>
        Private m_Update_user_id As Integer
        '''' <summary>データ状態区分</summary>
        Private m_Data_state As DataState
#End Region

#Region " コンストラクタ "
        ''' <summary>
        ''' Leaves Discount_rate at 0, all three flags False, Discount_name Nothing and Expire_date
        ''' at Date.MinValue, so an unfilled discount reports an expiry earlier than any real date.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal discount_id As Integer, ByVal discount_name As String, ByVal discount_rate As Decimal, ByVal treatment_flag As Boolean, ByVal course_flag As Boolean, ByVal goods_flag As Boolean, ByVal seq As Integer, ByVal expire_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Property を実装 "
        '''' <summary>割引ID</summary>
        <DataObjectFieldAttribute(True, True, False)> _
        Public Property Discount_id() As Integer
            Get
                Return m_Discount_id
            End Get
            Set(ByVal Value As Integer)
                m_Discount_id = Value
            End Set
        End Property
        '''' <summary>割引名</summary>
        Public Property Discount_name() As String
            Get
                Return m_Discount_name
            End Get
            Set(ByVal Value As String)
                m_Discount_name = Value
            End Set
        End Property
        '''' <summary>割引率</summary>
        Public Property Discount_rate() As Decimal
            Get
                ' Stored without scaling or bounds, so this class does not decide whether a value
                ' such as 10 or 0.1 is meant, or whether negative or very large rates are allowed.
                Return m_Discount_rate
            End Get
            Set(ByVal Value As Decimal)
                m_Discount_rate = Value
            End Set
        End Property
        '''' <summary>施術対象フラグ</summary>
        Public Property Treatment_flag() As Boolean
            Get
                ' Treatment_flag, Course_flag and Goods_flag are independent Booleans: all three
                ' may be True, or all False, at once, and the class forms no combined value from
                ' them.
                Return m_Treatment_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Treatment_flag = Value
            End Set
        End Property
        '''' <summary>コース対象フラグ</summary>
        Public Property Course_flag() As Boolean
            Get
                Return m_Course_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Course_flag = Value
            End Set
        End Property
        '''' <summary>商品有効フラグ</summary>
        Public Property Goods_flag() As Boolean
            Get
                Return m_Goods_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Goods_flag = Value
            End Set
        End Property
        '''' <summary>表示順</summary>
        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal Value As Integer)
                ' Negative numbers and duplicates are accepted as given, so ordering among equal
                ' Seq values depends on the caller's sort.
                m_Seq = Value
            End Set
        End Property
        '''' <summary>有効期限</summary>
        Public Property Expire_date() As Date
            Get
                Return m_Expire_date
            End Get
            Set(ByVal Value As Date)
                ' Any time part is kept, so comparing against Now on the expiry day gives
                ' different results for a stored 00:00 and a stored 23:59.
                m_Expire_date = Value
            End Set
        End Property
        '''' <summary>拠点ID</summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property
        '''' <summary>作成日時</summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property
        '''' <summary>作成スタッフID</summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property
        '''' <summary>更新日時</summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property
        '''' <summary>更新スタッフID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property
        '''' <summary>データ状態区分</summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                ' Stored as assigned; changing the rate or flags does not alter it, so the object
                ' is not marked as changed automatically.
                m_Data_state = Value
            End Set
        End Property
        '''' <summary>主キーを取得します</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' The key is Discount_id, 0 for a new object; DataObjectField marks it as
                ' identity, but no number is generated here.
                Return Me.m_Discount_id
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
