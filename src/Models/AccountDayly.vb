Namespace Models
''' <summary>
''' Daily account record. Amounts and points are Integer, so they cannot hold fractions and each is
''' limited to plus or minus 2,147,483,647. Several flags and codes are Strings where Account_view
''' uses Boolean or enum types.
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class AccountDayly
    Inherits FENDAZA.Common.Model

#Region " Field Names "

    ''' <summary>
    ''' PrimaryID, further down, returns this field, and it is the only member that reads it.
    ''' Because the class is marked Serializable, this private field is written out with the other
    ''' fields when an instance is serialized.
    ''' </summary>
    Private m_PrimaryID As Integer
    ''' <summary>
    ''' A record built with the parameterless constructor reports patient number 0 until Patient_no
    ''' is assigned, and nothing here tells that apart from a real number 0.
    ''' </summary>
    Private m_Patient_no As Integer
    ''' <summary>
    ''' Date keeps a time of day too. Compare days through Examination_date.Date.
    ''' </summary>
    Private m_Examination_date As Date
    ''' <summary>
    ''' Account_time is kept as raw text, apart from the time part of Examination_date, and nothing
    ''' parses it or ties the two together. For that reason "9:05" and "09:05" are two different
    ''' values that compare unequal, so normalise the text before storing it if records are matched
    ''' on it.
    ''' </summary>
    Private m_Account_time As String
    ''' <summary>
    ''' Advertise is a plain Integer with no lookup. It reads 0 when unset, which is the same as an
    ''' explicit 0.
    ''' </summary>
    Private m_Advertise As Integer
    ''' <summary>
    ''' Amount_total, Amount_total_at and Amount_total_tax are three separately stored numbers. No
    ''' member computes one from the others, so changing one leaves the other two as they were, and
    ''' any rule linking them has to be kept by the code that assigns them.
    ''' </summary>
    Private m_Amount_total As Integer
    Private m_Amount_total_at As Integer
    Private m_Amount_total_tax As Integer
    ''' <summary>
    ''' Tax holds whole numbers only, so a fractional value cannot be stored here. Passing one
    ''' through CInt rounds it, and the fraction is lost.
    ''' </summary>
    Private m_Tax As Integer
    ''' <summary>
    ''' Tax_fg is plain text and no value is checked here, so comparisons on it are string
    ''' comparisons.
    ''' </summary>
    Private m_Tax_fg As String
    ''' <summary>
    ''' Amount_total_sum is stored, not summed. Nothing here adds Amount_total or any other amount
    ''' into it, so it holds only the last value assigned.
    ''' </summary>
    Private m_Amount_total_sum As Integer
    ''' <summary>
    ''' Amount_reserve and Reserve_balance are independent fields, and assigning an amount does not
    ''' move the balance.
    ''' </summary>
    Private m_Amount_reserve As Integer
    ''' <summary>
    ''' Reserve_balance is stored next to Reserve_balance_cash, Reserve_balance_card and
    ''' Reserve_balance_bank, and no member checks that those three add up to it. With cash 1000,
    ''' card 500 and bank 0, Reserve_balance still reads whatever was last set, 0 on a new object
    ''' rather than 1500.
    ''' </summary>
    Private m_Reserve_balance As Integer
    ''' <summary>
    ''' Amount_receipt_uncollect and Amount_receipt_all are set separately, and neither is derived
    ''' from the cash, bank or card amounts that follow.
    ''' </summary>
    Private m_Amount_receipt_uncollect As Integer
    Private m_Amount_receipt_all As Integer
    ''' <summary>
    ''' Amount_cash, Amount_bank and Amount_appropriate are each only stored. Amount_pay_all is not
    ''' recomputed when one of them changes.
    ''' </summary>
    Private m_Amount_cash As Integer
    Private m_Amount_bank As Integer
    Private m_Amount_appropriate As Integer
    ''' <summary>
    ''' There are three fixed card slots, each with a code, a payment type and an amount. A fourth
    ''' card entry has no field in this record.
    ''' </summary>
    Private m_Account_code1 As Integer
    ''' <summary>
    ''' A slot that was never filled reads code 0, payment type Nothing and amount 0. Calling a
    ''' String method on Payment_type1 in that state throws NullReferenceException, so test for
    ''' Nothing first; the same applies to slots 2 and 3.
    ''' </summary>
    Private m_Payment_type1 As String
    Private m_Card_amount1 As Integer
    ''' <summary>
    ''' Slot 2 has the same layout as slot 1. Slots are not packed or ordered, so slot 3 can hold an
    ''' amount while slot 2 is still empty.
    ''' </summary>
    Private m_Account_code2 As Integer
    Private m_Payment_type2 As String
    Private m_Card_amount2 As Integer
    Private m_Account_code3 As Integer
    Private m_Payment_type3 As String
    Private m_Card_amount3 As Integer
    ''' <summary>
    ''' Amount_card_total is a field of its own, not a sum of Card_amount1 to Card_amount3. After
    ''' Card_amount1 is set to 3000 and Card_amount2 to 2000, it still reads its previous value, 0
    ''' on a new object, until 5000 is assigned to it directly.
    ''' </summary>
    Private m_Amount_card_total As Integer
    ''' <summary>
    ''' Amount_uncollect and Uncollect_balance are stored separately, and neither setter updates the
    ''' other or Uncollect_date.
    ''' </summary>
    Private m_Amount_uncollect As Integer
    Private m_Uncollect_balance As Integer
    Private m_Amount_pay_all As Integer
    ''' <summary>
    ''' When unset, this reads as Date.MinValue, not Nothing. The same holds for
    ''' Goods_uncollect_date and the other Date fields.
    ''' </summary>
    Private m_Uncollect_date As Date
    ''' <summary>
    ''' Point_use, Point_transfar and Point_point accept any Integer, negatives included. No member
    ''' keeps Point_zan in step with them.
    ''' </summary>
    Private m_Point_use As Integer
    Private m_Point_transfar As Integer
    Private m_Point_point As Integer
    ''' <summary>
    ''' This is a String flag, unlike the Boolean Point_add_flag in Account_view. Moving a value
    ''' between the two needs an explicit mapping of its text.
    ''' </summary>
    Private m_Point_add_flg As String
    Private m_Point_cardpoint As Integer
    Private m_Point_regulation As Integer
    ''' <summary>
    ''' Point_remark is Nothing until set, not an empty string, and String.IsNullOrEmpty covers both
    ''' cases when testing it.
    ''' </summary>
    Private m_Point_remark As String
    Private m_Point_introduce As Integer
    ''' <summary>
    ''' Introduce is text, while Point_introduce above it is an Integer, and the two are stored
    ''' independently.
    ''' </summary>
    Private m_Introduce As String
    ''' <summary>
    ''' Point_zan is stored as given and is not recalculated from the point movements above.
    ''' </summary>
    Private m_Point_zan As Integer
    ''' <summary>
    ''' No member stamps Add_date, so it holds only what a caller assigns.
    ''' </summary>
    Private m_Add_date As Date
    ''' <summary>
    ''' Add_staff is text, so comparing it with Update_staff or Add_staff_code needs a conversion.
    ''' Integer.Parse throws FormatException on text that is not a number and ArgumentNullException
    ''' on Nothing.
    ''' </summary>
    Private m_Add_staff As String
    ''' <summary>
    ''' This is declared as Date here and as DateTime in Account_view. Both are the same type in
    ''' Visual Basic, so each keeps the time of day.
    ''' </summary>
    Private m_Update_date As Date
    ''' <summary>
    ''' Update_staff is an Integer while Add_staff is a String. Add_staff_code holds the Integer
    ''' form for the adding side.
    ''' </summary>
    Private m_Update_staff As Integer
    ''' <summary>
    ''' Add_staff_code is set separately from Add_staff. Assigning one does not convert and copy
    ''' into the other, so the two can disagree.
    ''' </summary>
    Private m_Add_staff_code As Integer
    ''' <summary>
    ''' Staff_code is a separate Integer from Add_staff_code and Update_staff, and setting one
    ''' leaves the others unchanged.
    ''' </summary>
    Private m_Staff_code As Integer
    ''' <summary>
    ''' This is a String here where Account_view uses a Boolean Tempreg_flag.
    ''' </summary>
    Private m_Tempreg_flg As String
    ''' <summary>
    ''' Remarks is Nothing until set, and nothing here trims it or limits its length.
    ''' </summary>
    Private m_Remarks As String
    ''' <summary>
    ''' This is text here but an enum in Account_view. Enum.Parse throws ArgumentException on text
    ''' that names no member.
    ''' </summary>
    Private m_Insurance_kbn As String
    Private m_Reserve_balance_cash As Integer
    Private m_Reserve_balance_card As Integer
    ''' <summary>
    ''' The Goods_ fields follow the same pattern as the receipt-uncollect, uncollect, balance and
    ''' date fields above but are separate storage. Writing Amount_uncollect does not touch
    ''' Goods_amount_uncollect, and the reverse holds too.
    ''' </summary>
    Private m_Goods_amount_receipt_uncollect As Integer
    Private m_Goods_amount_uncollect As Integer
    Private m_Goods_uncollect_balance As Integer
    Private m_Goods_uncollect_date As Date
    ''' <summary>
    ''' Goods_amount_total_sum and Ope_amount_total_sum are each stored on their own. Nothing adds
    ''' them together or into Amount_total_sum.
    ''' </summary>
    Private m_Goods_amount_total_sum As Integer
    Private m_Ope_amount_total_sum As Integer
    ''' <summary>
    ''' Goods_amount_total_at and Goods_amount_total_tax are independent of each other and of
    ''' Amount_total_at and Amount_total_tax.
    ''' </summary>
    Private m_Goods_amount_total_at As Integer
    Private m_Goods_amount_total_tax As Integer
    ''' <summary>
    ''' Division_kbn is free text, like Insurance_kbn, and no list of values is enforced. So "1" and
    ''' " 1" are stored and compared as different values.
    ''' </summary>
    Private m_Division_kbn As String
    ''' <summary>
    ''' Course_balance and Course_balance_trns are separate Integers, and assigning one does not
    ''' change the other.
    ''' </summary>
    Private m_Course_balance As Integer
    Private m_Reserve_balance_bank As Integer
    Private m_Course_balance_trns As Integer
    ''' <summary>
    ''' Point_bankpoint sits apart from Point_cardpoint and the other point fields, and no member
    ''' totals them.
    ''' </summary>
    Private m_Point_bankpoint As Integer
    ''' <summary>
    ''' Account_view keeps these three as Decimal. Converting to Integer overflows past Integer
    ''' range: CInt(2147483648D) throws OverflowException.
    ''' </summary>
    Private m_Amount_total_true As Integer
    Private m_Amount_total_at_true As Integer
    Private m_Amount_total_tax_true As Integer

#End Region

#Region " Constructor / Distractor "

    ''' <summary>
    ''' This constructor leaves every field at its type default, including 0 for m_PrimaryID and
    ''' Date.MinValue for dates.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal patient_no As Integer, _
            ByVal examination_date As Date, _
            ByVal account_time As String, _
            ByVal advertise As Integer, _
            ByVal amount_total As Integer, _
            ByVal amount_total_at As Integer, _
            ByVal amount_total_tax As Integer, _
            ByVal tax As Integer, _
            ByVal tax_fg As String, _
            ByVal amount_total_sum As Integer, _
            ByVal amount_reserve As Integer, _
            ByVal reserve_balance As Integer, _
            ByVal amount_receipt_uncollect As Integer, _
            ByVal amount_receipt_all As Integer, _
            ByVal amount_cash As Integer, _
            ByVal amount_bank As Integer, _
            ByVal amount_appropriate As Integer, _
            ByVal account_code1 As Integer, _
            ByVal payment_type1 As String, _
            ByVal card_amount1 As Integer, _
            ByVal account_code2 As Integer, _
            ByVal payment_type2 As String, _
            ByVal card_amount2 As Integer, _
            ByVal account_code3 As Integer, _
            ByVal payment_type3 As String, _
            ByVal card_amount3 As Integer, _
            ByVal amount_card_total As Integer, _
            ByVal amount_uncollect As Integer, _
            ByVal uncollect_balance As Integer, _
            ByVal amount_pay_all As Integer, _
            ByVal uncollect_date As Date, _
            ByVal point_use As Integer, _
            ByVal point_transfar As Integer, _
            ByVal point_point As Integer, _
            ByVal point_add_flg As String, _
            ByVal point_cardpoint As Integer, _
            ByVal point_regulation As Integer, _
            ByVal point_remark As String, _
            ByVal point_introduce As Integer, _
            ByVal introduce As String, _
            ByVal point_zan As Integer, _
            ByVal add_date As Date, _
            ByVal add_staff As String, _
            ByVal update_date As Date, _
            ByVal update_staff As Integer, _
            ByVal add_staff_code As Integer, _
            ByVal staff_code As Integer, _
            ByVal tempreg_flg As String, _
            ByVal remarks As String, _
            ByVal insurance_kbn As String, _
            ByVal reserve_balance_cash As Integer, _
            ByVal reserve_balance_card As Integer, _
            ByVal goods_amount_receipt_uncollect As Integer, _
            ByVal goods_amount_uncollect As Integer, _
            ByVal goods_uncollect_balance As Integer, _
            ByVal goods_uncollect_date As Date, _
            ByVal goods_amount_total_sum As Integer, _
            ByVal ope_amount_total_sum As Integer, _
            ByVal goods_amount_total_at As Integer, _
            ByVal goods_amount_total_tax As Integer, _
            ByVal division_kbn As String, _
            ByVal course_balance As Integer, _
            ByVal reserve_balance_bank As Integer, _
            ByVal course_balance_trns As Integer, _
            ByVal point_bankpoint As Integer, _
            ByVal amount_total_true As Integer, _
            ByVal amount_total_at_true As Integer, _
            ByVal amount_total_tax_true As Integer)

    End Sub

