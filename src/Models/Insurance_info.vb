' Holds one insurance or public-expense scheme record as plain in-memory state. It carries
' identifying codes and names, a validity period, an age range and a unit price, then four
' parallel blocks of outpatient and inpatient burden settings, then area, status and audit
' columns. Every property reads and writes exactly one private field, with no validation,
' conversion or change notification, so a value comes back exactly as it was set. Serializable
' lets formatters carry the field values, and DataObject lets design-time data binding tools list
' the class. Five properties carry DataObjectField key marks that together describe a composite
' key, while the overridden PrimaryID plays no part in it.
Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' 保険情報モデルクラス
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Insurance_info
        Inherits FENDAZA.Common.Model

#Region "Privateフィールド"

        ''' <summary>
        ''' The composite key is spread over five properties with DataObjectField key flags: this
        ''' one, Application_start_date, Payment, Prefectures_kbn and Public_money_area_kbn. Because
        ''' this field is a String, leading zeros are kept exactly as entered, and the field reads
        ''' as Nothing until it is set.
        ''' </summary>
        Private m_Insurance_no As String
        ''' <summary>
        ''' Date is a value type, so an unassigned Date field reads as Date.MinValue rather than
        ''' Nothing. Code that needs to detect a missing start or end date has to compare against
        ''' Date.MinValue.
        ''' </summary>
        Private m_Application_start_date As Date
        ''' <summary>
        ''' Nothing in the class keeps this end date at or after Application_start_date. A period
        ''' whose end comes before its start is stored exactly as given, so any ordering check
        ''' belongs to the code that fills or saves the record.
        ''' </summary>
        Private m_Application_end_date As Date
        ''' <summary>
        ''' Third key part, alongside the insurance number and the application start date. Like the
        ''' other code fields it is a String, so anyone using it as a key compares it character for
        ''' character.
        ''' </summary>
        Private m_Payment As String
        ''' <summary>
        ''' Kept as text with no numeric conversion, so "01" and "1" are different values here.
        ''' </summary>
        Private m_Law_no As String
        ''' <summary>
        ''' The full name and the short name are independent fields. Setting one never derives or
        ''' updates the other, so a caller that renames a scheme must set both where both are shown.
        ''' </summary>
        Private m_System_name As String
        Private m_System_name_short As String
        ''' <summary>
        ''' Held as a String code rather than a Boolean or an enum, so any text is accepted. Code
        ''' that branches on it must match the stored characters exactly, including case and
        ''' character width.
        ''' </summary>
        Private m_Insurance_or_public As String
        ''' <summary>
        ''' Law_check, Inspection_check and Recipient_check are String flags, each set
        ''' independently. Their only default is Nothing, so code that reads them has to allow for
        ''' an unset value as well as for whatever codes it expects.
        ''' </summary>
        Private m_Law_check As String
        Private m_Inspection_check As String
        Private m_Recipient_check As String
        ''' <summary>
        ''' Free text with no length or format rule in this class, and Nothing until assigned.
        ''' </summary>
        Private m_Insurance_sub As String
        ''' <summary>
        ''' The three limit slots are separate fields, not a collection, so an unused slot is simply
        ''' Nothing. Adding a fourth slot means adding a new field, a new property and a new
        ''' constructor parameter at the matching position.
        ''' </summary>
        Private m_Insurance_no_limit1 As String
        Private m_Insurance_no_limit2 As String
        Private m_Insurance_no_limit3 As String
        ''' <summary>
        ''' Both age bounds default to 0, so a record whose ages were never set reads as the range 0
        ''' to 0. The class does not check that Age_start is at most Age_end, nor that either bound
        ''' is non-negative.
        ''' </summary>
        Private m_Age_start As Integer
        Private m_Age_end As Integer
        ''' <summary>
        ''' Integer holds only whole numbers within the 32-bit signed range. A fractional unit price
        ''' cannot be stored here and must be rounded by whoever supplies it.
        ''' </summary>
        Private m_Unit_price As Integer
        ''' <summary>
        ''' The three receipt settings are String flags like the other check fields. Their allowed
        ''' values are not defined anywhere in this class.
        ''' </summary>
        Private m_Receipt_request As String
        Private m_Receipt_1yen_view As String
        Private m_Receipt_burden_check As String
        ''' <summary>
        ''' Start of the base burden block of twenty fields: ten outpatient fields from here to
        ''' Outpatient_drug, then ten inpatient fields from Hosp_burden to Hosp_eat_subsidy. The F_,
        ''' Low_income_ and Low_pensions_ blocks below repeat the same names after their prefix, in
        ''' the same order and with the same types. A layout change made in one block leaves the
        ''' other blocks, and the constructor's parameter list, out of step unless it is repeated
        ''' there.
        ''' </summary>
        Private m_Outpatient_burden As String
        ''' <summary>
        ''' Rate, fixed amount and upper limit are three separate Integers. The class neither
        ''' computes a burden from them nor chooses between them. Zero is both the default and a
        ''' storable value, so an unset rate and an explicit zero look the same.
        ''' </summary>
        Private m_Outpatient_cout_rate As Integer
        Private m_Outpatient_cout_fix As Integer
        Private m_Outpatient_cout_upper As Integer
        ''' <summary>
        ''' The day-level ceiling and its count are stored side by side, and so is the month-level
        ''' pair below. No relation between a ceiling and its count is enforced here, so either can
        ''' be set without the other.
        ''' </summary>
        Private m_Outpatient_day_upper As Integer
        Private m_Outpatient_day_count As Integer
        ''' <summary>
        ''' The outpatient half has two monthly ceilings, Outpatient_month_in_upper and
        ''' Outpatient_month_out_upper. The inpatient half has a single Hosp_month_upper, so the two
        ''' halves do not match field for field.
        ''' </summary>
        Private m_Outpatient_month_in_upper As Integer
        Private m_Outpatient_month_out_upper As Integer
        Private m_Outpatient_month_count As Integer
        ''' <summary>
        ''' Closes the outpatient half. It is a String flag like Outpatient_burden, and this class
        ''' enforces no set of allowed values for it.
        ''' </summary>
        Private m_Outpatient_drug As String
        ''' <summary>
        ''' Opens the inpatient half with its own String flag. It is independent of
        ''' Outpatient_burden, so one record can carry different settings for outpatient and
        ''' inpatient care.
        ''' </summary>
        Private m_Hosp_burden As String
        Private m_Hosp_cout_rate As Integer
        Private m_Hosp_cout_fix As Integer
        ''' <summary>
        ''' Hosp_cout_upper and Hosp_month_upper are two distinct fields even though their summaries
        ''' carry the same label. Set and read each one by its own property name.
        ''' </summary>
        Private m_Hosp_cout_upper As Integer
        Private m_Hosp_day_upper As Integer
        Private m_Hosp_day_count As Integer
        Private m_Hosp_month_upper As Integer
        Private m_Hosp_month_count As Integer
        ''' <summary>
        ''' The meal flag and the meal amount are stored separately and the class does not tie them
        ''' together. An amount can remain set whatever value the flag holds.
        ''' </summary>
        Private m_Hosp_eat As String
        Private m_Hosp_eat_subsidy As Integer
        ''' <summary>
        ''' The F_ block mirrors the base block field for field, from F_outpatient_burden to
        ''' F_hosp_eat_subsidy, with the same types. Each F_ property reads and writes only its own
        ''' field and never falls back to the matching base-block value when left unset.
        ''' </summary>
        Private m_F_outpatient_burden As String
        Private m_F_outpatient_cout_rate As Integer
        Private m_F_outpatient_cout_fix As Integer
        Private m_F_outpatient_cout_upper As Integer
        Private m_F_outpatient_day_upper As Integer
        Private m_F_outpatient_day_count As Integer
        Private m_F_outpatient_month_in_upper As Integer
        Private m_F_outpatient_month_out_upper As Integer
        Private m_F_outpatient_month_count As Integer
        Private m_F_outpatient_drug As String
        Private m_F_hosp_burden As String
        Private m_F_hosp_cout_rate As Integer
        Private m_F_hosp_cout_fix As Integer
        Private m_F_hosp_cout_upper As Integer
        Private m_F_hosp_day_upper As Integer
        Private m_F_hosp_day_count As Integer
        Private m_F_hosp_month_upper As Integer
        Private m_F_hosp_month_count As Integer
        Private m_F_hosp_eat As String
        Private m_F_hosp_eat_subsidy As Integer
        ''' <summary>
        ''' The Low_income_ block is the third copy of the same twenty-field layout.
        ''' Low_income_outpatient_cout_upper belongs to this block by name and position, even though
        ''' its summary lacks the tier prefix its neighbours use.
        ''' </summary>
        Private m_Low_income_outpatient_burden As String
        Private m_Low_income_outpatient_cout_rate As Integer
        Private m_Low_income_outpatient_cout_fix As Integer
        Private m_Low_income_outpatient_cout_upper As Integer
        Private m_Low_income_outpatient_day_upper As Integer
        Private m_Low_income_outpatient_day_count As Integer
        Private m_Low_income_outpatient_month_in_upper As Integer
        Private m_Low_income_outpatient_month_out_upper As Integer
        Private m_Low_income_outpatient_month_count As Integer
        Private m_Low_income_outpatient_drug As String
        Private m_Low_income_hosp_burden As String
        Private m_Low_income_hosp_cout_rate As Integer
        Private m_Low_income_hosp_cout_fix As Integer
        Private m_Low_income_hosp_cout_upper As Integer
        Private m_Low_income_hosp_day_upper As Integer
        Private m_Low_income_hosp_day_count As Integer
        Private m_Low_income_hosp_month_upper As Integer
        Private m_Low_income_hosp_month_count As Integer
        Private m_Low_income_hosp_eat As String
        Private m_Low_income_hosp_eat_subsidy As Integer
        ''' <summary>
        ''' The Low_pensions_ block is the fourth copy of the layout. It ends at
        ''' Low_pensions_hosp_eat_subsidy, just before the area, status and audit fields.
        ''' </summary>
        Private m_Low_pensions_outpatient_burden As String
        Private m_Low_pensions_outpatient_cout_rate As Integer
        Private m_Low_pensions_outpatient_cout_fix As Integer
        Private m_Low_pensions_outpatient_cout_upper As Integer
        Private m_Low_pensions_outpatient_day_upper As Integer
        Private m_Low_pensions_outpatient_day_count As Integer
        Private m_Low_pensions_outpatient_month_in_upper As Integer
        ''' <summary>
        ''' This name ends in a trailing t in the field, the property and the constructor parameter
        ''' alike. Anything that matches members by name, such as reflection-based binding or column
        ''' mapping, must use this exact spelling; it differs from
        ''' Low_income_outpatient_month_out_upper in the block above.
        ''' </summary>
        Private m_Low_pensions_outpatient_month_out_uppert As Integer
        Private m_Low_pensions_outpatient_month_count As Integer
        Private m_Low_pensions_outpatient_drug As String
        Private m_Low_pensions_hosp_burden As String
        Private m_Low_pensions_hosp_cout_rate As Integer
        Private m_Low_pensions_hosp_cout_fix As Integer
        Private m_Low_pensions_hosp_cout_upper As Integer
        Private m_Low_pensions_hosp_day_upper As Integer
        Private m_Low_pensions_hosp_day_count As Integer
        Private m_Low_pensions_hosp_month_upper As Integer
        Private m_Low_pensions_hosp_month_count As Integer
        Private m_Low_pensions_hosp_eat As String
        Private m_Low_pensions_hosp_eat_subsidy As Integer
        ''' <summary>
        ''' The fourth and fifth key parts are Integers. An unset value reads as 0 and cannot be
        ''' told apart from an explicit 0.
        ''' </summary>
        Private m_Prefectures_kbn As Integer
        Private m_Public_money_area_kbn As Integer
        ''' <summary>
        ''' Defaults to False on a new object.
        ''' </summary>
        Private m_Hidden_flag As Boolean
        ''' <summary>
        ''' This Start_date and End_date pair is separate from Application_start_date and
        ''' Application_end_date. Setting one pair leaves the other untouched, and all four default
        ''' to Date.MinValue.
        ''' </summary>
        Private m_Start_date As Date
        Private m_End_date As Date
        ''' <summary>
        ''' Defaults to False until a caller assigns it.
        ''' </summary>
        Private m_User_flg As Boolean
        ''' <summary>
        ''' No setter stamps these audit fields. The code that creates or saves a record must assign
        ''' the dates and user ids itself; otherwise they keep Date.MinValue and 0.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' A new object holds the enum's zero value, which the property summary names as the new
        ''' state.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState

