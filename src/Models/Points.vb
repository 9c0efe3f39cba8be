' Holds one points-settings row as a serializable data object, with each private field exposed
' through a plain read/write property that stores the value as given. Points_id is marked as the
' identity primary key for data-binding tools, and it is also what PrimaryID hands to the base
' Model class. The fields fall into groups: a Start_date and End_date range, Decimal rates for
' cash, bank, card and goods, several enum-typed choices, introduction and birth-month settings,
' ten pairs of visit-time strings, numbered message texts and the audit fields. None of the
' setters validates, converts or cross-checks anything, so rules such as the start date not
' following the end date, or each visit pair being in order, hold only if callers enforce them.
Imports FENDAZA.Common.Enums

Namespace Models

    <Serializable(), ComponentModel.DataObject()> _
    Public Class Points
        Inherits FENDAZA.Common.Model

#Region "Fields"

        ''' <summary>
        ''' Backing field read by both Points_id and PrimaryID, so the property and the base-class
        ''' key cannot disagree.
        ''' </summary>
        Private m_Points_id As Integer
        ''' <summary>
        ''' Start_date and End_date are independent Date fields with no ordering check, so an unset
        ''' range is two Date.MinValue values, and a test such as Start_date &lt;= Today passes for
        ''' it.
        ''' </summary>
        Private m_Start_date As Date
        Private m_End_date As Date
        ''' <summary>
        ''' Enum-typed fields such as this one start at the enum's zero value, which may or may not
        ''' be a named member of that enum.
        ''' </summary>
        Private m_Tax_kbn As TaxKbn
        ''' <summary>
        ''' The rate fields are Decimal and are held exactly in base ten; no range is enforced, so
        ''' zero, negative or very large rates are stored as given, and the unit a rate is expressed
        ''' in is not fixed here.
        ''' </summary>
        Private m_Cash_rate As Decimal
        Private m_Bank_rate As Decimal
        Private m_Card_rate As Decimal
        Private m_Goods_rate As Decimal
        ''' <summary>
        ''' Decimals_kbn is stored independently of the Decimal rates and amounts, and nothing in
        ''' this class applies it to them.
        ''' </summary>
        Private m_Decimals_kbn As DecimalsKbn
        Private m_Transfer As Decimal
        ''' <summary>
        ''' Expire_kbn and Expire_month are set separately, and neither setter looks at the other.
        ''' </summary>
        Private m_Expire_kbn As ExpireKbn
        ''' <summary>
        ''' Expire_month is a plain Integer with no range check, so 0 and negative counts are kept
        ''' as given.
        ''' </summary>
        Private m_Expire_month As Integer
        ''' <summary>
        ''' Boolean flags here default to False, so a freshly built instance has every switch off.
        ''' </summary>
        Private m_Member_init_flag As Boolean
        Private m_Display_date_kbn As PointDisplayDate
        ''' <summary>
        ''' Point_introduce is an amount and Introduce_flag a switch kept side by side, but the
        ''' class does not tie them, so a nonzero Point_introduce is kept even while Introduce_flag
        ''' is False.
        ''' </summary>
        Private m_Point_introduce As Decimal
        Private m_Introduce_flag As Boolean
        ''' <summary>
        ''' Amount is a Decimal like the rates, with no lower or upper bound enforced.
        ''' </summary>
        Private m_Amount As Decimal
        ''' <summary>
        ''' Message1 to Message3 are three separate numbered fields rather than a collection, so
        ''' adding a fourth means a new field, a new property and a new constructor parameter.
        ''' </summary>
        Private m_Message1 As String
        Private m_Message2 As String
        Private m_Message3 As String
        ''' <summary>
        ''' Birthmonth_flag, Birthmonth_cnt, Birthmonth_kbn, Point_birthmonth and Birthmonth_rate
        ''' are independent, so a fixed amount and a rate can both be held at once, and nothing here
        ''' picks between them.
        ''' </summary>
        Private m_Birthmonth_flag As Boolean
        ''' <summary>
        ''' Birthmonth_cnt is an Integer with no range check, so 0 and negative values are stored
        ''' unchanged.
        ''' </summary>
        Private m_Birthmonth_cnt As Integer
        Private m_Birthmonth_kbn As PointBirthmonth
        Private m_Point_birthmonth As Decimal
        Private m_Birthmonth_rate As Decimal
        ''' <summary>
        ''' Visit times are ten from/to String pairs numbered 1 to 10 rather than an array, so code
        ''' that walks them must name each property in turn; an unset slot is Nothing.
        ''' </summary>
        Private m_Visit_time_from1 As String
        Private m_Visit_time_to1 As String
        Private m_Visit_time_from2 As String
        Private m_Visit_time_to2 As String
        Private m_Visit_time_from3 As String
        Private m_Visit_time_to3 As String
        Private m_Visit_time_from4 As String
        Private m_Visit_time_to4 As String
        Private m_Visit_time_from5 As String
        Private m_Visit_time_to5 As String
        Private m_Visit_time_from6 As String
        Private m_Visit_time_to6 As String
        Private m_Visit_time_from7 As String
        Private m_Visit_time_to7 As String
        Private m_Visit_time_from8 As String
        Private m_Visit_time_to8 As String
        Private m_Visit_time_from9 As String
        Private m_Visit_time_to9 As String
        Private m_Visit_time_from10 As String
        Private m_Visit_time_to10 As String
        ''' <summary>
        ''' Freemessage1 to Freemessage3 are independent of Message1 to Message3; no member copies
        ''' or merges text between the two groups.
        ''' </summary>
        Private m_Freemessage1 As String
        Private m_Freemessage2 As String
        Private m_Freemessage3 As String
        ''' <summary>
        ''' Base_id is a plain Integer with no check, so 0 is kept unchanged.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' The audit dates start at Date.MinValue and are written only through their setters, never
        ''' stamped by this class.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Data_state is not changed by any other setter, so callers must update it themselves
        ''' after editing other fields.
        ''' </summary>
        Private m_Data_state As DataState

