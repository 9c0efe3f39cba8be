Namespace Models
    ''' <summary>
    ''' 精算詳細データ[Account_line]モデル
    ''' </summary>
    ''' <remarks>精算詳細データモデルクラス</remarks>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Account_line
        Inherits Common.Model

#Region " フィールド "

        ''' <summary>
        ''' This file has no Option Strict line, so the project-level setting decides whether
        ''' implicit narrowing conversions compile here.
        ''' </summary>
        Private m_Account_line_id As Integer
        ''' <summary>
        ''' Account_id is a plain Integer that nothing here checks against any account. A new line
        ''' holds 0.
        ''' </summary>
        Private m_Account_id As Integer
        ''' <summary>
        ''' Pay_date is a non-nullable Date, so an unset value reads as Date.MinValue. Assigning
        ''' Nothing stores that same value.
        ''' </summary>
        Private m_Pay_date As Date
        ''' <summary>
        ''' Account_item_kbn starts at its 0 member. Nothing in this class ties it to which of the
        ''' ids below is filled.
        ''' </summary>
        Private m_Account_item_kbn As Common.Enums.AccountItemKbn
        ''' <summary>
        ''' Treatment_id, Course_id, Goods_id and Actions_id are four separate Integers. Nothing
        ''' makes them exclusive, so a line may hold several nonzero ids at once, or none.
        ''' </summary>
        Private m_Treatment_id As Integer
        Private m_Course_id As Integer
        Private m_Goods_id As Integer
        Private m_Actions_id As Integer
        ''' <summary>
        ''' Quantity is a Decimal, so fractional quantities are kept exactly.
        ''' </summary>
        Private m_Quantity As Decimal
        ''' <summary>
        ''' Staff_id is independent of Staff_name. Setting the id leaves the name unchanged, and the
        ''' reverse is also true.
        ''' </summary>
        Private m_Staff_id As Integer
        ''' <summary>
        ''' Staff2_id holds 0 unless it is set.
        ''' </summary>
        Private m_Staff2_id As Integer
        ''' <summary>
        ''' Amount, Amount_true, Amount_before, Discount_rate and Discount_amount are each stored as
        ''' given. No property derives one from another, so changing the discount leaves Amount
        ''' unchanged.
        ''' </summary>
        Private m_Amount As Decimal
        ''' <summary>
        ''' No_tax_flag starts False. Setting it does not change Amount or Amount_true.
        ''' </summary>
        Private m_No_tax_flag As Boolean
        Private m_Amount_true As Decimal
        ''' <summary>
        ''' Course_balance is stored as given. It is not reduced by Amount or Quantity in this
        ''' class.
        ''' </summary>
        Private m_Course_balance As Decimal
        ''' <summary>
        ''' Starts as the enum member with value 0 until it is set.
        ''' </summary>
        Private m_Course_account_kbn As Common.Enums.CourseAccountKbn
        ''' <summary>
        ''' Point_flag starts False and is read and written only through its own property.
        ''' </summary>
        Private m_Point_flag As Boolean
        ''' <summary>
        ''' Reservation_line_id is 0 unless it is set, and nothing here checks it.
        ''' </summary>
        Private m_Reservation_line_id As Integer
        ''' <summary>
        ''' For example, Amount_before 1000 with Discount_amount 100 leaves Amount at whatever was
        ''' assigned, not at 900.
        ''' </summary>
        Private m_Amount_before As Decimal
        Private m_Discount_rate As Decimal
        Private m_Discount_amount As Decimal
        ''' <summary>
        ''' There are two fixed analysis slots and no third. Each is set on its own, and 0 in one
        ''' says nothing about the other.
        ''' </summary>
        Private m_Analysis_item_id1 As Integer
        Private m_Analysis_item_id2 As Integer
        ''' <summary>
        ''' Base_id plays no part in PrimaryID. Lines with the same Account_line_id but different
        ''' Base_id values report the same key.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' The create and update fields are not stamped here. Dates stay at Date.MinValue and user
        ''' ids at 0 until a caller sets them.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Common.Enums.DataState
        ''' <summary>
        ''' Staff_name has no constructor parameter, so it can only be filled through its setter.
        ''' </summary>
        Private m_Staff_name As String

#End Region