#End Region

#Region "Publicプロパティ"

        ''' <summary>
        ''' 保険者番号
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Insurance_no() As String
            Get
                ' DataObjectField(True, True, False) marks this property as primary key, identity
                ' and not nullable for tools that read System.ComponentModel metadata. The
                ' attribute enforces none of this at run time, so this getter can still return
                ' Nothing and duplicates are not prevented.
                Return m_Insurance_no
            End Get
            Set(ByVal value As String)
                ' The setter stores the value unchanged. Surrounding spaces or full-width digits
                ' therefore make two otherwise equal numbers compare unequal as keys.
                m_Insurance_no = value
            End Set
        End Property
        ''' <summary>
        ''' 適用開始日
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Application_start_date() As Date
            Get
                Return m_Application_start_date
            End Get
            Set(ByVal value As Date)
                ' A Date also carries a time of day. Two start dates on the same calendar day but
                ' at different times are different key values.
                m_Application_start_date = value
            End Set
        End Property
        ''' <summary>
        ''' 適用終了日
        ''' </summary>
        Public Property Application_end_date() As Date
            Get
                Return m_Application_end_date
            End Get
            Set(ByVal value As Date)
                ' This property has no key mark, so in the DataObjectField metadata the end date
                ' is ordinary data, not part of the record's identity.
                m_Application_end_date = value
            End Set
        End Property
        ''' <summary>
        ''' 支払機関
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Payment() As String
            Get
                Return m_Payment
            End Get
            Set(ByVal value As String)
                ' Accepts Nothing or an empty string like any other setter here, even though the
                ' property is marked as a non-nullable key part.
                m_Payment = value
            End Set
        End Property
        ''' <summary>
        ''' 法別番号
        ''' </summary>
        Public Property Law_no() As String
            Get
                Return m_Law_no
            End Get
            Set(ByVal value As String)
                m_Law_no = value
            End Set
        End Property
        ''' <summary>
        ''' 制度名称(全角)
        ''' </summary>
        Public Property System_name() As String
            Get
                Return m_System_name
            End Get
            Set(ByVal value As String)
                m_System_name = value
            End Set
        End Property
        ''' <summary>
        ''' 制度名称(半角)
        ''' </summary>
        Public Property System_name_short() As String
            Get
                Return m_System_name_short
            End Get
            Set(ByVal value As String)
                m_System_name_short = value
            End Set
        End Property
        ''' <summary>
        ''' 保険・公費区分
        ''' </summary>
        Public Property Insurance_or_public() As String
            Get
                Return m_Insurance_or_public
            End Get
            Set(ByVal value As String)
                m_Insurance_or_public = value
            End Set
        End Property
        ''' <summary>
        ''' 法適用路線
        ''' </summary>
        Public Property Law_check() As String
            Get
                Return m_Law_check
            End Get
            Set(ByVal value As String)
                m_Law_check = value
            End Set
        End Property
        ''' <summary>
        ''' 検診扱い
        ''' </summary>
        Public Property Inspection_check() As String
            Get
                Return m_Inspection_check
            End Get
            Set(ByVal value As String)
                m_Inspection_check = value
            End Set
        End Property
        ''' <summary>
        ''' 受給者区分一致有無
        ''' </summary>
        Public Property Recipient_check() As String
            Get
                Return m_Recipient_check
            End Get
            Set(ByVal value As String)
                m_Recipient_check = value
            End Set
        End Property
        ''' <summary>
        ''' 保険者番号補助欄
        ''' </summary>
        Public Property Insurance_sub() As String
            Get
                Return m_Insurance_sub
            End Get
            Set(ByVal value As String)
                m_Insurance_sub = value
            End Set
        End Property
        ''' <summary>
        ''' 保険者番号条件1
        ''' </summary>
        Public Property Insurance_no_limit1() As String
            Get
                Return m_Insurance_no_limit1
            End Get
            Set(ByVal value As String)
                m_Insurance_no_limit1 = value
            End Set
        End Property
        ''' <summary>
        ''' 保険者番号条件2
        ''' </summary>
        Public Property Insurance_no_limit2() As String
            Get
                Return m_Insurance_no_limit2
            End Get
            Set(ByVal value As String)
                m_Insurance_no_limit2 = value
            End Set
        End Property
        ''' <summary>
        ''' 保険者番号条件3
        ''' </summary>
        Public Property Insurance_no_limit3() As String
            Get
                Return m_Insurance_no_limit3
            End Get
            Set(ByVal value As String)
                m_Insurance_no_limit3 = value
            End Set
        End Property
        ''' <summary>
        ''' 年齢下限
        ''' </summary>
        Public Property Age_start() As Integer
            Get
                ' Returned as stored, with no clamping; a caller testing whether an age falls
                ' inside the range has to handle the unset 0 to 0 case itself.
                Return m_Age_start
            End Get
            Set(ByVal value As Integer)
                m_Age_start = value
            End Set
        End Property
        ''' <summary>
        ''' 年齢上限
        ''' </summary>
        Public Property Age_end() As Integer
            Get
                Return m_Age_end
            End Get
            Set(ByVal value As Integer)
                m_Age_end = value
            End Set
        End Property
        ''' <summary>
        ''' 単価円
        ''' </summary>
        Public Property Unit_price() As Integer
            Get
                Return m_Unit_price
            End Get
            Set(ByVal value As Integer)
                ' A negative value is accepted as well; only the Integer range limits what can be
                ' assigned.
                m_Unit_price = value
            End Set
        End Property
        ''' <summary>
        ''' レセプト請求
        ''' </summary>
        Public Property Receipt_request() As String
            Get
                Return m_Receipt_request
            End Get
            Set(ByVal value As String)
                m_Receipt_request = value
            End Set
        End Property
        ''' <summary>
        ''' 1円レセ表記
        ''' </summary>
        Public Property Receipt_1yen_view() As String
            Get
                Return m_Receipt_1yen_view
            End Get
            Set(ByVal value As String)
                m_Receipt_1yen_view = value
            End Set
        End Property
        ''' <summary>
        ''' 月負担適用制限有無
        ''' </summary>
        Public Property Receipt_burden_check() As String
            Get
                Return m_Receipt_burden_check
            End Get
            Set(ByVal value As String)
                m_Receipt_burden_check = value
            End Set
        End Property
        ''' <summary>
        ''' 外来負担制限の有無
        ''' </summary>
        Public Property Outpatient_burden() As String
            Get
                Return m_Outpatient_burden
            End Get
            Set(ByVal value As String)
                m_Outpatient_burden = value
            End Set
        End Property
        ''' <summary>
        ''' 外来負担割合
        ''' </summary>
        Public Property Outpatient_cout_rate() As Integer
            Get
                Return m_Outpatient_cout_rate
            End Get
            Set(ByVal value As Integer)
                ' Stored as given, with no scaling or rounding, so the unit of the rate is set by
                ' whatever code assigns and reads it.
                m_Outpatient_cout_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 外来定額負担
        ''' </summary>
        Public Property Outpatient_cout_fix() As Integer
            Get
                Return m_Outpatient_cout_fix
            End Get
            Set(ByVal value As Integer)
                m_Outpatient_cout_fix = value
            End Set
        End Property
        ''' <summary>
        ''' 外来負担上限
        ''' </summary>
        Public Property Outpatient_cout_upper() As Integer
            Get
                Return m_Outpatient_cout_upper
            End Get
            Set(ByVal value As Integer)
                m_Outpatient_cout_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 外来日単位上限
        ''' </summary>
        Public Property Outpatient_day_upper() As Integer
            Get
                Return m_Outpatient_day_upper
            End Get
            Set(ByVal value As Integer)
                m_Outpatient_day_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 外来日単位回数
        ''' </summary>
        Public Property Outpatient_day_count() As Integer
            Get
                Return m_Outpatient_day_count
            End Get
            Set(ByVal value As Integer)
                m_Outpatient_day_count = value
            End Set
        End Property
        ''' <summary>
        ''' 外来月入院上限
        ''' </summary>
        Public Property Outpatient_month_in_upper() As Integer
            Get
                Return m_Outpatient_month_in_upper
            End Get
            Set(ByVal value As Integer)
                m_Outpatient_month_in_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 月外来月外上限
        ''' </summary>
        Public Property Outpatient_month_out_upper() As Integer
            Get
                Return m_Outpatient_month_out_upper
            End Get
            Set(ByVal value As Integer)
                m_Outpatient_month_out_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 外来月外回数
        ''' </summary>
        Public Property Outpatient_month_count() As Integer
            Get
                Return m_Outpatient_month_count
            End Get
            Set(ByVal value As Integer)
                m_Outpatient_month_count = value
            End Set
        End Property
        ''' <summary>
        ''' 外来薬剤負担制限有無
        ''' </summary>
        Public Property Outpatient_drug() As String
            Get
                Return m_Outpatient_drug
            End Get
            Set(ByVal value As String)
                m_Outpatient_drug = value
            End Set
        End Property
        ''' <summary>
        ''' 入院負担有無
        ''' </summary>
        Public Property Hosp_burden() As String
            Get
                Return m_Hosp_burden
            End Get
            Set(ByVal value As String)
                m_Hosp_burden = value
            End Set
        End Property
        ''' <summary>
        ''' 入院負担割合
        ''' </summary>
        Public Property Hosp_cout_rate() As Integer
            Get
                Return m_Hosp_cout_rate
            End Get
            Set(ByVal value As Integer)
                m_Hosp_cout_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 入院定額負担
        ''' </summary>
        Public Property Hosp_cout_fix() As Integer
            Get
                Return m_Hosp_cout_fix
            End Get
            Set(ByVal value As Integer)
                m_Hosp_cout_fix = value
            End Set
        End Property
        ''' <summary>
        ''' 入院月単位上限
        ''' </summary>
        Public Property Hosp_cout_upper() As Integer
            Get
                Return m_Hosp_cout_upper
            End Get
            Set(ByVal value As Integer)
                m_Hosp_cout_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 入院日単位上限
        ''' </summary>
        Public Property Hosp_day_upper() As Integer
            Get
                Return m_Hosp_day_upper
            End Get
            Set(ByVal value As Integer)
                m_Hosp_day_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 入院日単位回数
        ''' </summary>
        Public Property Hosp_day_count() As Integer
            Get
                Return m_Hosp_day_count
            End Get
            Set(ByVal value As Integer)
                m_Hosp_day_count = value
            End Set
        End Property
        ''' <summary>
        ''' 入院月単位上限
        ''' </summary>
        Public Property Hosp_month_upper() As Integer
            Get
                Return m_Hosp_month_upper
            End Get
            Set(ByVal value As Integer)
                m_Hosp_month_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 入院月単位回数
        ''' </summary>
        Public Property Hosp_month_count() As Integer
            Get
                Return m_Hosp_month_count
            End Get
            Set(ByVal value As Integer)
                m_Hosp_month_count = value
            End Set
        End Property
        ''' <summary>
        ''' 入院食事負担制限有無
        ''' </summary>
        Public Property Hosp_eat() As String
            Get
                Return m_Hosp_eat
            End Get
            Set(ByVal value As String)
                m_Hosp_eat = value
            End Set
        End Property
        ''' <summary>
        ''' 入院食事負担額
        ''' </summary>
        Public Property Hosp_eat_subsidy() As Integer
            Get
                Return m_Hosp_eat_subsidy
            End Get
            Set(ByVal value As Integer)
                m_Hosp_eat_subsidy = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 外来負担有無
        ''' </summary>
        Public Property F_outpatient_burden() As String
            Get
                ' Reads only the F_ field. There is no tier-selection logic in this class, so the
                ' caller decides which of the four blocks applies and reads that block's
                ' properties.
                Return m_F_outpatient_burden
            End Get
            Set(ByVal value As String)
                m_F_outpatient_burden = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 外来負担割合
        ''' </summary>
        Public Property F_outpatient_cout_rate() As Integer
            Get
                Return m_F_outpatient_cout_rate
            End Get
            Set(ByVal value As Integer)
                m_F_outpatient_cout_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 外来定額負担
        ''' </summary>
        Public Property F_outpatient_cout_fix() As Integer
            Get
                Return m_F_outpatient_cout_fix
            End Get
            Set(ByVal value As Integer)
                m_F_outpatient_cout_fix = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 外来負担上限
        ''' </summary>
        Public Property F_outpatient_cout_upper() As Integer
            Get
                Return m_F_outpatient_cout_upper
            End Get
            Set(ByVal value As Integer)
                m_F_outpatient_cout_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 外来日単位上限
        ''' </summary>
        Public Property F_outpatient_day_upper() As Integer
            Get
                Return m_F_outpatient_day_upper
            End Get
            Set(ByVal value As Integer)
                m_F_outpatient_day_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 外来日単位回数
        ''' </summary>
        Public Property F_outpatient_day_count() As Integer
            Get
                Return m_F_outpatient_day_count
            End Get
            Set(ByVal value As Integer)
                m_F_outpatient_day_count = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 外来月入院上限
        ''' </summary>
        Public Property F_outpatient_month_in_upper() As Integer
            Get
                Return m_F_outpatient_month_in_upper
            End Get
            Set(ByVal value As Integer)
                m_F_outpatient_month_in_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 月外来月上限
        ''' </summary>
        Public Property F_outpatient_month_out_upper() As Integer
            Get
                Return m_F_outpatient_month_out_upper
            End Get
            Set(ByVal value As Integer)
                m_F_outpatient_month_out_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 外来月回数
        ''' </summary>
        Public Property F_outpatient_month_count() As Integer
            Get
                Return m_F_outpatient_month_count
            End Get
            Set(ByVal value As Integer)
                m_F_outpatient_month_count = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 外来薬剤負担制限有無
        ''' </summary>
        Public Property F_outpatient_drug() As String
            Get
                Return m_F_outpatient_drug
            End Get
            Set(ByVal value As String)
                m_F_outpatient_drug = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院負担有無
        ''' </summary>
        Public Property F_hosp_burden() As String
            Get
                Return m_F_hosp_burden
            End Get
            Set(ByVal value As String)
                m_F_hosp_burden = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院負担割合
        ''' </summary>
        Public Property F_hosp_cout_rate() As Integer
            Get
                Return m_F_hosp_cout_rate
            End Get
            Set(ByVal value As Integer)
                m_F_hosp_cout_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院定額負担
        ''' </summary>
        Public Property F_hosp_cout_fix() As Integer
            Get
                Return m_F_hosp_cout_fix
            End Get
            Set(ByVal value As Integer)
                m_F_hosp_cout_fix = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院月単位上限
        ''' </summary>
        Public Property F_hosp_cout_upper() As Integer
            Get
                Return m_F_hosp_cout_upper
            End Get
            Set(ByVal value As Integer)
                m_F_hosp_cout_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院日単位上限
        ''' </summary>
        Public Property F_hosp_day_upper() As Integer
            Get
                Return m_F_hosp_day_upper
            End Get
            Set(ByVal value As Integer)
                m_F_hosp_day_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院日単位回数
        ''' </summary>
        Public Property F_hosp_day_count() As Integer
            Get
                Return m_F_hosp_day_count
            End Get
            Set(ByVal value As Integer)
                m_F_hosp_day_count = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院月単位上限
        ''' </summary>
        Public Property F_hosp_month_upper() As Integer
            Get
                Return m_F_hosp_month_upper
            End Get
            Set(ByVal value As Integer)
                m_F_hosp_month_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院月単位回数
        ''' </summary>
        Public Property F_hosp_month_count() As Integer
            Get
                Return m_F_hosp_month_count
            End Get
            Set(ByVal value As Integer)
                m_F_hosp_month_count = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院食事負担制限有無
        ''' </summary>
        Public Property F_hosp_eat() As String
            Get
                Return m_F_hosp_eat
            End Get
            Set(ByVal value As String)
                m_F_hosp_eat = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院食事負担額
        ''' </summary>
        Public Property F_hosp_eat_subsidy() As Integer
            Get
                Return m_F_hosp_eat_subsidy
            End Get
            Set(ByVal value As Integer)
                m_F_hosp_eat_subsidy = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 外来負担有無
        ''' </summary>
        Public Property Low_income_outpatient_burden() As String
            Get
                ' Like every Low_income_ property, this one reads only its own field. A
                ' Low_income_ value left at Nothing or 0 stays that way rather than borrowing from
                ' the base or F_ block.
                Return m_Low_income_outpatient_burden
            End Get
            Set(ByVal value As String)
                m_Low_income_outpatient_burden = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 外来負担割合
        ''' </summary>
        Public Property Low_income_outpatient_cout_rate() As Integer
            Get
                Return m_Low_income_outpatient_cout_rate
            End Get
            Set(ByVal value As Integer)
                m_Low_income_outpatient_cout_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 外来定額負担
        ''' </summary>
        Public Property Low_income_outpatient_cout_fix() As Integer
            Get
                Return m_Low_income_outpatient_cout_fix
            End Get
            Set(ByVal value As Integer)
                m_Low_income_outpatient_cout_fix = value
            End Set
        End Property
        ''' <summary>
        ''' 月負担上限
        ''' </summary>
        Public Property Low_income_outpatient_cout_upper() As Integer
            Get
                Return m_Low_income_outpatient_cout_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_income_outpatient_cout_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 外来日単位上限
        ''' </summary>
        Public Property Low_income_outpatient_day_upper() As Integer
            Get
                Return m_Low_income_outpatient_day_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_income_outpatient_day_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 外来日単位回数
        ''' </summary>
        Public Property Low_income_outpatient_day_count() As Integer
            Get
                Return m_Low_income_outpatient_day_count
            End Get
            Set(ByVal value As Integer)
                m_Low_income_outpatient_day_count = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 外来月入院上限
        ''' </summary>
        Public Property Low_income_outpatient_month_in_upper() As Integer
            Get
                Return m_Low_income_outpatient_month_in_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_income_outpatient_month_in_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 月外来月外上限
        ''' </summary>
        Public Property Low_income_outpatient_month_out_upper() As Integer
            Get
                Return m_Low_income_outpatient_month_out_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_income_outpatient_month_out_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 外来月外回数
        ''' </summary>
        Public Property Low_income_outpatient_month_count() As Integer
            Get
                Return m_Low_income_outpatient_month_count
            End Get
            Set(ByVal value As Integer)
                m_Low_income_outpatient_month_count = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 外来薬剤負担制限有無
        ''' </summary>
        Public Property Low_income_outpatient_drug() As String
            Get
                Return m_Low_income_outpatient_drug
            End Get
            Set(ByVal value As String)
                m_Low_income_outpatient_drug = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 入院負担有無
        ''' </summary>
        Public Property Low_income_hosp_burden() As String
            Get
                Return m_Low_income_hosp_burden
            End Get
            Set(ByVal value As String)
                m_Low_income_hosp_burden = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 入院負担割合
        ''' </summary>
        Public Property Low_income_hosp_cout_rate() As Integer
            Get
                Return m_Low_income_hosp_cout_rate
            End Get
            Set(ByVal value As Integer)
                m_Low_income_hosp_cout_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 入院定額負担
        ''' </summary>
        Public Property Low_income_hosp_cout_fix() As Integer
            Get
                Return m_Low_income_hosp_cout_fix
            End Get
            Set(ByVal value As Integer)
                m_Low_income_hosp_cout_fix = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 入院月単位上限
        ''' </summary>
        Public Property Low_income_hosp_cout_upper() As Integer
            Get
                Return m_Low_income_hosp_cout_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_income_hosp_cout_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 入院日単位上限
        ''' </summary>
        Public Property Low_income_hosp_day_upper() As Integer
            Get
                Return m_Low_income_hosp_day_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_income_hosp_day_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 入院日単位回数
        ''' </summary>
        Public Property Low_income_hosp_day_count() As Integer
            Get
                Return m_Low_income_hosp_day_count
            End Get
            Set(ByVal value As Integer)
                m_Low_income_hosp_day_count = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 入院月単位上限
        ''' </summary>
        Public Property Low_income_hosp_month_upper() As Integer
            Get
                Return m_Low_income_hosp_month_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_income_hosp_month_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 入院月単位回数
        ''' </summary>
        Public Property Low_income_hosp_month_count() As Integer
            Get
                Return m_Low_income_hosp_month_count
            End Get
            Set(ByVal value As Integer)
                m_Low_income_hosp_month_count = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 入院食事負担制限有無
        ''' </summary>
        Public Property Low_income_hosp_eat() As String
            Get
                Return m_Low_income_hosp_eat
            End Get
            Set(ByVal value As String)
                m_Low_income_hosp_eat = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得者 入院食事負担額
        ''' </summary>
        Public Property Low_income_hosp_eat_subsidy() As Integer
            Get
                Return m_Low_income_hosp_eat_subsidy
            End Get
            Set(ByVal value As Integer)
                m_Low_income_hosp_eat_subsidy = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 外来負担有無
        ''' </summary>
        Public Property Low_pensions_outpatient_burden() As String
            Get
                ' The Low_pensions_ block is read in the same isolated way as the other tiers, so
                ' filling this tier never alters the values of the Low_income_ tier above.
                Return m_Low_pensions_outpatient_burden
            End Get
            Set(ByVal value As String)
                m_Low_pensions_outpatient_burden = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 外来負担割合
        ''' </summary>
        Public Property Low_pensions_outpatient_cout_rate() As Integer
            Get
                Return m_Low_pensions_outpatient_cout_rate
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_outpatient_cout_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 外来定額負担
        ''' </summary>
        Public Property Low_pensions_outpatient_cout_fix() As Integer
            Get
                Return m_Low_pensions_outpatient_cout_fix
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_outpatient_cout_fix = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 外来負担上限
        ''' </summary>
        Public Property Low_pensions_outpatient_cout_upper() As Integer
            Get
                Return m_Low_pensions_outpatient_cout_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_outpatient_cout_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 外来日単位上限
        ''' </summary>
        Public Property Low_pensions_outpatient_day_upper() As Integer
            Get
                Return m_Low_pensions_outpatient_day_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_outpatient_day_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 外来日単位回数
        ''' </summary>
        Public Property Low_pensions_outpatient_day_count() As Integer
            Get
                Return m_Low_pensions_outpatient_day_count
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_outpatient_day_count = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 外来月入院上限
        ''' </summary>
        Public Property Low_pensions_outpatient_month_in_upper() As Integer
            Get
                Return m_Low_pensions_outpatient_month_in_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_outpatient_month_in_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 月外来月外上限
        ''' </summary>
        Public Property Low_pensions_outpatient_month_out_uppert() As Integer
            Get
                ' Returns the field with the trailing-t spelling; the property and field names
                ' match each other, so binding by this name reaches the right value.
                Return m_Low_pensions_outpatient_month_out_uppert
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_outpatient_month_out_uppert = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 外来月外回数
        ''' </summary>
        Public Property Low_pensions_outpatient_month_count() As Integer
            Get
                Return m_Low_pensions_outpatient_month_count
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_outpatient_month_count = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 外来薬剤負担制限有無
        ''' </summary>
        Public Property Low_pensions_outpatient_drug() As String
            Get
                Return m_Low_pensions_outpatient_drug
            End Get
            Set(ByVal value As String)
                m_Low_pensions_outpatient_drug = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 入院負担有無
        ''' </summary>
        Public Property Low_pensions_hosp_burden() As String
            Get
                Return m_Low_pensions_hosp_burden
            End Get
            Set(ByVal value As String)
                m_Low_pensions_hosp_burden = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 入院負担割合
        ''' </summary>
        Public Property Low_pensions_hosp_cout_rate() As Integer
            Get
                Return m_Low_pensions_hosp_cout_rate
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_hosp_cout_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 入院定額負担
        ''' </summary>
        Public Property Low_pensions_hosp_cout_fix() As Integer
            Get
                Return m_Low_pensions_hosp_cout_fix
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_hosp_cout_fix = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 入院月単位上限
        ''' </summary>
        Public Property Low_pensions_hosp_cout_upper() As Integer
            Get
                Return m_Low_pensions_hosp_cout_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_hosp_cout_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 入院日単位上限
        ''' </summary>
        Public Property Low_pensions_hosp_day_upper() As Integer
            Get
                Return m_Low_pensions_hosp_day_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_hosp_day_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 入院日単位回数
        ''' </summary>
        Public Property Low_pensions_hosp_day_count() As Integer
            Get
                Return m_Low_pensions_hosp_day_count
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_hosp_day_count = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 入院月単位上限
        ''' </summary>
        Public Property Low_pensions_hosp_month_upper() As Integer
            Get
                Return m_Low_pensions_hosp_month_upper
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_hosp_month_upper = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 入院月単位回数
        ''' </summary>
        Public Property Low_pensions_hosp_month_count() As Integer
            Get
                Return m_Low_pensions_hosp_month_count
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_hosp_month_count = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 入院食事負担制限有無
        ''' </summary>
        Public Property Low_pensions_hosp_eat() As String
            Get
                Return m_Low_pensions_hosp_eat
            End Get
            Set(ByVal value As String)
                m_Low_pensions_hosp_eat = value
            End Set
        End Property
        ''' <summary>
        ''' 低所得2者 入院食事負担額
        ''' </summary>
        Public Property Low_pensions_hosp_eat_subsidy() As Integer
            Get
                Return m_Low_pensions_hosp_eat_subsidy
            End Get
            Set(ByVal value As Integer)
                m_Low_pensions_hosp_eat_subsidy = value
            End Set
        End Property
        ''' <summary>
        ''' 都道府県区分
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Prefectures_kbn() As Integer
            Get
                ' A key part, marked like Insurance_no. Any Integer, including 0 or a negative
                ' number, comes back exactly as it was set.
                Return m_Prefectures_kbn
            End Get
            Set(ByVal value As Integer)
                m_Prefectures_kbn = value
            End Set
        End Property
        ''' <summary>
        ''' 公費負担者番号
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Public_money_area_kbn() As Integer
            Get
                Return m_Public_money_area_kbn
            End Get
            Set(ByVal value As Integer)
                ' Accepts 0, which is also the default, so an unassigned area value and a stored 0
                ' look identical to callers even though this is a key part.
                m_Public_money_area_kbn = value
            End Set
        End Property
        ''' <summary>
        ''' 削除フラグ
        ''' </summary>
        Public Property Hidden_flag() As Boolean
            Get
                Return m_Hidden_flag
            End Get
            Set(ByVal value As Boolean)
                ' Plain flag storage. Nothing in this class reads Hidden_flag, so a record flagged
                ' as hidden behaves like any other inside this object.
                m_Hidden_flag = value
            End Set
        End Property
        ''' <summary>
        ''' 削除日時(開始)
        ''' </summary>
        Public Property Start_date() As Date
            Get
                Return m_Start_date
            End Get
            Set(ByVal value As Date)
                ' Accepts any Date, including one later than End_date; nothing here compares the
                ' two.
                m_Start_date = value
            End Set
        End Property
        ''' <summary>
        ''' 削除日時(終了)
        ''' </summary>
        Public Property End_date() As Date
            Get
                Return m_End_date
            End Get
            Set(ByVal value As Date)
                m_End_date = value
            End Set
        End Property
        ''' <summary>
        ''' 使用開始フラグ
        ''' </summary>
        Public Property User_flg() As Boolean
            Get
                Return m_User_flg
            End Get
            Set(ByVal value As Boolean)
                m_User_flg = value
            End Set
        End Property
        ''' <summary>
        ''' 登録日時
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                ' Assigned only through this setter; nothing in the class fills it with the
                ' current time.
                m_Create_date = value
            End Set
        End Property
        ''' <summary>
        ''' 登録者
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                ' Ids are Integers, so an unset creator or updater reads as 0.
                m_Create_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property
        ''' <summary>
        ''' 更新者
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' データ状態[0:新規]を指定すること
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                ' Any DataState value can be assigned. The value does not change when other
                ' properties change; it moves only through this setter.
                m_Data_state = value
            End Set
        End Property

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' プロパティを全て初期化します(セットする値がない場合に使用します)
        ''' </summary>
        Public Sub New()
            ' The base constructor runs, then every field keeps its type default: Strings are
            ' Nothing, Integers 0, Dates Date.MinValue, Booleans False, and Data_state the enum's
            ' zero value.
            MyBase.New()
        End Sub
        ''' <summary>
        ''' One parameter per private field, in the same order and with the same types as the field
        ''' declarations above, including the trailing-t spelling of
        ''' low_pensions_outpatient_month_out_uppert. Many adjacent parameters share a type, so a
        ''' swapped pair still compiles; positional callers must follow this order exactly.
        ''' </summary>
        Public Sub New(ByVal insurance_no As String _
                       , ByVal application_start_date As Date _
                       , ByVal application_end_date As Date _
                       , ByVal payment As String _
                       , ByVal law_no As String _
                       , ByVal system_name As String _
                       , ByVal system_name_short As String _
                       , ByVal insurance_or_public As String _
                       , ByVal law_check As String _
                       , ByVal inspection_check As String _
                       , ByVal recipient_check As String _
                       , ByVal insurance_sub As String _
                       , ByVal insurance_no_limit1 As String _
                       , ByVal insurance_no_limit2 As String _
                       , ByVal insurance_no_limit3 As String _
                       , ByVal age_start As Integer _
                       , ByVal age_end As Integer _
                       , ByVal unit_price As Integer _
                       , ByVal receipt_request As String _
                       , ByVal receipt_1yen_view As String _
                       , ByVal receipt_burden_check As String _
                       , ByVal outpatient_burden As String _
                       , ByVal outpatient_cout_rate As Integer _
                       , ByVal outpatient_cout_fix As Integer _
                       , ByVal outpatient_cout_upper As Integer _
                       , ByVal outpatient_day_upper As Integer _
                       , ByVal outpatient_day_count As Integer _
                       , ByVal outpatient_month_in_upper As Integer _
                       , ByVal outpatient_month_out_upper As Integer _
                       , ByVal outpatient_month_count As Integer _
                       , ByVal outpatient_drug As String _
                       , ByVal hosp_burden As String _
                       , ByVal hosp_cout_rate As Integer _
                       , ByVal hosp_cout_fix As Integer _
                       , ByVal hosp_cout_upper As Integer _
                       , ByVal hosp_day_upper As Integer _
                       , ByVal hosp_day_count As Integer _
                       , ByVal hosp_month_upper As Integer _
                       , ByVal hosp_month_count As Integer _
                       , ByVal hosp_eat As String _
                       , ByVal hosp_eat_subsidy As Integer _
                       , ByVal f_outpatient_burden As String _
                       , ByVal f_outpatient_cout_rate As Integer _
                       , ByVal f_outpatient_cout_fix As Integer _
                       , ByVal f_outpatient_cout_upper As Integer _
                       , ByVal f_outpatient_day_upper As Integer _
                       , ByVal f_outpatient_day_count As Integer _
                       , ByVal f_outpatient_month_in_upper As Integer _
                       , ByVal f_outpatient_month_out_upper As Integer _
                       , ByVal f_outpatient_month_count As Integer _
                       , ByVal f_outpatient_drug As String _
                       , ByVal f_hosp_burden As String _
                       , ByVal f_hosp_cout_rate As Integer _
                       , ByVal f_hosp_cout_fix As Integer _
                       , ByVal f_hosp_cout_upper As Integer _
                       , ByVal f_hosp_day_upper As Integer _
                       , ByVal f_hosp_day_count As Integer _
                       , ByVal f_hosp_month_upper As Integer _
                       , ByVal f_hosp_month_count As Integer _
                       , ByVal f_hosp_eat As String _
                       , ByVal f_hosp_eat_subsidy As Integer _
                       , ByVal low_income_outpatient_burden As String _
                       , ByVal low_income_outpatient_cout_rate As Integer _
                       , ByVal low_income_outpatient_cout_fix As Integer _
                       , ByVal low_income_outpatient_cout_upper As Integer _
                       , ByVal low_income_outpatient_day_upper As Integer _
                       , ByVal low_income_outpatient_day_count As Integer _
                       , ByVal low_income_outpatient_month_in_upper As Integer _
                       , ByVal low_income_outpatient_month_out_upper As Integer _
                       , ByVal low_income_outpatient_month_count As Integer _
                       , ByVal low_income_outpatient_drug As String _
                       , ByVal low_income_hosp_burden As String _
                       , ByVal low_income_hosp_cout_rate As Integer _
                       , ByVal low_income_hosp_cout_fix As Integer _
                       , ByVal low_income_hosp_cout_upper As Integer _
                       , ByVal low_income_hosp_day_upper As Integer _
                       , ByVal low_income_hosp_day_count As Integer _
                       , ByVal low_income_hosp_month_upper As Integer _
                       , ByVal low_income_hosp_month_count As Integer _
                       , ByVal low_income_hosp_eat As String _
                       , ByVal low_income_hosp_eat_subsidy As Integer _
                       , ByVal low_pensions_outpatient_burden As String _
                       , ByVal low_pensions_outpatient_cout_rate As Integer _
                       , ByVal low_pensions_outpatient_cout_fix As Integer _
                       , ByVal low_pensions_outpatient_cout_upper As Integer _
                       , ByVal low_pensions_outpatient_day_upper As Integer _
                       , ByVal low_pensions_outpatient_day_count As Integer _
                       , ByVal low_pensions_outpatient_month_in_upper As Integer _
                       , ByVal low_pensions_outpatient_month_out_uppert As Integer _
                       , ByVal low_pensions_outpatient_month_count As Integer _
                       , ByVal low_pensions_outpatient_drug As String _
                       , ByVal low_pensions_hosp_burden As String _
                       , ByVal low_pensions_hosp_cout_rate As Integer _
                       , ByVal low_pensions_hosp_cout_fix As Integer _
                       , ByVal low_pensions_hosp_cout_upper As Integer _
                       , ByVal low_pensions_hosp_day_upper As Integer _
                       , ByVal low_pensions_hosp_day_count As Integer _
                       , ByVal low_pensions_hosp_month_upper As Integer _
                       , ByVal low_pensions_hosp_month_count As Integer _
                       , ByVal low_pensions_hosp_eat As String _
                       , ByVal low_pensions_hosp_eat_subsidy As Integer _
                       , ByVal prefectures_kbn As Integer _
                       , ByVal public_money_area_kbn As Integer _
                       , ByVal hidden_flag As Boolean _
                       , ByVal start_date As Date _
                       , ByVal end_date As Date _
                       , ByVal user_flg As Boolean _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As FENDAZA.Common.Enums.DataState)
            MyBase.New()
        End Sub

#End Region

#Region "テーブルプライマリ―キー"

        ''' <summary>
        ''' Every instance returns the constant 0, whatever its field values. The record's identity
        ''' is described instead by the DataObjectField key marks on Insurance_no,
        ''' Application_start_date, Payment, Prefectures_kbn and Public_money_area_kbn.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property

#End Region

    End Class

End Namespace
