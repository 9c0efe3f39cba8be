Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' 簡易設定単価マスタ用モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Tmp_price
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        ''' <summary>
        ''' PrimaryID and the key-flagged Tmp_price_id property both return this field.
        ''' </summary>
        Private m_Tmp_price_id As Integer
        ''' <summary>
        ''' Treatment_goods_kbn and Treatment_goods_id are separate fields. This class does not
        ''' check that the id fits the kind the enum names.
        ''' </summary>
        Private m_Treatment_goods_kbn As TreatmentGoods
        ''' <summary>
        ''' Treatment_goods_id reads 0 until set. Treatment_goods_kbn also starts at the enum's zero
        ''' value.
        ''' </summary>
        Private m_Treatment_goods_id As Integer
        ''' <summary>
        ''' Price is Decimal and held exactly. Zero and negative values are not rejected here.
        ''' </summary>
        Private m_Price As Decimal
        ''' <summary>
        ''' Base_id is a plain Integer that reads 0 until set.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' The audit dates read DateTime.MinValue and the user ids read 0 until set. Nothing in
        ''' this class stamps them.
        ''' </summary>
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Data_state defaults to the DataState value backed by 0.
        ''' </summary>
        Private m_Data_state As DataState
#End Region

#Region " Constructors "
        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' コンストラクタ（項目指定）
        ''' </summary>
        Public Sub New(ByVal tmp_price_id As Integer, ByVal treatment_goods_kbn As TreatmentGoods, ByVal treatment_goods_id As Integer, ByVal price As Decimal, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' This returns the same value as Tmp_price_id.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' An instance made with the parameterless constructor reports a PrimaryID of 0
                ' until Tmp_price_id is set.
                Return m_Tmp_price_id
            End Get
        End Property

        ''' <summary>
        ''' The key, identity and non-nullable flags for metadata-driven tools sit on Tmp_price_id
        ''' only.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Tmp_price_id() As Integer
            Get
                Return m_Tmp_price_id
            End Get
            Set(ByVal Value As Integer)
                ' Both this property and PrimaryID read this one field, so setting Tmp_price_id
                ' changes PrimaryID as well.
                m_Tmp_price_id = Value
            End Set
        End Property

        Public Property Treatment_goods_kbn() As TreatmentGoods
            Get
                Return m_Treatment_goods_kbn
            End Get
            Set(ByVal Value As TreatmentGoods)
                ' The setter accepts any TreatmentGoods value. A .NET enum does not restrict its
                ' values, so an Integer cast to the enum that names no member is stored too.
                m_Treatment_goods_kbn = Value
            End Set
        End Property

        Public Property Treatment_goods_id() As Integer
            Get
                Return m_Treatment_goods_id
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted, including 0 and negatives.
                m_Treatment_goods_id = Value
            End Set
        End Property

        Public Property Price() As Decimal
            Get
                Return m_Price
            End Get
            Set(ByVal Value As Decimal)
                ' Price stores the Decimal exactly as passed, with no rounding. For example, 1.005
                ' stays 1.005.
                m_Price = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As DateTime)
                m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As DateTime)
                m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                ' Data_state is publicly settable, and this class applies no state checks.
                m_Data_state = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