#Region " プロパティ "

        ''' <summary>
        ''' DataObjectField(True, True, False) tells data-binding tools that this property is the
        ''' primary key, an identity value, and not nullable.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Account_line_id() As Integer
            Get
                ' The getter returns the field directly, so a line built with New() reads 0.
                Return m_Account_line_id
            End Get
            Set(ByVal value As Integer)
                ' The setter also changes what PrimaryID reports, because both read
                ' m_Account_line_id.
                m_Account_line_id = value
            End Set
        End Property
        Public Property Account_id() As Integer
            Get
                Return m_Account_id
            End Get
            Set(ByVal value As Integer)
                m_Account_id = value
            End Set
        End Property
        Public Property Pay_date() As Date
            Get
                Return m_Pay_date
            End Get
            Set(ByVal value As Date)
                m_Pay_date = value
            End Set
        End Property
        Public Property Account_item_kbn() As Common.Enums.AccountItemKbn
            Get
                Return m_Account_item_kbn
            End Get
            Set(ByVal value As Common.Enums.AccountItemKbn)
                m_Account_item_kbn = value
            End Set
        End Property
        Public Property Treatment_id() As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_id = value
            End Set
        End Property
        Public Property Course_id() As Integer
            Get
                Return m_Course_id
            End Get
            Set(ByVal value As Integer)
                m_Course_id = value
            End Set
        End Property
        Public Property Goods_id() As Integer
            Get
                Return m_Goods_id
            End Get
            Set(ByVal value As Integer)
                m_Goods_id = value
            End Set
        End Property
        Public Property Actions_id() As Integer
            Get
                Return m_Actions_id
            End Get
            Set(ByVal value As Integer)
                m_Actions_id = value
            End Set
        End Property
        Public Property Quantity() As Decimal
            Get
                Return m_Quantity
            End Get
            Set(ByVal value As Decimal)
                ' Quantity accepts any Decimal, including 0 and negative values. Setting it does
                ' not recompute Amount or Course_balance.
                m_Quantity = value
            End Set
        End Property
        Public Property Staff_id() As Integer
            Get
                Return m_Staff_id
            End Get
            Set(ByVal value As Integer)
                m_Staff_id = value
            End Set
        End Property
        Public Property Staff2_id() As Integer
            Get
                Return m_Staff2_id
            End Get
            Set(ByVal value As Integer)
                m_Staff2_id = value
            End Set
        End Property
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                ' Setting Amount leaves Amount_before, Amount_true and the discount fields as they
                ' were.
                m_Amount = value
            End Set
        End Property
        Public Property No_tax_flag() As Boolean
            Get
                Return m_No_tax_flag
            End Get
            Set(ByVal value As Boolean)
                m_No_tax_flag = value
            End Set
        End Property
        Public Property Amount_true() As Decimal
            Get
                Return m_Amount_true
            End Get
            Set(ByVal value As Decimal)
                m_Amount_true = value
            End Set
        End Property
        Public Property Course_balance() As Decimal
            Get
                Return m_Course_balance
            End Get
            Set(ByVal value As Decimal)
                m_Course_balance = value
            End Set
        End Property
        Public Property Course_account_kbn() As Common.Enums.CourseAccountKbn
            Get
                Return m_Course_account_kbn
            End Get
            Set(ByVal value As Common.Enums.CourseAccountKbn)
                m_Course_account_kbn = value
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
        Public Property Reservation_line_id() As Integer
            Get
                Return m_Reservation_line_id
            End Get
            Set(ByVal value As Integer)
                m_Reservation_line_id = value
            End Set
        End Property
        Public Property Amount_before() As Decimal
            Get
                Return m_Amount_before
            End Get
            Set(ByVal value As Decimal)
                m_Amount_before = value
            End Set
        End Property
        Public Property Discount_rate() As Decimal
            Get
                Return m_Discount_rate
            End Get
            Set(ByVal value As Decimal)
                ' Discount_rate accepts any Decimal. Nothing here checks its range or applies it
                ' to any amount.
                m_Discount_rate = value
            End Set
        End Property
        Public Property Discount_amount() As Decimal
            Get
                Return m_Discount_amount
            End Get
            Set(ByVal value As Decimal)
                m_Discount_amount = value
            End Set
        End Property
        Public Property Analysis_item_id1() As Integer
            Get
                Return m_Analysis_item_id1
            End Get
            Set(ByVal value As Integer)
                m_Analysis_item_id1 = value
            End Set
        End Property
        Public Property Analysis_item_id2() As Integer
            Get
                Return m_Analysis_item_id2
            End Get
            Set(ByVal value As Integer)
                m_Analysis_item_id2 = value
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
                ' Setting Data_state changes only this field. No other setter in this class
                ' updates it.
                m_Data_state = value
            End Set
        End Property

        ''' <summary>プライマリーキー</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Returns the same field as Account_line_id. Code that handles the line only as a
                ' Common.Model sees this value as its key.
                Return m_Account_line_id
            End Get
        End Property
        ''' <summary>
        ''' This property sits after PrimaryID and is not among the constructor parameters. It
        ''' starts as Nothing.
        ''' </summary>
        Public Property Staff_name() As String
            Get
                Return m_Staff_name
            End Get
            Set(ByVal value As String)
                ' The setter stores the value as given, including Nothing, and does not check it
                ' against Staff_id.
                m_Staff_name = value
            End Set
        End Property

#End Region

#Region " コンストラクタ "

        ''' <summary>
        ''' All fields stay at their defaults, including Account_line_id at 0 and Staff_name at
        ''' Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New( _
            ByVal account_line_id As Integer, _
            ByVal account_id As Integer, _
            ByVal pay_date As Date, _
            ByVal account_item_kbn As Common.Enums.AccountItemKbn, _
            ByVal treatment_id As Integer, _
            ByVal course_id As Integer, _
            ByVal goods_id As Integer, _
            ByVal actions_id As Integer, _
            ByVal quantity As Decimal, _
            ByVal staff_id As Integer, _
            ByVal staff2_id As Integer, _
            ByVal amount As Decimal, _
            ByVal no_tax_flag As Boolean, _
            ByVal amount_true As Decimal, _
            ByVal course_balance As Decimal, _
            ByVal course_account_kbn As Common.Enums.CourseAccountKbn, _
            ByVal point_flag As Boolean, _
            ByVal reservation_line_id As Integer, _
            ByVal amount_before As Decimal, _
            ByVal discount_rate As Decimal, _
            ByVal discount_amount As Decimal, _
            ByVal analysis_item_id1 As Integer, _
            ByVal analysis_item_id2 As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Common.Enums.DataState _
            )

        End Sub

#End Region

    End Class
End Namespace