#End Region

#Region " Public Properties "

#Region " Be stored in database "

    ''' <summary>
    ''' DataObjectField(True, True, False) marks Patient_no to data-bound designers as primary key,
    ''' identity and not nullable.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Patient_no() As Integer
        Get
            Return m_Patient_no
        End Get
        Set(ByVal Value As Integer)
            ' The setter stores the value as given, so 0 or a negative number is accepted and no
            ' other field changes. Every setter in this class works the same way.
            Me.m_Patient_no = Value
        End Set
    End Property

    Public Property Examination_date() As Date
        Get
            Return m_Examination_date
        End Get
        Set(ByVal Value As Date)
            ' The whole Date is kept, time included, and nothing truncates it to midnight. A
            ' caller that wants day-only values must assign value.Date itself.
            Me.m_Examination_date = Value
        End Set
    End Property

    Public Property Account_time() As String
        Get
            Return m_Account_time
        End Get
        Set(ByVal Value As String)
            ' Nothing and an empty string are both accepted here and stored as different values.
            Me.m_Account_time = Value
        End Set
    End Property

    Public Property Advertise() As Integer
        Get
            Return m_Advertise
        End Get
        Set(ByVal Value As Integer)
            Me.m_Advertise = Value
        End Set
    End Property

    Public Property Amount_total() As Integer
        Get
            Return m_Amount_total
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_total = Value
        End Set
    End Property

    Public Property Amount_total_at() As Integer
        Get
            Return m_Amount_total_at
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_total_at = Value
        End Set
    End Property

    Public Property Amount_total_tax() As Integer
        Get
            Return m_Amount_total_tax
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_total_tax = Value
        End Set
    End Property

    Public Property Tax() As Integer
        Get
            Return m_Tax
        End Get
        Set(ByVal Value As Integer)
            Me.m_Tax = Value
        End Set
    End Property

    Public Property Tax_fg() As String
        Get
            Return m_Tax_fg
        End Get
        Set(ByVal Value As String)
            Me.m_Tax_fg = Value
        End Set
    End Property

    Public Property Amount_total_sum() As Integer
        Get
            Return m_Amount_total_sum
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_total_sum = Value
        End Set
    End Property

    Public Property Amount_reserve() As Integer
        Get
            Return m_Amount_reserve
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_reserve = Value
        End Set
    End Property

    Public Property Reserve_balance() As Integer
        Get
            Return m_Reserve_balance
        End Get
        Set(ByVal Value As Integer)
            Me.m_Reserve_balance = Value
        End Set
    End Property

    Public Property Amount_receipt_uncollect() As Integer
        Get
            Return m_Amount_receipt_uncollect
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_receipt_uncollect = Value
        End Set
    End Property

    Public Property Amount_receipt_all() As Integer
        Get
            Return m_Amount_receipt_all
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_receipt_all = Value
        End Set
    End Property

    Public Property Amount_cash() As Integer
        Get
            Return m_Amount_cash
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_cash = Value
        End Set
    End Property

    Public Property Amount_bank() As Integer
        Get
            Return m_Amount_bank
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_bank = Value
        End Set
    End Property

    Public Property Amount_appropriate() As Integer
        Get
            Return m_Amount_appropriate
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_appropriate = Value
        End Set
    End Property

    Public Property Account_code1() As Integer
        Get
            Return m_Account_code1
        End Get
        Set(ByVal Value As Integer)
            Me.m_Account_code1 = Value
        End Set
    End Property

    Public Property Payment_type1() As String
        Get
            Return m_Payment_type1
        End Get
        Set(ByVal Value As String)
            Me.m_Payment_type1 = Value
        End Set
    End Property

    Public Property Card_amount1() As Integer
        Get
            Return m_Card_amount1
        End Get
        Set(ByVal Value As Integer)
            Me.m_Card_amount1 = Value
        End Set
    End Property

    Public Property Account_code2() As Integer
        Get
            Return m_Account_code2
        End Get
        Set(ByVal Value As Integer)
            Me.m_Account_code2 = Value
        End Set
    End Property

    Public Property Payment_type2() As String
        Get
            Return m_Payment_type2
        End Get
        Set(ByVal Value As String)
            Me.m_Payment_type2 = Value
        End Set
    End Property

    Public Property Card_amount2() As Integer
        Get
            Return m_Card_amount2
        End Get
        Set(ByVal Value As Integer)
            Me.m_Card_amount2 = Value
        End Set
    End Property

    Public Property Account_code3() As Integer
        Get
            Return m_Account_code3
        End Get
        Set(ByVal Value As Integer)
            Me.m_Account_code3 = Value
        End Set
    End Property

    Public Property Payment_type3() As String
        Get
            Return m_Payment_type3
        End Get
        Set(ByVal Value As String)
            Me.m_Payment_type3 = Value
        End Set
    End Property

    Public Property Card_amount3() As Integer
        Get
            Return m_Card_amount3
        End Get
        Set(ByVal Value As Integer)
            Me.m_Card_amount3 = Value
        End Set
    End Property

    Public Property Amount_card_total() As Integer
        Get
            Return m_Amount_card_total
        End Get
        Set(ByVal Value As Integer)
            ' Assigning Amount_card_total does not spread the value across the three card slots.
            Me.m_Amount_card_total = Value
        End Set
    End Property

    Public Property Amount_uncollect() As Integer
        Get
            Return m_Amount_uncollect
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_uncollect = Value
        End Set
    End Property

    Public Property Uncollect_balance() As Integer
        Get
            Return m_Uncollect_balance
        End Get
        Set(ByVal Value As Integer)
            Me.m_Uncollect_balance = Value
        End Set
    End Property

    Public Property Amount_pay_all() As Integer
        Get
            Return m_Amount_pay_all
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_pay_all = Value
        End Set
    End Property

    Public Property Uncollect_date() As Date
        Get
            Return m_Uncollect_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Uncollect_date = Value
        End Set
    End Property

    Public Property Point_use() As Integer
        Get
            Return m_Point_use
        End Get
        Set(ByVal Value As Integer)
            Me.m_Point_use = Value
        End Set
    End Property

    Public Property Point_transfar() As Integer
        Get
            Return m_Point_transfar
        End Get
        Set(ByVal Value As Integer)
            Me.m_Point_transfar = Value
        End Set
    End Property

    Public Property Point_point() As Integer
        Get
            Return m_Point_point
        End Get
        Set(ByVal Value As Integer)
            Me.m_Point_point = Value
        End Set
    End Property

    Public Property Point_add_flg() As String
        Get
            Return m_Point_add_flg
        End Get
        Set(ByVal Value As String)
            ' Any string is stored here. A mapping to a Boolean has to handle Nothing and
            ' unexpected text, because Boolean.Parse accepts only True or False (case-insensitive,
            ' surrounding whitespace allowed), throws FormatException for anything else and throws
            ' ArgumentNullException for Nothing.
            Me.m_Point_add_flg = Value
        End Set
    End Property

    Public Property Point_cardpoint() As Integer
        Get
            Return m_Point_cardpoint
        End Get
        Set(ByVal Value As Integer)
            Me.m_Point_cardpoint = Value
        End Set
    End Property

    Public Property Point_regulation() As Integer
        Get
            Return m_Point_regulation
        End Get
        Set(ByVal Value As Integer)
            Me.m_Point_regulation = Value
        End Set
    End Property

    Public Property Point_remark() As String
        Get
            Return m_Point_remark
        End Get
        Set(ByVal Value As String)
            Me.m_Point_remark = Value
        End Set
    End Property

    Public Property Point_introduce() As Integer
        Get
            Return m_Point_introduce
        End Get
        Set(ByVal Value As Integer)
            Me.m_Point_introduce = Value
        End Set
    End Property

    Public Property Introduce() As String
        Get
            Return m_Introduce
        End Get
        Set(ByVal Value As String)
            Me.m_Introduce = Value
        End Set
    End Property

    Public Property Point_zan() As Integer
        Get
            Return m_Point_zan
        End Get
        Set(ByVal Value As Integer)
            Me.m_Point_zan = Value
        End Set
    End Property

    Public Property Add_date() As Date
        Get
            Return m_Add_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Add_date = Value
        End Set
    End Property

    Public Property Add_staff() As String
        Get
            Return m_Add_staff
        End Get
        Set(ByVal Value As String)
            Me.m_Add_staff = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            ' No member sets Update_date automatically, so a caller that changes the record must
            ' assign it.
            Me.m_Update_date = Value
        End Set
    End Property

    Public Property Update_staff() As Integer
        Get
            Return m_Update_staff
        End Get
        Set(ByVal Value As Integer)
            Me.m_Update_staff = Value
        End Set
    End Property

    Public Property Add_staff_code() As Integer
        Get
            Return m_Add_staff_code
        End Get
        Set(ByVal Value As Integer)
            Me.m_Add_staff_code = Value
        End Set
    End Property

    Public Property Staff_code() As Integer
        Get
            Return m_Staff_code
        End Get
        Set(ByVal Value As Integer)
            Me.m_Staff_code = Value
        End Set
    End Property

    Public Property Tempreg_flg() As String
        Get
            Return m_Tempreg_flg
        End Get
        Set(ByVal Value As String)
            Me.m_Tempreg_flg = Value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(ByVal Value As String)
            Me.m_Remarks = Value
        End Set
    End Property

    Public Property Insurance_kbn() As String
        Get
            ' The stored text is returned unchanged, whitespace and case included. Enum.Parse
            ' without its ignoreCase argument is case-sensitive, so two texts differing only in
            ' case are not treated alike.
            Return m_Insurance_kbn
        End Get
        Set(ByVal Value As String)
            ' The setter stores any text, Nothing included, and no enum check happens here.
            Me.m_Insurance_kbn = Value
        End Set
    End Property

    Public Property Reserve_balance_cash() As Integer
        Get
            Return m_Reserve_balance_cash
        End Get
        Set(ByVal Value As Integer)
            Me.m_Reserve_balance_cash = Value
        End Set
    End Property

    Public Property Reserve_balance_card() As Integer
        Get
            Return m_Reserve_balance_card
        End Get
        Set(ByVal Value As Integer)
            Me.m_Reserve_balance_card = Value
        End Set
    End Property

    Public Property Goods_amount_receipt_uncollect() As Integer
        Get
            Return m_Goods_amount_receipt_uncollect
        End Get
        Set(ByVal Value As Integer)
            Me.m_Goods_amount_receipt_uncollect = Value
        End Set
    End Property

    Public Property Goods_amount_uncollect() As Integer
        Get
            Return m_Goods_amount_uncollect
        End Get
        Set(ByVal Value As Integer)
            Me.m_Goods_amount_uncollect = Value
        End Set
    End Property

    Public Property Goods_uncollect_balance() As Integer
        Get
            Return m_Goods_uncollect_balance
        End Get
        Set(ByVal Value As Integer)
            Me.m_Goods_uncollect_balance = Value
        End Set
    End Property

    Public Property Goods_uncollect_date() As Date
        Get
            Return m_Goods_uncollect_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Goods_uncollect_date = Value
        End Set
    End Property

    Public Property Goods_amount_total_sum() As Integer
        Get
            Return m_Goods_amount_total_sum
        End Get
        Set(ByVal Value As Integer)
            Me.m_Goods_amount_total_sum = Value
        End Set
    End Property

    Public Property Ope_amount_total_sum() As Integer
        Get
            Return m_Ope_amount_total_sum
        End Get
        Set(ByVal Value As Integer)
            Me.m_Ope_amount_total_sum = Value
        End Set
    End Property

    Public Property Goods_amount_total_at() As Integer
        Get
            Return m_Goods_amount_total_at
        End Get
        Set(ByVal Value As Integer)
            Me.m_Goods_amount_total_at = Value
        End Set
    End Property

    Public Property Goods_amount_total_tax() As Integer
        Get
            Return m_Goods_amount_total_tax
        End Get
        Set(ByVal Value As Integer)
            Me.m_Goods_amount_total_tax = Value
        End Set
    End Property

    Public Property Division_kbn() As String
        Get
            Return m_Division_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Division_kbn = Value
        End Set
    End Property

    Public Property Course_balance() As Integer
        Get
            Return m_Course_balance
        End Get
        Set(ByVal Value As Integer)
            Me.m_Course_balance = Value
        End Set
    End Property

    Public Property Reserve_balance_bank() As Integer
        Get
            Return m_Reserve_balance_bank
        End Get
        Set(ByVal Value As Integer)
            Me.m_Reserve_balance_bank = Value
        End Set
    End Property

    Public Property Course_balance_trns() As Integer
        Get
            Return m_Course_balance_trns
        End Get
        Set(ByVal Value As Integer)
            Me.m_Course_balance_trns = Value
        End Set
    End Property

    Public Property Point_bankpoint() As Integer
        Get
            Return m_Point_bankpoint
        End Get
        Set(ByVal Value As Integer)
            Me.m_Point_bankpoint = Value
        End Set
    End Property

    ''' <summary>
    ''' Amount_total_true, Amount_total_at_true and Amount_total_tax_true are independent of
    ''' Amount_total, Amount_total_at and Amount_total_tax. Assigning one set does not update the
    ''' other.
    ''' </summary>
    Public Property Amount_total_true() As Integer
        Get
            Return m_Amount_total_true
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_total_true = Value
        End Set
    End Property

    Public Property Amount_total_at_true() As Integer
        Get
            Return m_Amount_total_at_true
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_total_at_true = Value
        End Set
    End Property

    Public Property Amount_total_tax_true() As Integer
        Get
            Return m_Amount_total_tax_true
        End Get
        Set(ByVal Value As Integer)
            Me.m_Amount_total_tax_true = Value
        End Set
    End Property

#End Region

#End Region

#Region " Public Overridable Functions "

    ''' <summary>
    ''' Get PrimaryID
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return Me.m_PrimaryID
        End Get
    End Property

#End Region

End Class
End Namespace
