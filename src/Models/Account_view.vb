Namespace Models
''' <summary>
''' Payment-level fields (from Account_id through Change_register) and the fields of a single line
''' (from Account_line_id on) sit side by side in one object. No setter checks or limits its value.
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Account_view
    Inherits FENDAZA.Common.Model

#Region " Field Names "


    ''' <summary>
    ''' Account_id is the only field PrimaryID reads. It is 0 until set, so every new object reports
    ''' PrimaryID 0.
    ''' </summary>
    Private m_Account_id As Integer
    ''' <summary>
    ''' Patient_id reads 0 until set, and no member looks the patient up or checks that the id
    ''' exists.
    ''' </summary>
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Zip_code_home is kept as text, which preserves leading zeros; as an Integer, "0123" would
    ''' become 123. Nothing checks its length or characters.
    ''' </summary>
    Private m_Zip_code_home As String
    ''' <summary>
    ''' Date also keeps a time of day. Compare calendar days through Pay_date.Date, or a value with
    ''' a time part will not equal one without it.
    ''' </summary>
    Private m_Pay_date As Date
    ''' <summary>
    ''' This is free text with no format check. String order goes character by character, so "9:05"
    ''' sorts after "10:00"; sort on a parsed time instead.
    ''' </summary>
    Private m_Pay_time As String
    ''' <summary>
    ''' Advertise_id and Advertise_name are set independently. Changing the id does not look up or
    ''' clear the name, so the two can disagree.
    ''' </summary>
    Private m_Advertise_id As Integer
    Private m_Advertise_name As String
    ''' <summary>
    ''' Money fields here are Decimal, while AccountDayly holds the same amounts as Integer.
    ''' Converting with CInt rounds half to even: CInt(2.5D) is 2 and CInt(3.5D) is 4.
    ''' </summary>
    Private m_Amount_total_at As Decimal
    ''' <summary>
    ''' Amount_total_at, Amount_total_tax and Amount_total are three stored values, and no member
    ''' derives any of them from the others.
    ''' </summary>
    Private m_Amount_total_tax As Decimal
    Private m_Amount_total As Decimal
    ''' <summary>
    ''' The _true amounts are a second, independent set next to the three above. Assigning
    ''' Amount_total does not touch Amount_total_true, and the reverse holds too.
    ''' </summary>
    Private m_Amount_total_at_true As Decimal
    Private m_Amount_total_tax_true As Decimal
    Private m_Amount_total_true As Decimal
    ''' <summary>
    ''' Course_balance_total belongs to the payment, while Course_balance further down belongs to
    ''' the single line this object holds. Because one object holds one line, it cannot compute a
    ''' total itself, and nothing here links the two.
    ''' </summary>
    Private m_Course_balance_total As Decimal
    ''' <summary>
    ''' Amount_deposit and the three Amount_deposit_appropriation fields below are stored
    ''' separately, and nothing compares the cash, bank and card parts with Amount_deposit. With
    ''' Amount_deposit 5000 and parts of 3000, 1000 and 2000, every value is kept exactly as given.
    ''' </summary>
    Private m_Amount_deposit As Decimal
    Private m_Amount_receipt_uncollect As Decimal
    Private m_Amount_receipt_all As Decimal
    ''' <summary>
    ''' Amount_cash, Amount_bank and Amount_card_total are separate values. Amount_pay_all further
    ''' down is not recomputed when any of them is set.
    ''' </summary>
    Private m_Amount_cash As Decimal
    ''' <summary>
    ''' Amount_point_appropriation is a Decimal amount, while the point flags on this object are
    ''' Booleans. No member converts points into this amount.
    ''' </summary>
    Private m_Amount_point_appropriation As Decimal
    Private m_Amount_bank As Decimal
    Private m_Amount_deposit_appropriation_cash As Decimal
    Private m_Amount_deposit_appropriation_bank As Decimal
    Private m_Amount_deposit_appropriation_card As Decimal
    ''' <summary>
    ''' Amount_card_total is a single Decimal, and this object has no per-card slots like those in
    ''' AccountDayly. Card detail from that record therefore cannot be carried over field by field.
    ''' </summary>
    Private m_Amount_card_total As Decimal
    ''' <summary>
    ''' When unset, this reads as Date.MinValue (1 January 0001), not Nothing. A row with no payment
    ''' date shows only that value.
    ''' </summary>
    Private m_Uncollect_payment_date As Date
    ''' <summary>
    ''' Amount_uncollect is stored apart from Uncollect_payment_date. A non-zero amount does not
    ''' require a date, and a date does not require an amount.
    ''' </summary>
    Private m_Amount_uncollect As Decimal
    Private m_Amount_pay_all As Decimal
    ''' <summary>
    ''' Point_add_flag, Introduce_point_flag and Birthmonth_point_flag default to False, so a flag
    ''' that was never set cannot be told apart from one set to False.
    ''' </summary>
    Private m_Point_add_flag As Boolean
    Private m_Introduce_point_flag As Boolean
    ''' <summary>
    ''' An enum field that is never set holds 0, whether or not a member is defined for 0. The same
    ''' holds for Account_item_kbn, Course_account_kbn and Data_state.
    ''' </summary>
    Private m_Insurance_kbn As FENDAZA.Common.Enums.InsuranceKbn
    Private m_Tempreg_flag As Boolean
    ''' <summary>
    ''' Remarks belongs to the payment, while Receipt_remarks further down belongs to the line. Both
    ''' are Nothing until assigned.
    ''' </summary>
    Private m_Remarks As String
    ''' <summary>
    ''' Age is stored as given and is not computed from any date on this object, so it does not
    ''' change as time passes.
    ''' </summary>
    Private m_Age As Integer
    ''' <summary>
    ''' This is an Integer here but a String in Account_total_view.
    ''' </summary>
    Private m_Accounting_unit_id As Integer
    Private m_Birthmonth_point_flag As Boolean
    ''' <summary>
    ''' Amount_add_tax is separate from Amount_total_tax and Amount_total_tax_true, and nothing
    ''' copies or adds between them.
    ''' </summary>
    Private m_Amount_add_tax As Decimal
    ''' <summary>
    ''' Amount_cash_register, Amount_receipt_register and Change_register are each stored as given,
    ''' and no member derives Change_register from the other two. After the first two are set to
    ''' 10000 and 7500, Change_register still reads its previous value, 0 on a new object.
    ''' </summary>
    Private m_Amount_cash_register As Decimal
    Private m_Amount_receipt_register As Decimal
    Private m_Change_register As Decimal
    ''' <summary>
    ''' The fields of a single line start here, and everything above belongs to the whole payment.
    ''' </summary>
    Private m_Account_line_id As Integer
    Private m_Account_item_kbn As FENDAZA.Common.Enums.AccountItemKbn
    ''' <summary>
    ''' A line can hold Treatment_id, Course_id, Goods_id and Actions_id all at once. Nothing here
    ''' makes them exclusive or ties them to Account_item_kbn, so unused ids simply read 0.
    ''' </summary>
    Private m_Treatment_id As Integer
    ''' <summary>
    ''' Each name field is stored next to its id but never loaded from it. Setting Treatment_id
    ''' leaves Treatment_name as it was, and the same holds for Goods_name and Actions_name.
    ''' </summary>
    Private m_Treatment_name As String
    Private m_Course_id As Integer
    Private m_Goods_id As Integer
    Private m_Goods_name As String
    Private m_Actions_id As Integer
    Private m_Actions_name As String
    ''' <summary>
    ''' Quantity is a Decimal, so a fractional quantity is kept as given. Nothing rejects zero or
    ''' negative values.
    ''' </summary>
    Private m_Quantity As Decimal
    ''' <summary>
    ''' Position_id and Position2_id are plain Integers, and assigning a staff id does not fill in
    ''' or clear either position.
    ''' </summary>
    Private m_Position_id As Integer
    Private m_Position2_id As Integer
    ''' <summary>
    ''' Two staff ids, each with its own position id, share one Staff_name field.
    ''' </summary>
    Private m_Staff_id As Integer
    ''' <summary>
    ''' Staff2_id reads 0 until assigned, and nothing requires it to differ from Staff_id.
    ''' </summary>
    Private m_Staff2_id As Integer
    Private m_Staff_name As String
    ''' <summary>
    ''' Amount, Amount_true, Amount_before and Discount_amount are all stored as given, and nothing
    ''' applies Discount_rate or Discount_amount to Amount_before. With Amount_before 1000 and
    ''' Discount_rate 10, Amount keeps whatever was assigned to it.
    ''' </summary>
    Private m_Amount As Decimal
    ''' <summary>
    ''' No_tax_flag is only stored, and setting it to True does not zero any tax amount on this
    ''' object.
    ''' </summary>
    Private m_No_tax_flag As Boolean
    Private m_Amount_true As Decimal
    Private m_Course_balance As Decimal
    ''' <summary>
    ''' Course_account_kbn sits next to Course_id and Course_balance but is not derived from either.
    ''' </summary>
    Private m_Course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn
    ''' <summary>
    ''' Point_flag is a per-line Boolean, separate from the payment-level point flags above, and it
    ''' defaults to False.
    ''' </summary>
    Private m_Point_flag As Boolean
    ''' <summary>
    ''' Reservation_line_id reads 0 until assigned, and nothing checks that it refers to an existing
    ''' line.
    ''' </summary>
    Private m_Reservation_line_id As Integer
    Private m_Amount_before As Decimal
    ''' <summary>
    ''' No range is enforced, so any Decimal is accepted, including negative values.
    ''' </summary>
    Private m_Discount_rate As Decimal
    ''' <summary>
    ''' Discount_amount and Discount_rate can both be non-zero at once. No member makes them
    ''' exclusive or checks one against the other.
    ''' </summary>
    Private m_Discount_amount As Decimal
    ''' <summary>
    ''' Discount_id is stored apart from the rate and the amount, and changing it does not reload
    ''' either.
    ''' </summary>
    Private m_Discount_id As Integer
    ''' <summary>
    ''' Analysis_item_id1 and Analysis_item_id2 are independent Integers with no order or uniqueness
    ''' rule, so both may hold the same id.
    ''' </summary>
    Private m_Analysis_item_id1 As Integer
    Private m_Analysis_item_id2 As Integer
    Private m_Receipt_remarks As String
    ''' <summary>
    ''' Base_id is a plain Integer with no lookup, and it is 0 when unset.
    ''' </summary>
    Private m_Base_id As Integer
    ''' <summary>
    ''' Create_date, Create_user_id, Update_date and Update_user_id are not stamped by this class.
    ''' Each holds only what a caller assigns, and Update_date does not change when another property
    ''' is set.
    ''' </summary>
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state is not updated by the other setters, so changing Amount or any other property
    ''' leaves it as it was. A caller tracking changes must set it explicitly.
    ''' </summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region " Constructor / Distractor "

    ''' <summary>
    ''' This constructor leaves every field at its type default: 0, False, Nothing for strings and
    ''' Date.MinValue for dates.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal account_id As Integer, ByVal patient_id As Integer, ByVal zip_code_home As String, ByVal pay_date As Date, ByVal pay_time As String, ByVal advertise_id As Integer, ByVal advertise_name As String, ByVal amount_total_at As Decimal, ByVal amount_total_tax As Decimal, ByVal amount_total As Decimal, ByVal amount_total_at_true As Decimal, ByVal amount_total_tax_true As Decimal, ByVal amount_total_true As Decimal, ByVal course_balance_total As Decimal, ByVal amount_deposit As Decimal, ByVal amount_receipt_uncollect As Decimal, ByVal amount_receipt_all As Decimal, ByVal amount_cash As Decimal, ByVal amount_point_appropriation As Decimal, ByVal amount_bank As Decimal, ByVal amount_deposit_appropriation_cash As Decimal, ByVal amount_deposit_appropriation_bank As Decimal, ByVal amount_deposit_appropriation_card As Decimal, ByVal amount_card_total As Decimal, ByVal uncollect_payment_date As Date, ByVal amount_uncollect As Decimal, ByVal amount_pay_all As Decimal, ByVal point_add_flag As Boolean, ByVal introduce_point_flag As Boolean, ByVal insurance_kbn As FENDAZA.Common.Enums.InsuranceKbn, ByVal tempreg_flag As Boolean, ByVal remarks As String, ByVal age As Integer, ByVal accounting_unit_id As Integer, ByVal birthmonth_point_flag As Boolean, ByVal amount_add_tax As Decimal, ByVal amount_cash_register As Decimal, ByVal amount_receipt_register As Decimal, ByVal change_register As Decimal, ByVal account_line_id As Integer, ByVal account_item_kbn As FENDAZA.Common.Enums.AccountItemKbn, ByVal treatment_id As Integer, ByVal treatment_name As String, ByVal course_id As Integer, ByVal goods_id As Integer, ByVal goods_name As String, ByVal actions_id As Integer, ByVal actions_name As String, ByVal quantity As Decimal, ByVal position_id As Integer, ByVal position2_id As Integer, ByVal staff_id As Integer, ByVal staff2_id As Integer, ByVal staff_name As String, ByVal amount As Decimal, ByVal no_tax_flag As Boolean, ByVal amount_true As Decimal, ByVal course_balance As Decimal, ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn, ByVal point_flag As Boolean, ByVal reservation_line_id As Integer, ByVal amount_before As Decimal, ByVal discount_rate As Decimal, ByVal discount_amount As Decimal, ByVal discount_id As Integer, ByVal analysis_item_id1 As Integer, ByVal analysis_item_id2 As Integer, ByVal receipt_remarks As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