#End Region

#Region "Properties"

        ''' <summary>
        ''' DataObjectField(True, True, False) marks this property to data-binding tools as the
        ''' primary key, an identity value and not nullable; it is the only property in this class
        ''' with that attribute.
        ''' </summary>
        <ComponentModel.DataObjectField(True, True, False)> _
        Public Property Points_id() As Integer
            Get
                Return m_Points_id
            End Get
            Set(ByVal value As Integer)
                m_Points_id = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored Date as is; because the time of day is kept, a Start_date set with a
        ''' time compares later than the same day at midnight.
        ''' </summary>
        Public Property Start_date() As Date
            Get
                Return m_Start_date
            End Get
            Set(ByVal value As Date)
                m_Start_date = value
            End Set
        End Property

        Public Property End_date() As Date
            Get
                Return m_End_date
            End Get
            Set(ByVal value As Date)
                m_End_date = value
            End Set
        End Property

        Public Property Tax_kbn() As TaxKbn
            Get
                Return m_Tax_kbn
            End Get
            Set(ByVal value As TaxKbn)
                m_Tax_kbn = value
            End Set
        End Property

        ''' <summary>
        ''' Returns exactly the Decimal assigned, so a stored 1.5 comes back as 1.5, with no scaling
        ''' or rounding applied here.
        ''' </summary>
        Public Property Cash_rate() As Decimal
            Get
                Return m_Cash_rate
            End Get
            Set(ByVal value As Decimal)
                m_Cash_rate = value
            End Set
        End Property

        Public Property Bank_rate() As Decimal
            Get
                Return m_Bank_rate
            End Get
            Set(ByVal value As Decimal)
                m_Bank_rate = value
            End Set
        End Property

        Public Property Card_rate() As Decimal
            Get
                Return m_Card_rate
            End Get
            Set(ByVal value As Decimal)
                m_Card_rate = value
            End Set
        End Property

        Public Property Goods_rate() As Decimal
            Get
                Return m_Goods_rate
            End Get
            Set(ByVal value As Decimal)
                m_Goods_rate = value
            End Set
        End Property

        Public Property Decimals_kbn() As DecimalsKbn
            Get
                Return m_Decimals_kbn
            End Get
            Set(ByVal value As DecimalsKbn)
                m_Decimals_kbn = value
            End Set
        End Property

        Public Property Transfer() As Decimal
            Get
                Return m_Transfer
            End Get
            Set(ByVal value As Decimal)
                m_Transfer = value
            End Set
        End Property

        Public Property Expire_kbn() As ExpireKbn
            Get
                Return m_Expire_kbn
            End Get
            Set(ByVal value As ExpireKbn)
                m_Expire_kbn = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the raw Integer, so any caller turning this into a date offset must
        ''' handle 0 and negative values itself.
        ''' </summary>
        Public Property Expire_month() As Integer
            Get
                Return m_Expire_month
            End Get
            Set(ByVal value As Integer)
                m_Expire_month = value
            End Set
        End Property

        Public Property Member_init_flag() As Boolean
            Get
                Return m_Member_init_flag
            End Get
            Set(ByVal value As Boolean)
                m_Member_init_flag = value
            End Set
        End Property

        ''' <summary>
        ''' Typed as the imported PointDisplayDate enum rather than an Integer, so only values of
        ''' that enum type are assigned through this property.
        ''' </summary>
        Public Property Display_date_kbn() As PointDisplayDate
            Get
                Return m_Display_date_kbn
            End Get
            Set(ByVal value As PointDisplayDate)
                m_Display_date_kbn = value
            End Set
        End Property

        Public Property Point_introduce() As Decimal
            Get
                Return m_Point_introduce
            End Get
            Set(ByVal value As Decimal)
                m_Point_introduce = value
            End Set
        End Property

        Public Property Introduce_flag() As Boolean
            Get
                Return m_Introduce_flag
            End Get
            Set(ByVal value As Boolean)
                m_Introduce_flag = value
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                m_Amount = value
            End Set
        End Property

        Public Property Message1() As String
            Get
                Return m_Message1
            End Get
            Set(ByVal value As String)
                m_Message1 = value
            End Set
        End Property

        Public Property Message2() As String
            Get
                Return m_Message2
            End Get
            Set(ByVal value As String)
                m_Message2 = value
            End Set
        End Property

        Public Property Message3() As String
            Get
                Return m_Message3
            End Get
            Set(ByVal value As String)
                m_Message3 = value
            End Set
        End Property

        Public Property Birthmonth_flag() As Boolean
            Get
                Return m_Birthmonth_flag
            End Get
            Set(ByVal value As Boolean)
                m_Birthmonth_flag = value
            End Set
        End Property

        Public Property Birthmonth_cnt() As Integer
            Get
                Return m_Birthmonth_cnt
            End Get
            Set(ByVal value As Integer)
                m_Birthmonth_cnt = value
            End Set
        End Property

        Public Property Birthmonth_kbn() As PointBirthmonth
            Get
                Return m_Birthmonth_kbn
            End Get
            Set(ByVal value As PointBirthmonth)
                m_Birthmonth_kbn = value
            End Set
        End Property

        Public Property Point_birthmonth() As Decimal
            Get
                Return m_Point_birthmonth
            End Get
            Set(ByVal value As Decimal)
                m_Point_birthmonth = value
            End Set
        End Property

        Public Property Birthmonth_rate() As Decimal
            Get
                Return m_Birthmonth_rate
            End Get
            Set(ByVal value As Decimal)
                m_Birthmonth_rate = value
            End Set
        End Property

        ''' <summary>
        ''' The value is plain text, so comparing two slots with &lt; compares strings: with Binary
        ''' comparison "9:00" sorts after "10:00", because the character 9 follows 1, unless the
        ''' times are zero-padded.
        ''' </summary>
        Public Property Visit_time_from1() As String
            Get
                Return m_Visit_time_from1
            End Get
            Set(ByVal value As String)
                m_Visit_time_from1 = value
            End Set
        End Property

        ''' <summary>
        ''' Each _to property pairs with the _from property of the same number; no setter checks
        ''' that the end text follows the start text.
        ''' </summary>
        Public Property Visit_time_to1() As String
            Get
                Return m_Visit_time_to1
            End Get
            Set(ByVal value As String)
                m_Visit_time_to1 = value
            End Set
        End Property

        Public Property Visit_time_from2() As String
            Get
                Return m_Visit_time_from2
            End Get
            Set(ByVal value As String)
                m_Visit_time_from2 = value
            End Set
        End Property

        Public Property Visit_time_to2() As String
            Get
                Return m_Visit_time_to2
            End Get
            Set(ByVal value As String)
                m_Visit_time_to2 = value
            End Set
        End Property

        Public Property Visit_time_from3() As String
            Get
                Return m_Visit_time_from3
            End Get
            Set(ByVal value As String)
                m_Visit_time_from3 = value
            End Set
        End Property

        Public Property Visit_time_to3() As String
            Get
                Return m_Visit_time_to3
            End Get
            Set(ByVal value As String)
                m_Visit_time_to3 = value
            End Set
        End Property

        Public Property Visit_time_from4() As String
            Get
                Return m_Visit_time_from4
            End Get
            Set(ByVal value As String)
                m_Visit_time_from4 = value
            End Set
        End Property

        Public Property Visit_time_to4() As String
            Get
                Return m_Visit_time_to4
            End Get
            Set(ByVal value As String)
                m_Visit_time_to4 = value
            End Set
        End Property

        Public Property Visit_time_from5() As String
            Get
                Return m_Visit_time_from5
            End Get
            Set(ByVal value As String)
                m_Visit_time_from5 = value
            End Set
        End Property

        Public Property Visit_time_to5() As String
            Get
                Return m_Visit_time_to5
            End Get
            Set(ByVal value As String)
                m_Visit_time_to5 = value
            End Set
        End Property

        Public Property Visit_time_from6() As String
            Get
                Return m_Visit_time_from6
            End Get
            Set(ByVal value As String)
                m_Visit_time_from6 = value
            End Set
        End Property

        Public Property Visit_time_to6() As String
            Get
                Return m_Visit_time_to6
            End Get
            Set(ByVal value As String)
                m_Visit_time_to6 = value
            End Set
        End Property

        Public Property Visit_time_from7() As String
            Get
                Return m_Visit_time_from7
            End Get
            Set(ByVal value As String)
                m_Visit_time_from7 = value
            End Set
        End Property

        Public Property Visit_time_to7() As String
            Get
                Return m_Visit_time_to7
            End Get
            Set(ByVal value As String)
                m_Visit_time_to7 = value
            End Set
        End Property

        Public Property Visit_time_from8() As String
            Get
                Return m_Visit_time_from8
            End Get
            Set(ByVal value As String)
                m_Visit_time_from8 = value
            End Set
        End Property

        Public Property Visit_time_to8() As String
            Get
                Return m_Visit_time_to8
            End Get
            Set(ByVal value As String)
                m_Visit_time_to8 = value
            End Set
        End Property

        Public Property Visit_time_from9() As String
            Get
                Return m_Visit_time_from9
            End Get
            Set(ByVal value As String)
                m_Visit_time_from9 = value
            End Set
        End Property

        Public Property Visit_time_to9() As String
            Get
                Return m_Visit_time_to9
            End Get
            Set(ByVal value As String)
                m_Visit_time_to9 = value
            End Set
        End Property

        Public Property Visit_time_from10() As String
            Get
                Return m_Visit_time_from10
            End Get
            Set(ByVal value As String)
                m_Visit_time_from10 = value
            End Set
        End Property

        ''' <summary>
        ''' Visit_time_to10 closes the last of the ten numbered pairs; a pair where only one side is
        ''' set is stored as is, with the other side left as Nothing.
        ''' </summary>
        Public Property Visit_time_to10() As String
            Get
                Return m_Visit_time_to10
            End Get
            Set(ByVal value As String)
                m_Visit_time_to10 = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored string unchanged; no length limit or trimming is applied here.
        ''' </summary>
        Public Property Freemessage1() As String
            Get
                Return m_Freemessage1
            End Get
            Set(ByVal value As String)
                m_Freemessage1 = value
            End Set
        End Property

        Public Property Freemessage2() As String
            Get
                Return m_Freemessage2
            End Get
            Set(ByVal value As String)
                m_Freemessage2 = value
            End Set
        End Property

        Public Property Freemessage3() As String
            Get
                Return m_Freemessage3
            End Get
            Set(ByVal value As String)
                m_Freemessage3 = value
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

        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Satisfies the base Model's key by reading m_Points_id directly, so an instance not yet
        ''' given an id reports 0.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Points_id
            End Get
        End Property

