Imports FENDAZA.Common.Enums
Imports FENDAZA.Common


Namespace Models
    ''' <summary>
    ''' AccountlineのデータモデルとPointhistoryのDBモデルを提供します
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Accountline_pointhistory_view
        Inherits Common.Model

        ''' <summary>
        ''' Keeps a parameterless constructor available after the parameterized one below is
        ''' declared. Serialization and data-binding code that builds the object and then sets
        ''' properties depends on it.
        ''' </summary>
        Public Sub New()

        End Sub


        ''' <summary>
        ''' The parameters follow the property order below. The two lists must be kept in step
        ''' whenever a column is added.
        ''' </summary>
        Public Sub New(ByVal data_kbn As AccountPointhistoryKbn, _
                       ByVal data_id As Integer, _
                       ByVal patient_id As Integer, _
                       ByVal pay_date As DateTime, _
                       ByVal pay_time As String, _
                       ByVal advertise_id As Integer, _
                       ByVal advertise_name As String, _
                       ByVal amount_total_at As Decimal, _
                       ByVal amount_total_tax As Decimal, _
                       ByVal amount_total As Decimal, _
                       ByVal amount_total_at_true As Decimal, _
                       ByVal amount_total_tax_true As Decimal, _
                       ByVal amount_total_true As Decimal, _
                       ByVal amount_deposit As Decimal, _
                       ByVal amount_receipt_uncollect As Decimal, _
                       ByVal amount_receipt_all As Decimal, _
                       ByVal amount_cash As Decimal, _
                       ByVal amount_point_appropriation As Decimal, _
                       ByVal amount_bank As Decimal, _
                       ByVal amount_deposit_appropriation_cash As Decimal, _
                       ByVal amount_deposit_appropriation_bank As Decimal, _
                       ByVal amount_deposit_appropriation_card As Decimal, _
                       ByVal amount_card_total As Decimal, _
                       ByVal amount_uncollect As Decimal, _
                       ByVal amount_pay_all As Decimal, _
                       ByVal tempreg_flag As Boolean, _
                       ByVal accounting_unit_id As Integer, _
                       ByVal amount_add_tax As Decimal, _
                       ByVal account_line_id As Integer, _
                       ByVal account_item_kbn As AccountItemKbn, _
                       ByVal treatment_id As Integer, _
                       ByVal course_id As Integer, _
                       ByVal goods_id As Integer, _
                       ByVal actions_id As Integer, _
                       ByVal actions_name As String, _
                       ByVal quantity As Decimal, _
                       ByVal staff_id As Integer, _
                       ByVal amount As Decimal, _
                       ByVal amount_true As Decimal, _
                       ByVal course_account_kbn As CourseAccountKbn, _
                       ByVal amount_before As Decimal, _
                       ByVal discount_rate As Decimal, _
                       ByVal discount_amount As Decimal, _
                       ByVal analysis_item_id1 As Integer, _
                       ByVal analysis_item_id2 As Integer, _
                       ByVal point_kbn As PointKbn, _
                       ByVal point_cash As Decimal, _
                       ByVal point_bank As Decimal, _
                       ByVal point_card As Decimal, _
                       ByVal point_introduce As Decimal, _
                       ByVal point_birthmonth As Decimal, _
                       ByVal point_appropriation As Decimal, _
                       ByVal point_regulation As Decimal, _
                       ByVal point_all As Decimal)

        End Sub

        ''' <summary>
        ''' Data_kbn holds the enum's zero value until set, so a new instance already reports a
        ''' kind.
        ''' </summary>
        Private m_Data_kbn As AccountPointhistoryKbn
        Public Property Data_kbn() As AccountPointhistoryKbn
            Get
                ' Under the Serializable attribute, binary serialization writes the private m_
                ' fields by name, so renaming a backing field such as m_Data_kbn stops earlier
                ' serialized data from loading into it.
                Return m_Data_kbn
            End Get
            Set(ByVal value As AccountPointhistoryKbn)
                ' The setter does no range check, so an Integer cast to AccountPointhistoryKbn
                ' that matches no named member is stored and returned unchanged. This holds for
                ' every enum property in this class.
                m_Data_kbn = value
            End Set
        End Property


        ''' <summary>
        ''' Data_id carries no key attribute, and PrimaryID does not return it. It cannot identify a
        ''' row through the Model base.
        ''' </summary>
        Private m_Data_id As Integer
        ''' <summary>
        ''' None of the properties in this class carries a DataObjectField attribute, so a
        ''' data-bound designer that reads that metadata finds no key column here at all.
        ''' </summary>
        Public Property Data_id() As Integer
            Get
                ' The DataObject attribute exposes this class to data-source designers, which bind
                ' columns by property name. Renaming Data_id or any other property breaks every
                ' binding that names it.
                Return m_Data_id
            End Get
            Set(ByVal value As Integer)
                ' Integer holds -2,147,483,648 to 2,147,483,647. A larger source value fails with
                ' an OverflowException while it is converted to Integer, before this setter runs.
                ' Assigning Nothing stores 0.
                m_Data_id = value
            End Set
        End Property


        Private m_Patient_id As Integer
        ''' <summary>
        ''' Patient_id, like every Integer id in this class, cannot hold Nothing, so 0 is the value
        ''' it reads when no patient id was assigned.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                ' The setters only store the value and call nothing else, so no event is raised
                ' from this class when Patient_id or any other property changes.
                m_Patient_id = value
            End Set
        End Property


        ''' <summary>
        ''' Pay_date is a DateTime, yet the time of day is also kept as the string Pay_time. Nothing
        ''' here keeps the two in agreement.
        ''' </summary>
        Private m_Pay_date As DateTime
        ''' <summary>
        ''' A DateTime carries a time of day, so a value such as 10:30 is kept inside Pay_date as
        ''' well. Only a caller that compares dates without the time will ignore it.
        ''' </summary>
        Public Property Pay_date() As DateTime
            Get
                ' DateTime is a value type, so an unassigned Pay_date reads as DateTime.MinValue
                ' (midnight, 1 January of year 1). Comparing with DateTime.MinValue is the only
                ' way to detect that case.
                Return m_Pay_date
            End Get
            Set(ByVal value As DateTime)
                ' In VB, assigning Nothing here stores DateTime.MinValue, because Nothing converts
                ' to a value type's default. The value's Kind is kept as given.
                m_Pay_date = value
            End Set
        End Property


        Private m_Pay_time As String
        ''' <summary>
        ''' Pay_time accepts any string, so "10:30" and "1030" are both stored unchanged. Parse it
        ''' in the format the source data uses before comparing or sorting times.
        ''' </summary>
        Public Property Pay_time() As String
            Get
                Return m_Pay_time
            End Get
            Set(ByVal value As String)
                ' An unassigned Pay_time is Nothing, so calling a member such as Length on it
                ' throws a NullReferenceException. This applies to every String property here.
                m_Pay_time = value
            End Set
        End Property


        Private m_Advertise_id As Integer
        ''' <summary>
        ''' Advertise_id and Advertise_name are separate fields. Changing the id leaves the earlier
        ''' name in place until Advertise_name is also assigned.
        ''' </summary>
        Public Property Advertise_id() As Integer
            Get
                Return m_Advertise_id
            End Get
            Set(ByVal value As Integer)
                m_Advertise_id = value
            End Set
        End Property


        Private m_Advertise_name As String
        Public Property Advertise_name() As String
            Get
                Return m_Advertise_name
            End Get
            Set(ByVal value As String)
                m_Advertise_name = value
            End Set
        End Property


        ''' <summary>
        ''' Each total is a separate stored value; nothing in this class derives one from another.
        ''' For example, setting Amount_total_at to 1000 and Amount_total_tax to 100 leaves
        ''' Amount_total at 0 until it is set itself.
        ''' </summary>
        Private m_Amount_total_at As Decimal
        ''' <summary>
        ''' Decimal keeps base-10 fractions exact, so 1000.10 plus 0.20 gives exactly 1000.30, a
        ''' result Double arithmetic would not guarantee.
        ''' </summary>
        Public Property Amount_total_at() As Decimal
            Get
                Return m_Amount_total_at
            End Get
            Set(ByVal value As Decimal)
                ' Assigning Nothing to a Decimal property stores 0D, so a missing amount from the
                ' source reads as zero and not as absent.
                m_Amount_total_at = value
            End Set
        End Property

        Private m_Amount_total_tax As Decimal
        ''' <summary>
        ''' No tax rate is applied here. A caller that wants tax from Amount_total_at computes it
        ''' itself, for example 1000 * 0.1D = 100.0D, and then assigns the result.
        ''' </summary>
        Public Property Amount_total_tax() As Decimal
            Get
                Return m_Amount_total_tax
            End Get
            Set(ByVal value As Decimal)
                m_Amount_total_tax = value
            End Set
        End Property

        Private m_Amount_total As Decimal
        Public Property Amount_total() As Decimal
            Get
                ' A reader that shows Amount_total beside its parts should take all three from the
                ' same source row, because a partly filled instance returns whatever each field
                ' last received.
                Return m_Amount_total
            End Get
            Set(ByVal value As Decimal)
                m_Amount_total = value
            End Set
        End Property

        ''' <summary>
        ''' The _true totals are stored apart from the plain totals above. Changing one side never
        ''' updates the other.
        ''' </summary>
        Private m_Amount_total_at_true As Decimal
        ''' <summary>
        ''' The _true trio mirrors the plain trio one for one (at, tax, total). A column added to
        ''' one trio belongs in the other and in the constructor parameter list too.
        ''' </summary>
        Public Property Amount_total_at_true() As Decimal
            Get
                Return m_Amount_total_at_true
            End Get
            Set(ByVal value As Decimal)
                m_Amount_total_at_true = value
            End Set
        End Property

        Private m_Amount_total_tax_true As Decimal
        ''' <summary>
        ''' Amount_total_tax_true is stored on its own. Setting Amount_total_at_true to 1000 leaves
        ''' this at 0 until it is assigned itself.
        ''' </summary>
        Public Property Amount_total_tax_true() As Decimal
            Get
                Return m_Amount_total_tax_true
            End Get
            Set(ByVal value As Decimal)
                m_Amount_total_tax_true = value
            End Set
        End Property

        Private m_Amount_total_true As Decimal
        Public Property Amount_total_true() As Decimal
            Get
                Return m_Amount_total_true
            End Get
            Set(ByVal value As Decimal)
                m_Amount_total_true = value
            End Set
        End Property


        ''' <summary>
        ''' Deposit, receipt and payment amounts are independent fields. Any sum across them has to
        ''' be computed by the caller.
        ''' </summary>
        Private m_Amount_deposit As Decimal
        ''' <summary>
        ''' Every Decimal setter here accepts negative values, so -500 is stored as readily as 500.
        ''' Any sign rule must be applied by the code that fills the object.
        ''' </summary>
        Public Property Amount_deposit() As Decimal
            Get
                Return m_Amount_deposit
            End Get
            Set(ByVal value As Decimal)
                m_Amount_deposit = value
            End Set
        End Property


        Private m_Amount_receipt_uncollect As Decimal
        ''' <summary>
        ''' Amount_receipt_uncollect is not kept at or below Amount_receipt_all. An uncollected 3000
        ''' against a receipt total of 1000 is accepted.
        ''' </summary>
        Public Property Amount_receipt_uncollect() As Decimal
            Get
                Return m_Amount_receipt_uncollect
            End Get
            Set(ByVal value As Decimal)
                m_Amount_receipt_uncollect = value
            End Set
        End Property

        Private m_Amount_receipt_all As Decimal
        ''' <summary>
        ''' Amount_receipt_all holds only what was assigned to it. It is not refreshed when a
        ''' receipt field or a payment field changes.
        ''' </summary>
        Public Property Amount_receipt_all() As Decimal
            Get
                Return m_Amount_receipt_all
            End Get
            Set(ByVal value As Decimal)
                m_Amount_receipt_all = value
            End Set
        End Property

        Private m_Amount_cash As Decimal
        ''' <summary>
        ''' Amount_cash, Amount_bank and Amount_card_total are split by payment method. Summing 3000
        ''' + 2000 + 5000 = 10000 gives a figure this class never compares with Amount_pay_all.
        ''' </summary>
        Public Property Amount_cash() As Decimal
            Get
                Return m_Amount_cash
            End Get
            Set(ByVal value As Decimal)
                m_Amount_cash = value
            End Set
        End Property


        ''' <summary>
        ''' Amount_point_appropriation and Point_appropriation are two separate fields. Setting one
        ''' does not touch the other.
        ''' </summary>
        Private m_Amount_point_appropriation As Decimal
        Public Property Amount_point_appropriation() As Decimal
            Get
                Return m_Amount_point_appropriation
            End Get
            Set(ByVal value As Decimal)
                m_Amount_point_appropriation = value
            End Set
        End Property


        Private m_Amount_bank As Decimal
        ''' <summary>
        ''' Amount_bank is separate from Amount_deposit_appropriation_bank. Assigning one leaves the
        ''' other at its earlier value.
        ''' </summary>
        Public Property Amount_bank() As Decimal
            Get
                Return m_Amount_bank
            End Get
            Set(ByVal value As Decimal)
                m_Amount_bank = value
            End Set
        End Property


        ''' <summary>
        ''' The three deposit-appropriation fields are split by cash, bank and card. Nothing here
        ''' totals them into Amount_card_total or any other field.
        ''' </summary>
        Private m_Amount_deposit_appropriation_cash As Decimal
        Public Property Amount_deposit_appropriation_cash() As Decimal
            Get
                Return m_Amount_deposit_appropriation_cash
            End Get
            Set(ByVal value As Decimal)
                m_Amount_deposit_appropriation_cash = value
            End Set
        End Property


        Private m_Amount_deposit_appropriation_bank As Decimal
        Public Property Amount_deposit_appropriation_bank() As Decimal
            Get
                Return m_Amount_deposit_appropriation_bank
            End Get
            Set(ByVal value As Decimal)
                m_Amount_deposit_appropriation_bank = value
            End Set
        End Property

        Private m_Amount_deposit_appropriation_card As Decimal
        ''' <summary>
        ''' Setting Amount_deposit_appropriation_card to 2000 leaves Amount_card_total at 0 unless
        ''' it is assigned too.
        ''' </summary>
        Public Property Amount_deposit_appropriation_card() As Decimal
            Get
                Return m_Amount_deposit_appropriation_card
            End Get
            Set(ByVal value As Decimal)
                m_Amount_deposit_appropriation_card = value
            End Set
        End Property


        Private m_Amount_card_total As Decimal
        Public Property Amount_card_total() As Decimal
            Get
                Return m_Amount_card_total
            End Get
            Set(ByVal value As Decimal)
                m_Amount_card_total = value
            End Set
        End Property


        ''' <summary>
        ''' Amount_uncollect and Amount_receipt_uncollect are distinct fields with no link enforced
        ''' between them.
        ''' </summary>
        Private m_Amount_uncollect As Decimal
        Public Property Amount_uncollect() As Decimal
            Get
                Return m_Amount_uncollect
            End Get
            Set(ByVal value As Decimal)
                m_Amount_uncollect = value
            End Set
        End Property


        Private m_Amount_pay_all As Decimal
        ''' <summary>
        ''' Amount_pay_all is stored independently as well. Setting the cash, bank and card amounts
        ''' does not update it.
        ''' </summary>
        Public Property Amount_pay_all() As Decimal
            Get
                Return m_Amount_pay_all
            End Get
            Set(ByVal value As Decimal)
                m_Amount_pay_all = value
            End Set
        End Property


        ''' <summary>
        ''' Tempreg_flag defaults to False on a new instance.
        ''' </summary>
        Private m_Tempreg_flag As Boolean
        Public Property Tempreg_flag() As Boolean
            Get
                Return m_Tempreg_flag
            End Get
            Set(ByVal value As Boolean)
                ' Boolean has only two states, so a source column that can be empty must be mapped
                ' to True or False before assignment. The field cannot record an unknown value.
                m_Tempreg_flag = value
            End Set
        End Property


        ''' <summary>
        ''' Same name and type as Accounting_unit.Accounting_unit_id. Zero means unset, because an
        ''' Integer cannot be Nothing.
        ''' </summary>
        Private m_Accounting_unit_id As Integer
        Public Property Accounting_unit_id() As Integer
            Get
                Return m_Accounting_unit_id
            End Get
            Set(ByVal value As Integer)
                m_Accounting_unit_id = value
            End Set
        End Property

        Private m_Amount_add_tax As Decimal
        ''' <summary>
        ''' Amount_add_tax is separate from Amount_total_tax and Amount_total_tax_true. None of the
        ''' three is read or written when another one is set.
        ''' </summary>
        Public Property Amount_add_tax() As Decimal
            Get
                Return m_Amount_add_tax
            End Get
            Set(ByVal value As Decimal)
                m_Amount_add_tax = value
            End Set
        End Property


        ''' <summary>
        ''' Account_line_id is not the key of this record; PrimaryID ignores it.
        ''' </summary>
        Private m_Account_line_id As Integer
        Public Property Account_line_id() As Integer
            Get
                Return m_Account_line_id
            End Get
            Set(ByVal value As Integer)
                m_Account_line_id = value
            End Set
        End Property


        Private m_Account_item_kbn As AccountItemKbn
        ''' <summary>
        ''' Account_item_kbn starts at its enum's zero value, so an instance whose source gave no
        ''' item kind cannot be told apart from one explicitly set to that member.
        ''' </summary>
        Public Property Account_item_kbn() As AccountItemKbn
            Get
                Return m_Account_item_kbn
            End Get
            Set(ByVal value As AccountItemKbn)
                m_Account_item_kbn = value
            End Set
        End Property

        ''' <summary>
        ''' The id fields below hold 0 when unset. A zero id cannot be told apart from a missing one
        ''' in this class.
        ''' </summary>
        Private m_Treatment_id As Integer
        Public Property Treatment_id() As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_id = value
            End Set
        End Property


        Private m_Course_id As Integer
        ''' <summary>
        ''' Treatment_id, Course_id and Goods_id can all be non-zero on one instance. Nothing here
        ''' requires exactly one of them to be set or checks them against Account_item_kbn.
        ''' </summary>
        Public Property Course_id() As Integer
            Get
                Return m_Course_id
            End Get
            Set(ByVal value As Integer)
                m_Course_id = value
            End Set
        End Property


        Private m_Goods_id As Integer
        Public Property Goods_id() As Integer
            Get
                Return m_Goods_id
            End Get
            Set(ByVal value As Integer)
                m_Goods_id = value
            End Set
        End Property


        Private m_Actions_id As Integer
        ''' <summary>
        ''' Actions_id defaults to 0 like the other ids, so a row with no action reads 0.
        ''' </summary>
        Public Property Actions_id() As Integer
            Get
                Return m_Actions_id
            End Get
            Set(ByVal value As Integer)
                m_Actions_id = value
            End Set
        End Property


        ''' <summary>
        ''' Actions_name is stored alongside Actions_id. Changing one never updates the other.
        ''' </summary>
        Private m_Actions_name As String
        Public Property Actions_name() As String
            Get
                Return m_Actions_name
            End Get
            Set(ByVal value As String)
                m_Actions_name = value
            End Set
        End Property

        ''' <summary>
        ''' Quantity is Decimal, so fractional quantities such as 1.5 are accepted.
        ''' </summary>
        Private m_Quantity As Decimal
        Public Property Quantity() As Decimal
            Get
                Return m_Quantity
            End Get
            Set(ByVal value As Decimal)
                ' No rounding happens on assignment, so 1.333 stays 1.333. Any line value is left
                ' to callers, for example 1.5 * 2000 = 3000.0 stays exact in Decimal.
                m_Quantity = value
            End Set
        End Property


        Private m_Staff_id As Integer
        ''' <summary>
        ''' Staff_id is an Integer with 0 as its only "no value". It is not checked against any
        ''' staff list here.
        ''' </summary>
        Public Property Staff_id() As Integer
            Get
                Return m_Staff_id
            End Get
            Set(ByVal value As Integer)
                m_Staff_id = value
            End Set
        End Property

        Private m_Amount As Decimal
        ''' <summary>
        ''' Amount and Amount_true form a plain/true pair like the totals. Assigning Amount leaves
        ''' Amount_true at its earlier value.
        ''' </summary>
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                m_Amount = value
            End Set
        End Property

        Private m_Amount_true As Decimal
        Public Property Amount_true() As Decimal
            Get
                Return m_Amount_true
            End Get
            Set(ByVal value As Decimal)
                m_Amount_true = value
            End Set
        End Property


        Private m_Course_account_kbn As CourseAccountKbn
        ''' <summary>
        ''' Course_account_kbn starts at its enum's zero value, so an instance filled from a source
        ''' without that column reports that member.
        ''' </summary>
        Public Property Course_account_kbn() As CourseAccountKbn
            Get
                Return m_Course_account_kbn
            End Get
            Set(ByVal value As CourseAccountKbn)
                m_Course_account_kbn = value
            End Set
        End Property


        ''' <summary>
        ''' Amount_before, Discount_rate and Discount_amount are stored as given. Nothing here
        ''' computes Amount or Amount_true from them.
        ''' </summary>
        Private m_Amount_before As Decimal
        Public Property Amount_before() As Decimal
            Get
                Return m_Amount_before
            End Get
            Set(ByVal value As Decimal)
                m_Amount_before = value
            End Set
        End Property


        Private m_Discount_rate As Decimal
        ''' <summary>
        ''' This class fixes no scale for Discount_rate, so 10 and 0.1 are both stored as given.
        ''' With Amount_before 2000, a caller multiplying by 0.1 gets 200.0 and by 10 gets 20000.
        ''' </summary>
        Public Property Discount_rate() As Decimal
            Get
                Return m_Discount_rate
            End Get
            Set(ByVal value As Decimal)
                m_Discount_rate = value
            End Set
        End Property


        Private m_Discount_amount As Decimal
        ''' <summary>
        ''' Discount_amount is not checked against Amount_before, so a discount of 3000 on an
        ''' Amount_before of 2000 is accepted and stored.
        ''' </summary>
        Public Property Discount_amount() As Decimal
            Get
                Return m_Discount_amount
            End Get
            Set(ByVal value As Decimal)
                m_Discount_amount = value
            End Set
        End Property


        Private m_Analysis_item_id1 As Integer
        ''' <summary>
        ''' Analysis_item_id1 and Analysis_item_id2 are two fixed slots, not a collection. A third
        ''' value would need a new property and constructor parameter.
        ''' </summary>
        Public Property Analysis_item_id1() As Integer
            Get
                Return m_Analysis_item_id1
            End Get
            Set(ByVal value As Integer)
                m_Analysis_item_id1 = value
            End Set
        End Property


        Private m_Analysis_item_id2 As Integer
        Public Property Analysis_item_id2() As Integer
            Get
                Return m_Analysis_item_id2
            End Get
            Set(ByVal value As Integer)
                m_Analysis_item_id2 = value
            End Set
        End Property


        ''' <summary>
        ''' Point_kbn starts at the enum's zero value.
        ''' </summary>
        Private m_Point_kbn As PointKbn
        Public Property Point_kbn() As PointKbn
            Get
                Return m_Point_kbn
            End Get
            Set(ByVal value As PointKbn)
                m_Point_kbn = value
            End Set
        End Property


        ''' <summary>
        ''' The point columns are Decimal and independent of each other.
        ''' </summary>
        Private m_Point_cash As Decimal
        Public Property Point_cash() As Decimal
            Get
                Return m_Point_cash
            End Get
            Set(ByVal value As Decimal)
                m_Point_cash = value
            End Set
        End Property


        Private m_Point_bank As Decimal
        ''' <summary>
        ''' Point_bank is stored on its own, like the other point fields.
        ''' </summary>
        Public Property Point_bank() As Decimal
            Get
                Return m_Point_bank
            End Get
            Set(ByVal value As Decimal)
                m_Point_bank = value
            End Set
        End Property


        Private m_Point_card As Decimal
        Public Property Point_card() As Decimal
            Get
                Return m_Point_card
            End Get
            Set(ByVal value As Decimal)
                m_Point_card = value
            End Set
        End Property


        Private m_Point_introduce As Decimal
        Public Property Point_introduce() As Decimal
            Get
                Return m_Point_introduce
            End Get
            Set(ByVal value As Decimal)
                m_Point_introduce = value
            End Set
        End Property


        Private m_Point_birthmonth As Decimal
        ''' <summary>
        ''' Point_birthmonth defaults to 0D, the same as every other point field, until assigned.
        ''' </summary>
        Public Property Point_birthmonth() As Decimal
            Get
                Return m_Point_birthmonth
            End Get
            Set(ByVal value As Decimal)
                m_Point_birthmonth = value
            End Set
        End Property


        Private m_Point_appropriation As Decimal
        Public Property Point_appropriation() As Decimal
            Get
                Return m_Point_appropriation
            End Get
            Set(ByVal value As Decimal)
                m_Point_appropriation = value
            End Set
        End Property


        Private m_Point_regulation As Decimal
        ''' <summary>
        ''' Point_regulation, like every point field, can be negative or fractional, for example
        ''' -12.5, because Decimal carries both sign and fraction.
        ''' </summary>
        Public Property Point_regulation() As Decimal
            Get
                Return m_Point_regulation
            End Get
            Set(ByVal value As Decimal)
                m_Point_regulation = value
            End Set
        End Property


        ''' <summary>
        ''' Point_all is not summed from the point fields above. It holds whatever value was
        ''' assigned.
        ''' </summary>
        Private m_Point_all As Decimal
        Public Property Point_all() As Decimal
            Get
                Return m_Point_all
            End Get
            Set(ByVal value As Decimal)
                ' For example, Point_cash 10, Point_card 20 and Point_introduce 5 add up to 35,
                ' yet Point_all keeps 0 until 35 is assigned to it.
                m_Point_all = value
            End Set
        End Property


        ''' <summary>
        ''' Always returns 0, so every instance reports the same PrimaryID. Nothing that keys on
        ''' PrimaryID can tell these rows apart.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property
    End Class
End Namespace
