' Holds one goods record: hierarchy position, names and codes, maker and seller ids, sale and
' purchase prices, stock point, flags, ordering, expiry, base id and audit data. Each property is
' a straight getter and setter over a private field, with no validation or cross-field rules.
' Goods_id is both the attribute-declared key and the value passed to the Common.Model base
' through PrimaryID. Because the class is Serializable, serializers that work on fields, such as
' BinaryFormatter, write the private fields by name, so renaming one can stop previously stored
' data from loading.
Namespace Models
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Goods
    Inherits Common.Model
    ''' <summary>
    ''' Level and Parent_goods_id are stored as given. Nothing here checks that the parent exists,
    ''' that it differs from Goods_id, or that Level agrees with the parent's level.
    ''' </summary>
    Private m_Level As Integer
    ''' <summary>
    ''' Key field. It defaults to 0 until a caller assigns an id.
    ''' </summary>
    Private m_Goods_id As Integer
    Private m_Parent_goods_id As Integer
    Private m_Goods_name As String
    ''' <summary>
    ''' Short_name is independent of Goods_name. Neither is derived from the other, and either may
    ''' be Nothing.
    ''' </summary>
    Private m_Short_name As String
    Private m_Standard As String
    ''' <summary>
    ''' The JAN code is held as a String, so leading zeros and the full digit count survive. No
    ''' check digit is validated here.
    ''' </summary>
    Private m_Jan_code As String
    ''' <summary>
    ''' Maker_id and Saler_id are bare integers with no lookup. Both default to 0 when unset.
    ''' </summary>
    Private m_Maker_id As Integer
    Private m_Saler_id As Integer
    ''' <summary>
    ''' Price and Purchase_price are Decimal, so a base-ten amount such as 0.1 is stored exactly,
    ''' without binary rounding. Neither is checked for negatives or against the other.
    ''' </summary>
    Private m_Price As Decimal
    ''' <summary>
    ''' Stock_point takes any Integer, including zero or negative values.
    ''' </summary>
    Private m_Stock_point As Integer
    ''' <summary>
    ''' Sale_flag and Point_flag both start False on a new instance.
    ''' </summary>
    Private m_Sale_flag As Boolean
    Private m_Point_flag As Boolean
    ''' <summary>
    ''' Seq has no uniqueness or range rule, so two goods may share an order value.
    ''' </summary>
    Private m_Seq As Integer
    ''' <summary>
    ''' An unset expiry reads as Date.MinValue. For example, a test like Expire_date &lt; Today is
    ''' True for a row whose expiry was never filled in.
    ''' </summary>
    Private m_Expire_date As Date
    Private m_Purchase_price As Decimal
    ''' <summary>
    ''' Accounting_unit_id is stored without a lookup and is 0 when unset.
    ''' </summary>
    Private m_Accounting_unit_id As Integer
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state is not updated automatically when any other property changes.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(ByVal level As Integer, ByVal goods_id As Integer, ByVal parent_goods_id As Integer, ByVal goods_name As String, ByVal short_name As String, ByVal standard As String, ByVal jan_code As String, ByVal maker_id As Integer, ByVal saler_id As Integer, ByVal price As Decimal, ByVal stock_point As Integer, ByVal sale_flag As Boolean, ByVal point_flag As Boolean, ByVal seq As Integer, ByVal expire_date As Date, ByVal purchase_price As Decimal, ByVal accounting_unit_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

    End Sub

    Public Property Level() As Integer
        Get
            Return m_Level
        End Get
        Set(ByVal value As Integer)
            m_Level = value
        End Set
    End Property

    ''' <summary>
    ''' Marks Goods_id as primary key, identity and non-nullable for DataObjectField-aware
    ''' designers.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Goods_id() As Integer
        Get
            Return m_Goods_id
        End Get
        Set(ByVal value As Integer)
            m_Goods_id = value
        End Set
    End Property

    Public Property Parent_goods_id() As Integer
        Get
            Return m_Parent_goods_id
        End Get
        Set(ByVal value As Integer)
            m_Parent_goods_id = value
        End Set
    End Property

    Public Property Goods_name() As String
        Get
            Return m_Goods_name
        End Get
        Set(ByVal value As String)
            m_Goods_name = value
        End Set
    End Property

    Public Property Short_name() As String
        Get
            Return m_Short_name
        End Get
        Set(ByVal value As String)
            m_Short_name = value
        End Set
    End Property

    Public Property Standard() As String
        Get
            Return m_Standard
        End Get
        Set(ByVal value As String)
            m_Standard = value
        End Set
    End Property

    Public Property Jan_code() As String
        Get
            Return m_Jan_code
        End Get
        Set(ByVal value As String)
            m_Jan_code = value
        End Set
    End Property

    Public Property Maker_id() As Integer
        Get
            Return m_Maker_id
        End Get
        Set(ByVal value As Integer)
            m_Maker_id = value
        End Set
    End Property

    Public Property Saler_id() As Integer
        Get
            Return m_Saler_id
        End Get
        Set(ByVal value As Integer)
            m_Saler_id = value
        End Set
    End Property

    Public Property Price() As Decimal
        Get
            Return m_Price
        End Get
        Set(ByVal value As Decimal)
            m_Price = value
        End Set
    End Property

    Public Property Stock_point() As Integer
        Get
            Return m_Stock_point
        End Get
        Set(ByVal value As Integer)
            m_Stock_point = value
        End Set
    End Property

    Public Property Sale_flag() As Boolean
        Get
            Return m_Sale_flag
        End Get
        Set(ByVal value As Boolean)
            m_Sale_flag = value
        End Set
    End Property

    Public Property Point_flag() As Boolean
        Get
            Return m_Point_flag
        End Get
        Set(ByVal value As Boolean)
            m_Point_flag = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal value As Integer)
            m_Seq = value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            Return m_Expire_date
        End Get
        Set(ByVal value As Date)
            m_Expire_date = value
        End Set
    End Property

    Public Property Purchase_price() As Decimal
        Get
            Return m_Purchase_price
        End Get
        Set(ByVal value As Decimal)
            m_Purchase_price = value
        End Set
    End Property

    Public Property Accounting_unit_id() As Integer
        Get
            Return m_Accounting_unit_id
        End Get
        Set(ByVal value As Integer)
            m_Accounting_unit_id = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As Date)
            m_Create_date = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As Date)
            m_Update_date = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Passes Goods_id to the base, so two goods with equal ids are indistinguishable through
    ''' PrimaryID.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Me.Goods_id
        End Get
    End Property

End Class
End Namespace