#End Region

#Region "Constractor"

        ''' <summary>
        ''' Leaves every field at its type default: 0 for the numbers, False for the flags, Nothing
        ''' for the strings, Date.MinValue for the dates and the zero value for each enum.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New( _
                ByVal points_id As Integer, _
                ByVal start_date As Date, _
                ByVal end_date As Date, _
                ByVal tax_kbn As TaxKbn, _
                ByVal cash_rate As Decimal, _
                ByVal bank_rate As Decimal, _
                ByVal card_rate As Decimal, _
                ByVal goods_rate As Decimal, _
                ByVal decimals_kbn As DecimalsKbn, _
                ByVal transfer As Decimal, _
                ByVal expire_kbn As ExpireKbn, _
                ByVal expire_month As Integer, _
                ByVal member_init_flag As Boolean, _
                ByVal display_date_kbn As PointDisplayDate, _
                ByVal point_introduce As Decimal, _
                ByVal introduce_flag As Boolean, _
                ByVal amount As Decimal, _
                ByVal message1 As String, _
                ByVal message2 As String, _
                ByVal message3 As String, _
                ByVal birthmonth_flag As Boolean, _
                ByVal birthmonth_cnt As Integer, _
                ByVal birthmonth_kbn As PointBirthmonth, _
                ByVal point_birthmonth As Decimal, _
                ByVal birthmonth_rate As Decimal, _
                ByVal visit_time_from1 As String, _
                ByVal visit_time_to1 As String, _
                ByVal visit_time_from2 As String, _
                ByVal visit_time_to2 As String, _
                ByVal visit_time_from3 As String, _
                ByVal visit_time_to3 As String, _
                ByVal visit_time_from4 As String, _
                ByVal visit_time_to4 As String, _
                ByVal visit_time_from5 As String, _
                ByVal visit_time_to5 As String, _
                ByVal visit_time_from6 As String, _
                ByVal visit_time_to6 As String, _
                ByVal visit_time_from7 As String, _
                ByVal visit_time_to7 As String, _
                ByVal visit_time_from8 As String, _
                ByVal visit_time_to8 As String, _
                ByVal visit_time_from9 As String, _
                ByVal visit_time_to9 As String, _
                ByVal visit_time_from10 As String, _
                ByVal visit_time_to10 As String, _
                ByVal freemessage1 As String, _
                ByVal freemessage2 As String, _
                ByVal freemessage3 As String, _
                ByVal base_id As Integer, _
                ByVal create_date As Date, _
                ByVal create_user_id As Integer, _
                ByVal update_date As Date, _
                ByVal update_user_id As Integer, _
                ByVal data_state As DataState _
                )

        End Sub

#End Region

    End Class

End Namespace