#End Region

#Region " Public Properties "

#Region " Be stored in database "

    Public Property Account_id() As Integer
        Get
            Return m_Account_id
        End Get
        Set(ByVal Value As Integer)
            ' Assigning here changes PrimaryID at once, because nothing else stores a copy of the
            ' key.
            Me.m_Account_id = Value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Patient_id = Value
        End Set
    End Property

    Public Property Zip_code_home() As String
        Get
            Return m_Zip_code_home
        End Get
        Set(ByVal Value As String)
            Me.m_Zip_code_home = Value
        End Set
    End Property

    Public Property Pay_date() As Date
        Get
            Return m_Pay_date
        End Get
        Set(ByVal Value As Date)
            ' The setter keeps the Date exactly as passed, time and DateTimeKind included, and
            ' nothing truncates it to a calendar day.
            Me.m_Pay_date = Value
        End Set
    End Property

    Public Property Pay_time() As String
        Get
            Return m_Pay_time
        End Get
        Set(ByVal Value As String)
            ' Any text is accepted here, including Nothing and an empty string, which are stored
            ' as different values.
            Me.m_Pay_time = Value
        End Set
    End Property

    Public Property Advertise_id() As Integer
        Get
            Return m_Advertise_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Advertise_id = Value
        End Set
    End Property

    Public Property Advertise_name() As String
        Get
            Return m_Advertise_name
        End Get
        Set(ByVal Value As String)
            Me.m_Advertise_name = Value
        End Set
    End Property

    Public Property Amount_total_at() As Decimal
        Get
            Return m_Amount_total_at
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_total_at = Value
        End Set
    End Property

    Public Property Amount_total_tax() As Decimal
        Get
            Return m_Amount_total_tax
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_total_tax = Value
        End Set
    End Property

    Public Property Amount_total() As Decimal
        Get
            Return m_Amount_total
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_total = Value
        End Set
    End Property

    Public Property Amount_total_at_true() As Decimal
        Get
            Return m_Amount_total_at_true
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_total_at_true = Value
        End Set
    End Property

    Public Property Amount_total_tax_true() As Decimal
        Get
            Return m_Amount_total_tax_true
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_total_tax_true = Value
        End Set
    End Property

    Public Property Amount_total_true() As Decimal
        Get
            Return m_Amount_total_true
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_total_true = Value
        End Set
    End Property

    Public Property Course_balance_total() As Decimal
        Get
            Return m_Course_balance_total
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Course_balance_total = Value
        End Set
    End Property

    Public Property Amount_deposit() As Decimal
        Get
            Return m_Amount_deposit
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_deposit = Value
        End Set
    End Property

    Public Property Amount_receipt_uncollect() As Decimal
        Get
            Return m_Amount_receipt_uncollect
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_receipt_uncollect = Value
        End Set
    End Property

    Public Property Amount_receipt_all() As Decimal
        Get
            Return m_Amount_receipt_all
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_receipt_all = Value
        End Set
    End Property

    Public Property Amount_cash() As Decimal
        Get
            Return m_Amount_cash
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_cash = Value
        End Set
    End Property

    Public Property Amount_point_appropriation() As Decimal
        Get
            Return m_Amount_point_appropriation
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_point_appropriation = Value
        End Set
    End Property

    Public Property Amount_bank() As Decimal
        Get
            Return m_Amount_bank
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_bank = Value
        End Set
    End Property

    Public Property Amount_deposit_appropriation_cash() As Decimal
        Get
            Return m_Amount_deposit_appropriation_cash
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_deposit_appropriation_cash = Value
        End Set
    End Property

    Public Property Amount_deposit_appropriation_bank() As Decimal
        Get
            Return m_Amount_deposit_appropriation_bank
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_deposit_appropriation_bank = Value
        End Set
    End Property

    Public Property Amount_deposit_appropriation_card() As Decimal
        Get
            Return m_Amount_deposit_appropriation_card
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_deposit_appropriation_card = Value
        End Set
    End Property

    Public Property Amount_card_total() As Decimal
        Get
            Return m_Amount_card_total
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_card_total = Value
        End Set
    End Property

    Public Property Uncollect_payment_date() As Date
        Get
            Return m_Uncollect_payment_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Uncollect_payment_date = Value
        End Set
    End Property

    Public Property Amount_uncollect() As Decimal
        Get
            Return m_Amount_uncollect
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_uncollect = Value
        End Set
    End Property

    Public Property Amount_pay_all() As Decimal
        Get
            Return m_Amount_pay_all
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_pay_all = Value
        End Set
    End Property

    Public Property Point_add_flag() As Boolean
        Get
            Return m_Point_add_flag
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Point_add_flag = Value
        End Set
    End Property

    Public Property Introduce_point_flag() As Boolean
        Get
            Return m_Introduce_point_flag
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Introduce_point_flag = Value
        End Set
    End Property

    Public Property Insurance_kbn() As FENDAZA.Common.Enums.InsuranceKbn
        Get
            Return m_Insurance_kbn
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.InsuranceKbn)
            ' Any value of the enum's underlying type can be stored, named or not, so CType(99,
            ' FENDAZA.Common.Enums.InsuranceKbn) is kept without error. Test with [Enum].IsDefined
            ' where only named members are valid.
            Me.m_Insurance_kbn = Value
        End Set
    End Property

    Public Property Tempreg_flag() As Boolean
        Get
            Return m_Tempreg_flag
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Tempreg_flag = Value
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

    Public Property Age() As Integer
        Get
            Return m_Age
        End Get
        Set(ByVal Value As Integer)
            Me.m_Age = Value
        End Set
    End Property

    Public Property Accounting_unit_id() As Integer
        Get
            Return m_Accounting_unit_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Accounting_unit_id = Value
        End Set
    End Property

    Public Property Birthmonth_point_flag() As Boolean
        Get
            Return m_Birthmonth_point_flag
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Birthmonth_point_flag = Value
        End Set
    End Property

    Public Property Amount_add_tax() As Decimal
        Get
            Return m_Amount_add_tax
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_add_tax = Value
        End Set
    End Property

    Public Property Amount_cash_register() As Decimal
        Get
            Return m_Amount_cash_register
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_cash_register = Value
        End Set
    End Property

    Public Property Amount_receipt_register() As Decimal
        Get
            Return m_Amount_receipt_register
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_receipt_register = Value
        End Set
    End Property

    Public Property Change_register() As Decimal
        Get
            Return m_Change_register
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Change_register = Value
        End Set
    End Property

    Public Property Account_line_id() As Integer
        Get
            Return m_Account_line_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Account_line_id = Value
        End Set
    End Property

    Public Property Account_item_kbn() As FENDAZA.Common.Enums.AccountItemKbn
        Get
            Return m_Account_item_kbn
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.AccountItemKbn)
            ' Like Insurance_kbn, this setter stores enum values that name no member without
            ' complaint.
            Me.m_Account_item_kbn = Value
        End Set
    End Property

    Public Property Treatment_id() As Integer
        Get
            Return m_Treatment_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Treatment_id = Value
        End Set
    End Property

    Public Property Treatment_name() As String
        Get
            Return m_Treatment_name
        End Get
        Set(ByVal Value As String)
            Me.m_Treatment_name = Value
        End Set
    End Property

    Public Property Course_id() As Integer
        Get
            Return m_Course_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Course_id = Value
        End Set
    End Property

    Public Property Goods_id() As Integer
        Get
            Return m_Goods_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Goods_id = Value
        End Set
    End Property

    Public Property Goods_name() As String
        Get
            Return m_Goods_name
        End Get
        Set(ByVal Value As String)
            Me.m_Goods_name = Value
        End Set
    End Property

    Public Property Actions_id() As Integer
        Get
            Return m_Actions_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Actions_id = Value
        End Set
    End Property

    Public Property Actions_name() As String
        Get
            Return m_Actions_name
        End Get
        Set(ByVal Value As String)
            Me.m_Actions_name = Value
        End Set
    End Property

    Public Property Quantity() As Decimal
        Get
            Return m_Quantity
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Quantity = Value
        End Set
    End Property

    Public Property Position_id() As Integer
        Get
            Return m_Position_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Position_id = Value
        End Set
    End Property

    Public Property Position2_id() As Integer
        Get
            Return m_Position2_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Position2_id = Value
        End Set
    End Property

    Public Property Staff_id() As Integer
        Get
            Return m_Staff_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Staff_id = Value
        End Set
    End Property

    Public Property Staff2_id() As Integer
        Get
            Return m_Staff2_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Staff2_id = Value
        End Set
    End Property

    Public Property Staff_name() As String
        Get
            Return m_Staff_name
        End Get
        Set(ByVal Value As String)
            Me.m_Staff_name = Value
        End Set
    End Property

    Public Property Amount() As Decimal
        Get
            Return m_Amount
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount = Value
        End Set
    End Property

    Public Property No_tax_flag() As Boolean
        Get
            Return m_No_tax_flag
        End Get
        Set(ByVal Value As Boolean)
            Me.m_No_tax_flag = Value
        End Set
    End Property

    Public Property Amount_true() As Decimal
        Get
            Return m_Amount_true
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_true = Value
        End Set
    End Property

    Public Property Course_balance() As Decimal
        Get
            Return m_Course_balance
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Course_balance = Value
        End Set
    End Property

    Public Property Course_account_kbn() As FENDAZA.Common.Enums.CourseAccountKbn
        Get
            Return m_Course_account_kbn
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.CourseAccountKbn)
            Me.m_Course_account_kbn = Value
        End Set
    End Property

    Public Property Point_flag() As Boolean
        Get
            Return m_Point_flag
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Point_flag = Value
        End Set
    End Property

    Public Property Reservation_line_id() As Integer
        Get
            Return m_Reservation_line_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Reservation_line_id = Value
        End Set
    End Property

    Public Property Amount_before() As Decimal
        Get
            Return m_Amount_before
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_before = Value
        End Set
    End Property

    Public Property Discount_rate() As Decimal
        Get
            Return m_Discount_rate
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Discount_rate = Value
        End Set
    End Property

    Public Property Discount_amount() As Decimal
        Get
            Return m_Discount_amount
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Discount_amount = Value
        End Set
    End Property

    Public Property Discount_id() As Integer
        Get
            Return m_Discount_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Discount_id = Value
        End Set
    End Property

    Public Property Analysis_item_id1() As Integer
        Get
            Return m_Analysis_item_id1
        End Get
        Set(ByVal Value As Integer)
            Me.m_Analysis_item_id1 = Value
        End Set
    End Property

    Public Property Analysis_item_id2() As Integer
        Get
            Return m_Analysis_item_id2
        End Get
        Set(ByVal Value As Integer)
            Me.m_Analysis_item_id2 = Value
        End Set
    End Property

    Public Property Receipt_remarks() As String
        Get
            Return m_Receipt_remarks
        End Get
        Set(ByVal Value As String)
            Me.m_Receipt_remarks = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Base_id = Value
        End Set
    End Property

    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            Me.m_Create_date = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Create_user_id = Value
        End Set
    End Property

    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            Me.m_Update_date = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Update_user_id = Value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            ' The state is stored as given, including a value with no named member.
            Me.m_Data_state = Value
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
            ' The key is the payment id alone and Account_line_id is not part of it. Every line
            ' object of the same payment therefore reports the same PrimaryID and cannot be told
            ' apart by it.
            Return Me.m_Account_id
        End Get
    End Property

#End Region

End Class
End Namespace
