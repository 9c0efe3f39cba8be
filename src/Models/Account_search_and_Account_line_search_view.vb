Namespace Models

    ''' <summary>
    ''' One record per sale line: the sale's totals and payment split, one line's item details, and
    ''' the patient's contact and health details side by side. Serializable lets instances be
    ''' serialized by field, and DataObject lets design-time data-source tools list the class. Each
    ''' public property carries a BusinessObjectProperty attribute with a number, a label and a
    ''' visibility value. The numbers run from 0 to 149 and none repeats in this class. A new column
    ''' needs a number that is still free.
    ''' </summary>
    <System.Serializable(), System.ComponentModel.DataObject()> _
    Public Class Account_search_and_Account_line_search_view
        Inherits FENDAZA.Common.Model

#Region "   プロパティ"
        ''' <summary>
        ''' Each private field below backs exactly one public property of the same name without the
        ''' m_ prefix. Binary serialization stores these fields, not the properties, so renaming or
        ''' retyping a field changes the serialized form.
        ''' </summary>
        Private m_Account_id As Integer
        Private m_Patient_id As Integer
        ''' <summary>
        ''' String fields start as Nothing, not as an empty string. Code that reads Medical_no or
        ''' Patient_name before any setter ran gets Nothing and must test for it before calling
        ''' string members such as Length or Trim.
        ''' </summary>
        Private m_Medical_no As String
        ''' <summary>
        ''' Holds the name exactly as supplied. The kana reading is a separate field,
        ''' m_Patient_name_kana, further down, and no code in this class keeps the two in step, so
        ''' changing one leaves the other as it was.
        ''' </summary>
        Private m_Patient_name As String
        ''' <summary>
        ''' Date is a value type, so an unset date here holds Date.MinValue rather than Nothing.
        ''' Assigning Nothing to a Date also gives Date.MinValue, so "no date" can only be
        ''' recognised by that value.
        ''' </summary>
        Private m_Pay_date As Date
        ''' <summary>
        ''' The time of payment is kept as text, separate from Pay_date. Nothing in this class
        ''' parses or checks it, so any string, including Nothing, is accepted.
        ''' </summary>
        Private m_Pay_time As String
        ''' <summary>
        ''' This is the first of three sale-level ID and name pairs: advertising medium, accounting
        ''' unit and discount. Each pair is two independent fields. Setting the ID does not look up
        ''' or clear the name, so a record can carry an ID of 0 next to a non-empty name.
        ''' </summary>
        Private m_Advertise_id As Integer
        Private m_Advertise_name As String
        ''' <summary>
        ''' The accounting unit pair works like the advertising pair. Accounting_unit_id (8) is
        ''' Hidden and Accounting_unit_name (9) is Show, and this class does no lookup between them.
        ''' </summary>
        Private m_Accounting_unit_id As Integer
        Private m_Accounting_unit_name As String
        ''' <summary>
        ''' This is the sale-level discount. The line-level Discount_rate and Discount_amount are
        ''' declared further down as separate fields. No code here derives a line discount from
        ''' Discount_id or checks the two against each other.
        ''' </summary>
        Private m_Discount_id As Integer
        Private m_Discount_name As String
        ''' <summary>
        ''' Money amounts are Decimal, so sums and differences of yen amounts stay exact and don't
        ''' pick up binary rounding. An unset amount reads as 0, the same as a real zero amount.
        ''' </summary>
        Private m_Amount_total_at As Decimal
        ''' <summary>
        ''' Backs Amount_total_tax, the consumption tax of the sale (column 13). It sits between the
        ''' amount before tax (12) and the total (14), but no setter adds the first two to fill the
        ''' third.
        ''' </summary>
        Private m_Amount_total_tax As Decimal
        Private m_Amount_total As Decimal
        ''' <summary>
        ''' This starts the second set of three sale totals, the _true ones. A record can hold, for
        ''' example, Amount_total 11000 and Amount_total_true 0 at once, because each of the six
        ''' amount fields is written only by its own setter.
        ''' </summary>
        Private m_Amount_total_at_true As Decimal
        Private m_Amount_total_tax_true As Decimal
        Private m_Amount_total_true As Decimal
        ''' <summary>
        ''' This sale-level course balance repeats on every line record of the same sale, like the
        ''' other fields above the line section.
        ''' </summary>
        Private m_Course_balance_total As Decimal
        ''' <summary>
        ''' Backs Amount_deposit, column 19. Its label is the total of advance payments. The deposit
        ''' amounts actually applied are split by payment method into the three
        ''' m_Amount_deposit_appropriation fields below.
        ''' </summary>
        Private m_Amount_deposit As Decimal
        ''' <summary>
        ''' Backs Amount_receipt_uncollect (20), the amount received against earlier uncollected
        ''' money. It is independent of m_Amount_uncollect, the uncollected amount of this sale,
        ''' declared further down.
        ''' </summary>
        Private m_Amount_receipt_uncollect As Decimal
        ''' <summary>
        ''' Backs Amount_add_tax (21), labelled as additional consumption tax. It is stored beside
        ''' the tax of the sale (13) and the booked tax (16), and none of the three is computed from
        ''' the others.
        ''' </summary>
        Private m_Amount_add_tax As Decimal
        ''' <summary>
        ''' Backs Amount_receipt_all (22), the total received. No setter checks it against the
        ''' per-method amounts that follow. Cash 3000 and bank 2000 can sit next to a total of 0 if
        ''' that is what was assigned.
        ''' </summary>
        Private m_Amount_receipt_all As Decimal
        ''' <summary>
        ''' Cash, points, bank transfer and card each have their own field. The three deposit
        ''' appropriation fields add a second split of advance money by cash, bank and card.
        ''' </summary>
        Private m_Amount_cash As Decimal
        Private m_Amount_point_appropriation As Decimal
        Private m_Amount_bank As Decimal
        ''' <summary>
        ''' These three fields carry advance-payment money applied to the sale, split into cash
        ''' (26), bank transfer (27) and card (28). Their sum is not stored anywhere in this class.
        ''' Code that needs it must add the three properties itself.
        ''' </summary>
        Private m_Amount_deposit_appropriation_cash As Decimal
        Private m_Amount_deposit_appropriation_bank As Decimal
        Private m_Amount_deposit_appropriation_card As Decimal
        ''' <summary>
        ''' Backs Amount_card_total (29), the card payment total. It is a separate value from
        ''' m_Amount_deposit_appropriation_card, so card money applied from an advance payment and
        ''' card money paid now are two columns.
        ''' </summary>
        Private m_Amount_card_total As Decimal
        ''' <summary>
        ''' Like the other dates, this reads as Date.MinValue when the sale has no expected payment
        ''' date for an uncollected amount.
        ''' </summary>
        Private m_Uncollect_payment_date As Date
        ''' <summary>
        ''' Backs Amount_uncollect (31). A non-zero value here does not require
        ''' Uncollect_payment_date to be set, since neither setter looks at the other field.
        ''' </summary>
        Private m_Amount_uncollect As Decimal
        ''' <summary>
        ''' Backs Amount_pay_all (32), the payment total. Like the other totals it is stored rather
        ''' than summed, so it reflects whatever figure filled the record.
        ''' </summary>
        Private m_Amount_pay_all As Decimal
        ''' <summary>
        ''' Boolean flags default to False, so an unset flag and a flag that was explicitly cleared
        ''' can't be told apart.
        ''' </summary>
        Private m_Point_add_flag As Boolean
        ''' <summary>
        ''' These three point flags (33 to 35) are sale-level and Show. They are separate from the
        ''' line-level m_Point_flag further down, which is Hidden, and nothing links the two levels.
        ''' </summary>
        Private m_Introduce_point_flag As Boolean
        Private m_Birthmonth_point_flag As Boolean
        ''' <summary>
        ''' Backs Tempreg_flag (36), labelled as temporary registration. It sits among the sale
        ''' columns and is marked Show, not PatientBasic or PatientDetail.
        ''' </summary>
        Private m_Tempreg_flag As Boolean
        ''' <summary>
        ''' Backs Print_receipt_flag (37), labelled as receipt-issued. It is a plain Boolean, so it
        ''' records only issued or not, with no count or date of issue.
        ''' </summary>
        Private m_Print_receipt_flag As Boolean
        ''' <summary>
        ''' Backs Remarks (38), the last sale-level column before the patient columns start at 39.
        ''' As a String it may be Nothing as well as empty.
        ''' </summary>
        Private m_Remarks As String
        Private m_Patient_name_kana As String
        Private m_Marriage_flag As Boolean
        ''' <summary>
        ''' The name fields are independent strings. Birth_name (41) and Receipt_name (42) are not
        ''' filled from Patient_name, and Marriage_flag (40) does not control whether Birth_name
        ''' holds a value.
        ''' </summary>
        Private m_Birth_name As String
        Private m_Receipt_name As String
        ''' <summary>
        ''' Enum fields default to the underlying value 0 when never assigned, whether or not the
        ''' enum declares a member for 0.
        ''' </summary>
        Private m_Sex_kbn As FENDAZA.Common.Enums.Sex
        ''' <summary>
        ''' An unset birth date reads as Date.MinValue. Any age derived from it by a caller would be
        ''' wrong for such a record, and Age does not help, because it is stored on its own.
        ''' </summary>
        Private m_Birth_date As Date
        ''' <summary>
        ''' Age is stored as given, next to Birth_date. No setter here recomputes one from the
        ''' other, so the two can disagree if they are filled separately.
        ''' </summary>
        Private m_Age As Integer
        ''' <summary>
        ''' Each phone number has its own contactable flag (home 46/47, mobile 48/49, fax 50/51).
        ''' The flag is False by default, so a number with no explicit permission set reads as not
        ''' contactable.
        ''' </summary>
        Private m_Home_phone As String
        Private m_Contactable_home_phone_flag As Boolean
        Private m_Mobile_phone As String
        Private m_Contactable_mobile_phone_flag As Boolean
        Private m_Fax As String
        Private m_Contactable_fax_flag As Boolean
        ''' <summary>
        ''' Backs Call_by_kbn (52), with the free-text note m_Call_by_memo beside it. The enum and
        ''' the memo are stored separately, so a memo can exist whatever enum value is held.
        ''' </summary>
        Private m_Call_by_kbn As FENDAZA.Common.Enums.CallBy
        Private m_Call_by_memo As String
        ''' <summary>
        ''' Each mail address has its own allowed flag (personal 54/55, mobile 56/57). The flags
        ''' default to False, and nothing here checks that an address exists when its flag is True.
        ''' </summary>
        Private m_Mail_personal As String
        Private m_Mail_personal_allowed_flag As Boolean
        Private m_Mail_mobile As String
        Private m_Mail_mobile_allowed_flag As Boolean
        ''' <summary>
        ''' The home address is split into postal code (58), two address lines (59, 60) and a
        ''' direct-mail flag (61). All four are PatientBasic, while the matching fields for the
        ''' other address are PatientDetail.
        ''' </summary>
        Private m_Zip_code_home As String
        Private m_Address_home1 As String
        Private m_Address_home2 As String
        Private m_Dm_home_flag As Boolean
        ''' <summary>
        ''' The second address block (62 to 66) mirrors the home block with a name of its own. It
        ''' has its own direct-mail flag, so mail permission is kept per address.
        ''' </summary>
        Private m_Other_name As String
        Private m_Zip_code_other As String
        Private m_Address_other1 As String
        Private m_Address_other2 As String
        Private m_Dm_other_flag As Boolean
        ''' <summary>
        ''' Backs First_visit_date (67), PatientDetail. An unset value is Date.MinValue, the same as
        ''' for the other dates, so it can't be told apart from a missing date by type alone.
        ''' </summary>
        Private m_First_visit_date As Date
        ''' <summary>
        ''' Backs Precautions (68). Among the nearby patient columns it is PatientBasic, while
        ''' Occupation_name (69) next to it is PatientDetail.
        ''' </summary>
        Private m_Precautions As String
        Private m_Occupation_name As String
        ''' <summary>
        ''' Death_flag and Death_date are independent fields. Clearing the flag leaves the date as
        ''' it was, and the date stays Date.MinValue unless it is set.
        ''' </summary>
        Private m_Death_flag As Boolean
        Private m_Death_date As Date
        ''' <summary>
        ''' Backs Point_member_flag (72). It is separate from the three sale-level point flags and
        ''' from the line-level Point_flag, and no setter makes any of them depend on it.
        ''' </summary>
        Private m_Point_member_flag As Boolean
        Private m_Introduce_name As String
        ''' <summary>
        ''' The three numbered fields Special_name1 to Special_name3 (74 to 76) are fixed slots. A
        ''' fourth value has nowhere to go without a new field, property and a free attribute
        ''' number.
        ''' </summary>
        Private m_Special_name1 As String
        Private m_Special_name2 As String
        Private m_Special_name3 As String
        ''' <summary>
        ''' Height and weight are Decimal and read 0 when unset. A real measurement of 0 can't be
        ''' told apart from a missing one.
        ''' </summary>
        Private m_Height As Decimal
        Private m_Weight As Decimal
        ''' <summary>
        ''' Both blood group fields are enums. If neither is set, each reads as the underlying value
        ''' 0 of its own enum type.
        ''' </summary>
        Private m_Blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway
        Private m_Blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway
        ''' <summary>
        ''' Smoking and drinking each pair a flag with a free-text detail (81/82, 83/84). The detail
        ''' can be filled while the flag is False, since the fields are set separately.
        ''' </summary>
        Private m_Smoking_flag As Boolean
        Private m_Smoking_detail As String
        Private m_Drinking_flag As Boolean
        Private m_Drinking_detail As String
        ''' <summary>
        ''' Infections (85 to 87) and allergies (88 to 90) use three fixed slots each, with a single
        ''' shared remarks field (91).
        ''' </summary>
        Private m_Infection_name1 As String
        Private m_Infection_name2 As String
        Private m_Infection_name3 As String
        Private m_Allergy_name1 As String
        Private m_Allergy_name2 As String
        Private m_Allergy_name3 As String
        Private m_Infection_remarks As String
        Private m_Medical_history As String
        ''' <summary>
        ''' Other-clinic history is stored as two pairs of time and content strings (93 to 96). The
        ''' time is text, not a Date, so it is not parsed or compared as a date here.
        ''' </summary>
        Private m_Other_clinic_time_1 As String
        Private m_Other_clinic_content_1 As String
        Private m_Other_clinic_time_2 As String
        Private m_Other_clinic_content_2 As String
        ''' <summary>
        ''' These staff job and name pairs (97 to 100) belong to the patient section. They are
        ''' distinct from the sale line's Staff_id, Staff2_id, Staff_name and Staff2_name declared
        ''' later.
        ''' </summary>
        Private m_Staff_job_name1 As String
        Private m_Staff_name1 As String
        Private m_Staff_job_name2 As String
        Private m_Staff_name2 As String
        ''' <summary>
        ''' Backs Reception_date (101). It is one of the few PatientBasic dates, and it is a full
        ''' Date, so any time of day is held in the same value.
        ''' </summary>
        Private m_Reception_date As Date
        ''' <summary>
        ''' Integer ID fields read 0 when unset, so a patient with no app registration and one whose
        ''' ID is 0 look the same here.
        ''' </summary>
        Private m_Patient_pconnect_id As Integer
        Private m_Patient_pconnect_create_date As Date
        ''' <summary>
        ''' Foreigner_flag (104) and Monitor_flag (105) are the last patient columns. Column 106
        ''' starts the hidden bookkeeping columns.
        ''' </summary>
        Private m_Foreigner_flag As Boolean
        Private m_Monitor_flag As Boolean
        ''' <summary>
        ''' The fields from Base_id to Data_state are the record's bookkeeping columns. Their
        ''' properties are grouped in a region of their own and all marked Hidden.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' The create and update fields are recorded as stored values. No code here stamps the
        ''' current time or user when a setter runs.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As FENDAZA.Common.Enums.DataState
        ''' <summary>
        ''' From here on the fields describe the single sale line that this record carries. The
        ''' fields above describe the whole sale and the patient, and they repeat on every line of
        ''' the same sale.
        ''' </summary>
        Private m_Account_line_id As Integer
        Private m_Account_item_kbn As FENDAZA.Common.Enums.AccountItemKbn
        ''' <summary>
        ''' The line item kinds each have an ID field. Treatment, goods and actions also have a name
        ''' field, but the course has only m_Course_id, with no course name field in this record.
        ''' </summary>
        Private m_Treatment_id As Integer
        Private m_Treatment_name As String
        Private m_Course_id As Integer
        Private m_Goods_id As Integer
        Private m_Goods_name As String
        ''' <summary>
        ''' Backs Actions_id (119). Its name partner m_Actions_name backs column 120, which is Show.
        ''' </summary>
        Private m_Actions_id As Integer
        Private m_Actions_name As String
        ''' <summary>
        ''' Quantity is Decimal, so fractional quantities pass through unchanged.
        ''' </summary>
        Private m_Quantity As Decimal
        ''' <summary>
        ''' Staff_id (122) is the first staff member on the line. Its name is in m_Staff_name (124),
        ''' which is Show, while the second staff member's ID and name are both Hidden.
        ''' </summary>
        Private m_Staff_id As Integer
        Private m_Staff2_id As Integer
        Private m_Staff_name As String
        Private m_Staff2_name As String
        ''' <summary>
        ''' The line amounts are Amount_before (126), Discount_rate (127), Discount_amount (128) and
        ''' Amount (129). Each is stored alone, so a record with Amount_before 5000 and
        ''' Discount_rate 10 keeps whatever Discount_amount and Amount were assigned, consistent or
        ''' not.
        ''' </summary>
        Private m_Amount_before As Decimal
        Private m_Discount_rate As Decimal
        Private m_Discount_amount As Decimal
        Private m_Amount As Decimal
        ''' <summary>
        ''' Backs No_tax_flag (130), labelled tax-exempt. It applies to the single line in this
        ''' record. The sale-level tax totals above are separate stored values that this flag does
        ''' not change.
        ''' </summary>
        Private m_No_tax_flag As Boolean
        Private m_Amount_true As Decimal
        Private m_Course_balance As Decimal
        ''' <summary>
        ''' Backs Course_account_kbn (133), labelled course sale. An unset record reads the enum's 0
        ''' value.
        ''' </summary>
        Private m_Course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn
        ''' <summary>
        ''' Backs Point_flag (134), whose label marks the goods as point-eligible. It is Hidden,
        ''' unlike the sale-level point flags, which are Show.
        ''' </summary>
        Private m_Point_flag As Boolean
        ''' <summary>
        ''' Backs Reservation_line_id (135), Hidden. A line with no reservation reads 0 here, the
        ''' same as an ID of 0.
        ''' </summary>
        Private m_Reservation_line_id As Integer
        ''' <summary>
        ''' The two analysis item slots are fixed at two. Each is an ID and name pair that is stored
        ''' independently, without lookup.
        ''' </summary>
        Private m_Analysis_item_id1 As Integer
        Private m_Analysis_item_name1 As String
        Private m_Analysis_item_id2 As Integer
        Private m_Analysis_item_name2 As String

        ''' <summary>
        ''' These ten name fields are declared after all the others. Their properties sit next to
        ''' Treatment_name and Goods_name, but their attribute numbers are 140 to 149, above every
        ''' other column.
        ''' </summary>
        Private m_Treatment_p1_name As String
        Private m_Treatment_p2_name As String
        Private m_Treatment_p3_name As String
        Private m_Treatment_p4_name As String
        Private m_Treatment_p5_name As String
        Private m_Goods_p1_name As String
        Private m_Goods_p2_name As String
        Private m_Goods_p3_name As String
        Private m_Goods_p4_name As String
        Private m_Goods_p5_name As String


#End Region

#Region "   Propertyプロパティ"
        ''' <summary>
        ''' DataObjectField(True, True, False) marks Account_id as primary key, as identity and as
        ''' not nullable for data-binding tools. It takes number 0, the lowest in the class. Rows
        ''' for different lines of one sale carry the same Account_id, so Account_line_id is what
        ''' separates them.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False), _
        BusinessObjectProperty(0, "売上ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Account_id() As Integer
            Get
                Return m_Account_id
            End Get
            Set(ByVal Value As Integer)
                m_Account_id = Value
            End Set
        End Property
        ''' <summary>
        ''' ID columns are marked Hidden and the matching name columns are marked Show, for example
        ''' Advertise_id (6) with Advertise_name (7). Patient_id is the exception: it stays hidden,
        ''' and Medical_no and Patient_name are shown instead.
        ''' </summary>
        <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 2 is marked Show. Together with Patient_name (3), it is the only patient
        ''' identification marked Show among the sale columns, since Patient_id (1) is Hidden.
        ''' </summary>
        <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String
            Get
                Return m_Medical_no
            End Get
            Set(ByVal Value As String)
                m_Medical_no = Value
            End Set
        End Property
        <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String
            Get
                Return m_Patient_name
            End Get
            Set(ByVal Value As String)
                m_Patient_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Pay_date is a Date and holds Date.MinValue when unset. Pay_time is kept apart as text.
        ''' </summary>
        <BusinessObjectProperty(4, "支払日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Pay_date() As Date
            Get
                Return m_Pay_date
            End Get
            Set(ByVal Value As Date)
                m_Pay_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 5 is a String, so values such as times are kept exactly as given, with no format
        ''' check. Sorting on it compares text, not times.
        ''' </summary>
        <BusinessObjectProperty(5, "支払時間", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Pay_time() As String
            Get
                Return m_Pay_time
            End Get
            Set(ByVal Value As String)
                m_Pay_time = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 6 is Hidden. Its name partner Advertise_name (7) is Show.
        ''' </summary>
        <BusinessObjectProperty(6, "広告媒体ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Advertise_id() As Integer
            Get
                Return m_Advertise_id
            End Get
            Set(ByVal Value As Integer)
                m_Advertise_id = Value
            End Set
        End Property
        <BusinessObjectProperty(7, "広告媒体", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Advertise_name() As String
            Get
                Return m_Advertise_name
            End Get
            Set(ByVal Value As String)
                m_Advertise_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 8 is Hidden and column 9 is Show, the same ID and name pattern as the advertising
        ''' pair.
        ''' </summary>
        <BusinessObjectProperty(8, "会計単位ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Accounting_unit_id() As Integer
            Get
                Return m_Accounting_unit_id
            End Get
            Set(ByVal Value As Integer)
                m_Accounting_unit_id = Value
            End Set
        End Property
        <BusinessObjectProperty(9, "会計単位", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Accounting_unit_name() As String
            Get
                Return m_Accounting_unit_name
            End Get
            Set(ByVal Value As String)
                m_Accounting_unit_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 10 is the sale-level discount ID. It is Hidden, and the name in column 11 is
        ''' Show.
        ''' </summary>
        <BusinessObjectProperty(10, "割引きID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Discount_id() As Integer
            Get
                Return m_Discount_id
            End Get
            Set(ByVal Value As Integer)
                m_Discount_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 11 holds the sale-level discount name. The line-level discount figures are
        ''' columns 127 and 128.
        ''' </summary>
        <BusinessObjectProperty(11, "割引き", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Discount_name() As String
            Get
                Return m_Discount_name
            End Get
            Set(ByVal Value As String)
                m_Discount_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 12 to 14 hold the sale's amount before tax, the tax, and the total. Columns 15
        ''' to 17 hold the same three with the _true suffix and the 計上 labels. The two sets are
        ''' stored separately, and nothing here derives one set from the other.
        ''' </summary>
        <BusinessObjectProperty(12, "税別金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_total_at() As Decimal
            Get
                Return m_Amount_total_at
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_total_at = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 13, consumption tax. It is stored separately from column 21, additional tax, and
        ''' column 16, booked tax.
        ''' </summary>
        <BusinessObjectProperty(13, "消費税額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_total_tax() As Decimal
            Get
                Return m_Amount_total_tax
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_total_tax = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 14 is labelled as the sales amount. As with the other totals, the value is
        ''' whatever the setter last received.
        ''' </summary>
        <BusinessObjectProperty(14, "売上金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_total() As Decimal
            Get
                Return m_Amount_total
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_total = Value
            End Set
        End Property
        ''' <summary>
        ''' The _true counterpart of Amount_total_at. It is a separate field that no code here fills
        ''' from Amount_total_at.
        ''' </summary>
        <BusinessObjectProperty(15, "計上税別金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_total_at_true() As Decimal
            Get
                Return m_Amount_total_at_true
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_total_at_true = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 16 is the booked tax. It is independent of Amount_total_tax (13), so the two can
        ''' hold different numbers.
        ''' </summary>
        <BusinessObjectProperty(16, "計上消費税額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_total_tax_true() As Decimal
            Get
                Return m_Amount_total_tax_true
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_total_tax_true = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 17's label marks it as the booked sales total. Its line-level counterpart is
        ''' Amount_true (131).
        ''' </summary>
        <BusinessObjectProperty(17, "計上売上金額（合計）", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_total_true() As Decimal
            Get
                Return m_Amount_total_true
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_total_true = Value
            End Set
        End Property
        ''' <summary>
        ''' This is a total at sale level. The per-line figure is Course_balance (132). This class
        ''' keeps no link between the two.
        ''' </summary>
        <BusinessObjectProperty(18, "コース残高総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Course_balance_total() As Decimal
            Get
                Return m_Course_balance_total
            End Get
            Set(ByVal Value As Decimal)
                m_Course_balance_total = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 19 is the total of advance payments. The applied parts are in columns 26 to 28.
        ''' </summary>
        <BusinessObjectProperty(19, "前受金総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_deposit() As Decimal
            Get
                Return m_Amount_deposit
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_deposit = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 20 holds money received against earlier uncollected amounts. It is not the same
        ''' value as Amount_uncollect (31).
        ''' </summary>
        <BusinessObjectProperty(20, "未収金受取額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_receipt_uncollect() As Decimal
            Get
                Return m_Amount_receipt_uncollect
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_receipt_uncollect = Value
            End Set
        End Property
        <BusinessObjectProperty(21, "追加消費税額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_add_tax() As Decimal
            Get
                Return m_Amount_add_tax
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_add_tax = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 22, the total received. No setter recomputes it from columns 23 to 29.
        ''' </summary>
        <BusinessObjectProperty(22, "総受取金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_receipt_all() As Decimal
            Get
                Return m_Amount_receipt_all
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_receipt_all = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 23, cash received. It is one of the per-method amounts, with points (24), bank
        ''' transfer (25) and card (29).
        ''' </summary>
        <BusinessObjectProperty(23, "現金受取額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_cash() As Decimal
            Get
                Return m_Amount_cash
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_cash = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 24 holds the amount covered by points, in the same Decimal money form as the cash
        ''' amounts.
        ''' </summary>
        <BusinessObjectProperty(24, "ポイント充当額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_point_appropriation() As Decimal
            Get
                Return m_Amount_point_appropriation
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_point_appropriation = Value
            End Set
        End Property

        ''' <summary>
        ''' Column 25, money received by bank transfer.
        ''' </summary>
        <BusinessObjectProperty(25, "振込入金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_bank() As Decimal
            Get
                Return m_Amount_bank
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_bank = Value
            End Set
        End Property


        ''' <summary>
        ''' Column 26 holds the cash part of advance money applied to this sale. Columns 27 and 28
        ''' hold the bank and card parts.
        ''' </summary>
        <BusinessObjectProperty(26, "前受金充当現金総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Amount_deposit_appropriation_cash() As Decimal
            Get
                Return m_Amount_deposit_appropriation_cash
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_deposit_appropriation_cash = Value
            End Set
        End Property
        <BusinessObjectProperty(27, "前受金充当振込総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
         Public Property Amount_deposit_appropriation_bank() As Decimal
            Get
                Return m_Amount_deposit_appropriation_bank
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_deposit_appropriation_bank = Value
            End Set
        End Property
        <BusinessObjectProperty(28, "前受金充当カード総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_deposit_appropriation_card() As Decimal
            Get
                Return m_Amount_deposit_appropriation_card
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_deposit_appropriation_card = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 29, card payment total. It does not include Amount_deposit_appropriation_card
        ''' (28), which is a separate column.
        ''' </summary>
        <BusinessObjectProperty(29, "カード支払総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Amount_card_total() As Decimal
            Get
                Return m_Amount_card_total
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_card_total = Value
            End Set
        End Property

        ''' <summary>
        ''' This reads as Date.MinValue when no expected date was set, even if Amount_uncollect is
        ''' non-zero.
        ''' </summary>
        <BusinessObjectProperty(30, "未収金入金予定日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Uncollect_payment_date() As Date
            Get
                Return m_Uncollect_payment_date
            End Get
            Set(ByVal Value As Date)
                m_Uncollect_payment_date = Value
            End Set
        End Property


        ''' <summary>
        ''' Column 31, the uncollected amount of this sale. It is paired in meaning with the
        ''' expected date in column 30.
        ''' </summary>
        <BusinessObjectProperty(31, "未収金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_uncollect() As Decimal
            Get
                Return m_Amount_uncollect
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_uncollect = Value
            End Set
        End Property

        ''' <summary>
        ''' Column 32, the payment total, is the last sale-level amount column.
        ''' </summary>
        <BusinessObjectProperty(32, "支払総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_pay_all() As Decimal
            Get
                Return m_Amount_pay_all
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_pay_all = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 33 to 35 are sale-level point flags, all Show, each set on its own.
        ''' </summary>
        <BusinessObjectProperty(33, "ポイント加算", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Point_add_flag() As Boolean
            Get
                Return m_Point_add_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Point_add_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(34, "紹介ポイント", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Introduce_point_flag() As Boolean
            Get
                Return m_Introduce_point_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Introduce_point_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(35, "誕生月ポイント", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Birthmonth_point_flag() As Boolean
            Get
                Return m_Birthmonth_point_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Birthmonth_point_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(36, "仮登録", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Tempreg_flag() As Boolean
            Get
                Return m_Tempreg_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Tempreg_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 37 is Show and holds only whether a receipt was issued.
        ''' </summary>
        <BusinessObjectProperty(37, "領収書発行済フラグ", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Print_receipt_flag() As Boolean
            Get
                Return m_Print_receipt_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Print_receipt_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(38, "備考", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal Value As String)
                m_Remarks = Value
            End Set
        End Property
        ''' <summary>
        ''' From column 39 on, the patient columns are marked PatientBasic or PatientDetail instead
        ''' of Show or Hidden. This sorts them into two groups apart from the sale columns, which
        ''' use Show or Hidden.
        ''' </summary>
        <BusinessObjectProperty(39, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Patient_name_kana() As String
            Get
                Return m_Patient_name_kana
            End Get
            Set(ByVal Value As String)
                m_Patient_name_kana = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 40, PatientDetail. Setting it does not touch Birth_name (41).
        ''' </summary>
        <BusinessObjectProperty(40, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Marriage_flag() As Boolean
            Get
                Return m_Marriage_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Marriage_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(41, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Birth_name() As String
            Get
                Return m_Birth_name
            End Get
            Set(ByVal Value As String)
                m_Birth_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 42 is the name to print on receipts. It is a separate string and is not defaulted
        ''' from Patient_name.
        ''' </summary>
        <BusinessObjectProperty(42, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Receipt_name() As String
            Get
                Return m_Receipt_name
            End Get
            Set(ByVal Value As String)
                m_Receipt_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 43 is an enum, so a record with no sex set reads the underlying value 0.
        ''' </summary>
        <BusinessObjectProperty(43, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Sex_kbn() As FENDAZA.Common.Enums.Sex
            Get
                Return m_Sex_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.Sex)
                m_Sex_kbn = Value
            End Set
        End Property
        <BusinessObjectProperty(44, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Birth_date() As Date
            Get
                Return m_Birth_date
            End Get
            Set(ByVal Value As Date)
                m_Birth_date = Value
            End Set
        End Property
        ''' <summary>
        ''' This is a stored number, not one calculated from Birth_date, so it reflects whatever
        ''' value was supplied when the record was filled.
        ''' </summary>
        <BusinessObjectProperty(45, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Age() As Integer
            Get
                Return m_Age
            End Get
            Set(ByVal Value As Integer)
                m_Age = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 46 to 49 are PatientBasic, while the fax pair (50, 51) is PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(46, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Home_phone() As String
            Get
                Return m_Home_phone
            End Get
            Set(ByVal Value As String)
                m_Home_phone = Value
            End Set
        End Property
        <BusinessObjectProperty(47, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                Return m_Contactable_home_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_home_phone_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(48, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Mobile_phone() As String
            Get
                Return m_Mobile_phone
            End Get
            Set(ByVal Value As String)
                m_Mobile_phone = Value
            End Set
        End Property
        <BusinessObjectProperty(49, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return m_Contactable_mobile_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_mobile_phone_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(50, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Fax() As String
            Get
                Return m_Fax
            End Get
            Set(ByVal Value As String)
                m_Fax = Value
            End Set
        End Property
        <BusinessObjectProperty(51, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return m_Contactable_fax_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_fax_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 52, the call method, is an enum. The free-text note is column 53.
        ''' </summary>
        <BusinessObjectProperty(52, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_kbn() As FENDAZA.Common.Enums.CallBy
            Get
                Return m_Call_by_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.CallBy)
                m_Call_by_kbn = Value
            End Set
        End Property
        <BusinessObjectProperty(53, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_memo() As String
            Get
                Return m_Call_by_memo
            End Get
            Set(ByVal Value As String)
                m_Call_by_memo = Value
            End Set
        End Property
        <BusinessObjectProperty(54, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal() As String
            Get
                Return m_Mail_personal
            End Get
            Set(ByVal Value As String)
                m_Mail_personal = Value
            End Set
        End Property
        <BusinessObjectProperty(55, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return m_Mail_personal_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Mail_personal_allowed_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(56, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile() As String
            Get
                Return m_Mail_mobile
            End Get
            Set(ByVal Value As String)
                m_Mail_mobile = Value
            End Set
        End Property
        <BusinessObjectProperty(57, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return m_Mail_mobile_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Mail_mobile_allowed_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 58 to 61 form the home address, all PatientBasic.
        ''' </summary>
        <BusinessObjectProperty(58, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Zip_code_home() As String
            Get
                Return m_Zip_code_home
            End Get
            Set(ByVal Value As String)
                m_Zip_code_home = Value
            End Set
        End Property
        <BusinessObjectProperty(59, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home1() As String
            Get
                Return m_Address_home1
            End Get
            Set(ByVal Value As String)
                m_Address_home1 = Value
            End Set
        End Property
        <BusinessObjectProperty(60, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home2() As String
            Get
                Return m_Address_home2
            End Get
            Set(ByVal Value As String)
                m_Address_home2 = Value
            End Set
        End Property
        <BusinessObjectProperty(61, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Dm_home_flag() As Boolean
            Get
                Return m_Dm_home_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Dm_home_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 62 to 66 form the second address block, all PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(62, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_name() As String
            Get
                Return m_Other_name
            End Get
            Set(ByVal Value As String)
                m_Other_name = Value
            End Set
        End Property
        <BusinessObjectProperty(63, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Zip_code_other() As String
            Get
                Return m_Zip_code_other
            End Get
            Set(ByVal Value As String)
                m_Zip_code_other = Value
            End Set
        End Property
        <BusinessObjectProperty(64, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other1() As String
            Get
                Return m_Address_other1
            End Get
            Set(ByVal Value As String)
                m_Address_other1 = Value
            End Set
        End Property
        <BusinessObjectProperty(65, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other2() As String
            Get
                Return m_Address_other2
            End Get
            Set(ByVal Value As String)
                m_Address_other2 = Value
            End Set
        End Property
        <BusinessObjectProperty(66, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Dm_other_flag() As Boolean
            Get
                Return m_Dm_other_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Dm_other_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(67, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property First_visit_date() As Date
            Get
                Return m_First_visit_date
            End Get
            Set(ByVal Value As Date)
                m_First_visit_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 68 is PatientBasic, unlike most of its neighbours, which are PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(68, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Precautions() As String
            Get
                Return m_Precautions
            End Get
            Set(ByVal Value As String)
                m_Precautions = Value
            End Set
        End Property
        <BusinessObjectProperty(69, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Occupation_name() As String
            Get
                Return m_Occupation_name
            End Get
            Set(ByVal Value As String)
                m_Occupation_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 70 is a flag only. The date is column 71, and the two are set independently.
        ''' </summary>
        <BusinessObjectProperty(70, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_flag() As Boolean
            Get
                Return m_Death_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Death_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' Holds Date.MinValue for patients without a recorded date, whatever Death_flag says.
        ''' </summary>
        <BusinessObjectProperty(71, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_date() As Date
            Get
                Return m_Death_date
            End Get
            Set(ByVal Value As Date)
                m_Death_date = Value
            End Set
        End Property
        <BusinessObjectProperty(72, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Point_member_flag() As Boolean
            Get
                Return m_Point_member_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Point_member_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(73, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Introduce_name() As String
            Get
                Return m_Introduce_name
            End Get
            Set(ByVal Value As String)
                m_Introduce_name = Value
            End Set
        End Property
        <BusinessObjectProperty(74, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name1() As String
            Get
                Return m_Special_name1
            End Get
            Set(ByVal Value As String)
                m_Special_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(75, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name2() As String
            Get
                Return m_Special_name2
            End Get
            Set(ByVal Value As String)
                m_Special_name2 = Value
            End Set
        End Property
        <BusinessObjectProperty(76, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name3() As String
            Get
                Return m_Special_name3
            End Get
            Set(ByVal Value As String)
                m_Special_name3 = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 77 and 78 are Decimal, so fractional values are kept as given.
        ''' </summary>
        <BusinessObjectProperty(77, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Height() As Decimal
            Get
                Return m_Height
            End Get
            Set(ByVal Value As Decimal)
                m_Height = Value
            End Set
        End Property
        <BusinessObjectProperty(78, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Weight() As Decimal
            Get
                Return m_Weight
            End Get
            Set(ByVal Value As Decimal)
                m_Weight = Value
            End Set
        End Property
        <BusinessObjectProperty(79, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_rhway_kbn() As FENDAZA.Common.Enums.BloodRhway
            Get
                Return m_Blood_rhway_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.BloodRhway)
                m_Blood_rhway_kbn = Value
            End Set
        End Property
        <BusinessObjectProperty(80, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_abway_kbn() As FENDAZA.Common.Enums.BloodAbway
            Get
                Return m_Blood_abway_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.BloodAbway)
                m_Blood_abway_kbn = Value
            End Set
        End Property
        <BusinessObjectProperty(81, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_flag() As Boolean
            Get
                Return m_Smoking_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Smoking_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(82, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_detail() As String
            Get
                Return m_Smoking_detail
            End Get
            Set(ByVal Value As String)
                m_Smoking_detail = Value
            End Set
        End Property
        <BusinessObjectProperty(83, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_flag() As Boolean
            Get
                Return m_Drinking_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Drinking_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(84, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_detail() As String
            Get
                Return m_Drinking_detail
            End Get
            Set(ByVal Value As String)
                m_Drinking_detail = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 85 to 90 are fixed slots, three for infections and three for allergies.
        ''' </summary>
        <BusinessObjectProperty(85, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name1() As String
            Get
                Return m_Infection_name1
            End Get
            Set(ByVal Value As String)
                m_Infection_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(86, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name2() As String
            Get
                Return m_Infection_name2
            End Get
            Set(ByVal Value As String)
                m_Infection_name2 = Value
            End Set
        End Property
        <BusinessObjectProperty(87, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name3() As String
            Get
                Return m_Infection_name3
            End Get
            Set(ByVal Value As String)
                m_Infection_name3 = Value
            End Set
        End Property
        <BusinessObjectProperty(88, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name1() As String
            Get
                Return m_Allergy_name1
            End Get
            Set(ByVal Value As String)
                m_Allergy_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(89, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name2() As String
            Get
                Return m_Allergy_name2
            End Get
            Set(ByVal Value As String)
                m_Allergy_name2 = Value
            End Set
        End Property
        <BusinessObjectProperty(90, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name3() As String
            Get
                Return m_Allergy_name3
            End Get
            Set(ByVal Value As String)
                m_Allergy_name3 = Value
            End Set
        End Property
        <BusinessObjectProperty(91, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_remarks() As String
            Get
                Return m_Infection_remarks
            End Get
            Set(ByVal Value As String)
                m_Infection_remarks = Value
            End Set
        End Property
        <BusinessObjectProperty(92, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Medical_history() As String
            Get
                Return m_Medical_history
            End Get
            Set(ByVal Value As String)
                m_Medical_history = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 93 to 96 hold two pairs of other-clinic history, with the time kept as text.
        ''' </summary>
        <BusinessObjectProperty(93, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_1() As String
            Get
                Return m_Other_clinic_time_1
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_time_1 = Value
            End Set
        End Property
        <BusinessObjectProperty(94, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_1() As String
            Get
                Return m_Other_clinic_content_1
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_content_1 = Value
            End Set
        End Property
        <BusinessObjectProperty(95, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_2() As String
            Get
                Return m_Other_clinic_time_2
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_time_2 = Value
            End Set
        End Property
        <BusinessObjectProperty(96, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_2() As String
            Get
                Return m_Other_clinic_content_2
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_content_2 = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 97 to 100 are staff pairs at patient level, separate from the line's staff
        ''' columns 122 to 125.
        ''' </summary>
        <BusinessObjectProperty(97, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name1() As String
            Get
                Return m_Staff_job_name1
            End Get
            Set(ByVal Value As String)
                m_Staff_job_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(98, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name1() As String
            Get
                Return m_Staff_name1
            End Get
            Set(ByVal Value As String)
                m_Staff_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(99, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name2() As String
            Get
                Return m_Staff_job_name2
            End Get
            Set(ByVal Value As String)
                m_Staff_job_name2 = Value
            End Set
        End Property
        <BusinessObjectProperty(100, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name2() As String
            Get
                Return m_Staff_name2
            End Get
            Set(ByVal Value As String)
                m_Staff_name2 = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 101 is PatientBasic, so it belongs to the basic patient group together with name,
        ''' sex, birth date and contact columns.
        ''' </summary>
        <BusinessObjectProperty(101, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Reception_date() As Date
            Get
                Return m_Reception_date
            End Get
            Set(ByVal Value As Date)
                m_Reception_date = Value
            End Set
        End Property
        ''' <summary>
        ''' This is 0 when the patient has no app ID. Patient_pconnect_create_date is then normally
        ''' Date.MinValue, but nothing here enforces that.
        ''' </summary>
        <BusinessObjectProperty(102, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_id() As Integer
            Get
                Return m_Patient_pconnect_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_pconnect_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 103 holds the app registration time, with Date.MinValue when no time was set.
        ''' </summary>
        <BusinessObjectProperty(103, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_create_date() As Date
            Get
                Return m_Patient_pconnect_create_date
            End Get
            Set(ByVal Value As Date)
                m_Patient_pconnect_create_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 104 and 105 are the last patient-level columns, both PatientDetail flags.
        ''' </summary>
        <BusinessObjectProperty(104, "外国人", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Foreigner_flag() As Boolean
            Get
                Return m_Foreigner_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Foreigner_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(105, "モニター", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Monitor_flag() As Boolean
            Get
                Return m_Monitor_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Monitor_flag = Value
            End Set
        End Property

#Region "           列情報"
        ''' <summary>
        ''' The bookkeeping columns 106 to 111 are all Hidden. They sit between the patient columns
        ''' and the sale-line columns in the numbering.
        ''' </summary>
        <BusinessObjectProperty(106, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
            Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Columns 107 and 109 are Dates, and columns 108 and 110 are user IDs. All are Hidden and
        ''' written only through their setters.
        ''' </summary>
        <BusinessObjectProperty(107, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property
        <BusinessObjectProperty(108, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property
        <BusinessObjectProperty(109, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 110. Its label spells the user differently from column 108, but both are plain
        ''' Integer user IDs.
        ''' </summary>
        <BusinessObjectProperty(110, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Data_state is an enum, so an unset record reports the enum's 0 value.
        ''' </summary>
        <BusinessObjectProperty(111, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' This is the key of the sale line in this record. Records that share Account_id, and
        ''' therefore PrimaryID, differ here.
        ''' </summary>
        <BusinessObjectProperty(112, "売上明細ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Account_line_id() As Integer
            Get
                Return m_Account_line_id
            End Get
            Set(ByVal Value As Integer)
                m_Account_line_id = Value
            End Set
        End Property
        ''' <summary>
        ''' The line's item kind. Which of the treatment, course, goods and action ID and name pairs
        ''' below apply depends on it, but this class doesn't enforce that pairing.
        ''' </summary>
        <BusinessObjectProperty(113, "売上項目", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Account_item_kbn() As FENDAZA.Common.Enums.AccountItemKbn
            Get
                Return m_Account_item_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.AccountItemKbn)
                m_Account_item_kbn = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 114, the treatment ID, is Hidden. The name in column 115 is Show.
        ''' </summary>
        <BusinessObjectProperty(114, "施術ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_id() As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal Value As Integer)
                m_Treatment_id = Value
            End Set
        End Property
        <BusinessObjectProperty(115, "施術", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Treatment_name() As String
            Get
                Return m_Treatment_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_name = Value
            End Set
        End Property
        ''' <summary>
        ''' The numbers jump from 115 to 140 here and return to 116 at Course_id. Treatment_p1_name
        ''' to Treatment_p5_name use 140 to 144 and are Hidden. Keep these numbers distinct from the
        ''' 116 to 139 range when adding columns.
        ''' </summary>
        <BusinessObjectProperty(140, "施術 1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p1_name() As String
            Get
                Return m_Treatment_p1_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p1_name = Value
            End Set
        End Property
        ''' <summary>
        ''' The Treatment_p names continue the sequence 140 to 144. All five are Hidden and
        ''' independent strings.
        ''' </summary>
        <BusinessObjectProperty(141, "施術 2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p2_name() As String
            Get
                Return m_Treatment_p2_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p2_name = Value
            End Set
        End Property
        <BusinessObjectProperty(142, "施術 3", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p3_name() As String
            Get
                Return m_Treatment_p3_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p3_name = Value
            End Set
        End Property
        <BusinessObjectProperty(143, "施術 4", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p4_name() As String
            Get
                Return m_Treatment_p4_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p4_name = Value
            End Set
        End Property
        <BusinessObjectProperty(144, "施術 5", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p5_name() As String
            Get
                Return m_Treatment_p5_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p5_name = Value
            End Set
        End Property
        ''' <summary>
        ''' The numbering resumes at 116 after the Treatment_p columns, which took 140 to 144.
        ''' </summary>
        <BusinessObjectProperty(116, "コースID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Course_id() As Integer
            Get
                Return m_Course_id
            End Get
            Set(ByVal Value As Integer)
                m_Course_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 117, the goods ID, is Hidden. Its name, column 118, is Show.
        ''' </summary>
        <BusinessObjectProperty(117, "物品ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Goods_id() As Integer
            Get
                Return m_Goods_id
            End Get
            Set(ByVal Value As Integer)
                m_Goods_id = Value
            End Set
        End Property
        <BusinessObjectProperty(118, "物品", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_name() As String
            Get
                Return m_Goods_name
            End Get
            Set(ByVal Value As String)
                m_Goods_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Goods_p1_name to Goods_p5_name use 145 to 149 and, unlike the matching Treatment_p
        ''' columns, are marked Show.
        ''' </summary>
        <BusinessObjectProperty(145, "物品 1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_p1_name() As String
            Get
                Return m_Goods_p1_name
            End Get
            Set(ByVal Value As String)
                m_Goods_p1_name = Value
            End Set
        End Property
        ''' <summary>
        ''' The Goods_p names continue the sequence 145 to 149. All five are Show, each stored on
        ''' its own.
        ''' </summary>
        <BusinessObjectProperty(146, "物品 2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_p2_name() As String
            Get
                Return m_Goods_p2_name
            End Get
            Set(ByVal Value As String)
                m_Goods_p2_name = Value
            End Set
        End Property
        <BusinessObjectProperty(147, "物品 3", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_p3_name() As String
            Get
                Return m_Goods_p3_name
            End Get
            Set(ByVal Value As String)
                m_Goods_p3_name = Value
            End Set
        End Property
        <BusinessObjectProperty(148, "物品 4", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_p4_name() As String
            Get
                Return m_Goods_p4_name
            End Get
            Set(ByVal Value As String)
                m_Goods_p4_name = Value
            End Set
        End Property
        <BusinessObjectProperty(149, "物品 5", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_p5_name() As String
            Get
                Return m_Goods_p5_name
            End Get
            Set(ByVal Value As String)
                m_Goods_p5_name = Value
            End Set
        End Property

        ''' <summary>
        ''' The numbering resumes at 119 here after the Goods_p columns, which used 145 to 149.
        ''' </summary>
        <BusinessObjectProperty(119, "対応ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Actions_id() As Integer
            Get
                Return m_Actions_id
            End Get
            Set(ByVal Value As Integer)
                m_Actions_id = Value
            End Set
        End Property
        <BusinessObjectProperty(120, "対応", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Actions_name() As String
            Get
                Return m_Actions_name
            End Get
            Set(ByVal Value As String)
                m_Actions_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Decimal, so non-integer quantities such as 0.5 are kept exactly.
        ''' </summary>
        <BusinessObjectProperty(121, "数量", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Quantity() As Decimal
            Get
                Return m_Quantity
            End Get
            Set(ByVal Value As Decimal)
                m_Quantity = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 122, Hidden. It is the first staff member's ID for this line.
        ''' </summary>
        <BusinessObjectProperty(122, "施術・販売者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Staff_id() As Integer
            Get
                Return m_Staff_id
            End Get
            Set(ByVal Value As Integer)
                m_Staff_id = Value
            End Set
        End Property
        ''' <summary>
        ''' The line can name a second staff member. Its ID and name are both Hidden, while the
        ''' first staff name (124) is shown.
        ''' </summary>
        <BusinessObjectProperty(123, "施術・販売者ID 2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Staff2_id() As Integer
            Get
                Return m_Staff2_id
            End Get
            Set(ByVal Value As Integer)
                m_Staff2_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 124 is the only staff column on the line marked Show.
        ''' </summary>
        <BusinessObjectProperty(124, "施術・販売者", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Staff_name() As String
            Get
                Return m_Staff_name
            End Get
            Set(ByVal Value As String)
                m_Staff_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Hidden, unlike Staff_name. A second staff member on a line is carried in the record but
        ''' marked differently from the first.
        ''' </summary>
        <BusinessObjectProperty(125, "施術・販売者 2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Staff2_name() As String
            Get
                Return m_Staff2_name
            End Get
            Set(ByVal Value As String)
                m_Staff2_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 126 is the line amount before discount. It is stored as given and not recomputed
        ''' from Amount and Discount_amount.
        ''' </summary>
        <BusinessObjectProperty(126, "割引前金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_before() As Decimal
            Get
                Return m_Amount_before
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_before = Value
            End Set
        End Property
        ''' <summary>
        ''' The label carries "(%)", so the value is a percentage figure, not a fraction. The
        ''' discount amount is stored separately in Discount_amount, and nothing here ties the two
        ''' together.
        ''' </summary>
        <BusinessObjectProperty(127, "割引率(%)", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Discount_rate() As Decimal
            Get
                Return m_Discount_rate
            End Get
            Set(ByVal Value As Decimal)
                m_Discount_rate = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 128 holds the discount amount itself. It is independent of Discount_rate (127)
        ''' and of Amount_before (126).
        ''' </summary>
        <BusinessObjectProperty(128, "割引額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Discount_amount() As Decimal
            Get
                Return m_Discount_amount
            End Get
            Set(ByVal Value As Decimal)
                m_Discount_amount = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 129 is the amount after discount. No code here subtracts Discount_amount from
        ''' Amount_before to fill it.
        ''' </summary>
        <BusinessObjectProperty(129, "割引後金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                m_Amount = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 130 is a per-line tax-exempt flag, marked Show.
        ''' </summary>
        <BusinessObjectProperty(130, "非課税", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property No_tax_flag() As Boolean
            Get
                Return m_No_tax_flag
            End Get
            Set(ByVal Value As Boolean)
                m_No_tax_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' This is the line-level figure with the 計上 label. It is a plain stored value, and no code
        ''' in this class computes it from Amount or the other line amounts.
        ''' </summary>
        <BusinessObjectProperty(131, "計上売上金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_true() As Decimal
            Get
                Return m_Amount_true
            End Get
            Set(ByVal Value As Decimal)
                m_Amount_true = Value
            End Set
        End Property
        ''' <summary>
        ''' Per-line course balance. The sale-level total is Course_balance_total (18).
        ''' </summary>
        <BusinessObjectProperty(132, "コース残高", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Course_balance() As Decimal
            Get
                Return m_Course_balance
            End Get
            Set(ByVal Value As Decimal)
                m_Course_balance = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 133, course sale kind. It is an enum, with the 0 value when unset.
        ''' </summary>
        <BusinessObjectProperty(133, "コース売上", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Course_account_kbn() As FENDAZA.Common.Enums.CourseAccountKbn
            Get
                Return m_Course_account_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.CourseAccountKbn)
                m_Course_account_kbn = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 134 is Hidden, unlike the sale-level point flags 33 to 35.
        ''' </summary>
        <BusinessObjectProperty(134, "物品ポイント対象", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Point_flag() As Boolean
            Get
                Return m_Point_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Point_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' Column 135 links the line to a reservation line by ID. It is Hidden, and 0 when unset.
        ''' </summary>
        <BusinessObjectProperty(135, "予約明細ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Reservation_line_id() As Integer
            Get
                Return m_Reservation_line_id
            End Get
            Set(ByVal Value As Integer)
                m_Reservation_line_id = Value
            End Set
        End Property


        ''' <summary>
        ''' The two analysis item IDs are Hidden and their names (137, 139) are shown, following the
        ''' same ID and name pattern as the other columns.
        ''' </summary>
        <BusinessObjectProperty(136, "分析項目ID1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
          Public Property Analysis_item_id1() As Integer
            Get
                Return m_Analysis_item_id1
            End Get
            Set(ByVal Value As Integer)
                m_Analysis_item_id1 = Value
            End Set
        End Property
        <BusinessObjectProperty(137, "分析項目1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
          Public Property Analysis_item_name1() As String
            Get
                Return m_Analysis_item_name1
            End Get
            Set(ByVal Value As String)
                m_Analysis_item_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(138, "分析項目ID2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
          Public Property Analysis_item_id2() As Integer
            Get
                Return m_Analysis_item_id2
            End Get
            Set(ByVal Value As Integer)
                m_Analysis_item_id2 = Value
            End Set
        End Property
        <BusinessObjectProperty(139, "分析項目2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
          Public Property Analysis_item_name2() As String
            Get
                Return m_Analysis_item_name2
            End Get
            Set(ByVal Value As String)
                m_Analysis_item_name2 = Value
            End Set
        End Property

#End Region

#Region "   コンストラクタ"
        ''' <summary>
        ''' This class declares a constructor with parameters, so Visual Basic adds no default one
        ''' automatically. This explicit parameterless constructor is what allows New without
        ''' arguments, and data-binding tools rely on it to create instances.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal account_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal medical_no As String, _
            ByVal patient_name As String, _
            ByVal pay_date As Date, _
            ByVal pay_time As String, _
            ByVal advertise_id As Integer, _
            ByVal advertise_name As String, _
            ByVal accounting_unit_id As Integer, _
            ByVal accounting_unit_name As String, _
            ByVal discount_id As Integer, _
            ByVal discount_name As String, _
            ByVal amount_total_at As Decimal, _
            ByVal amount_total_tax As Decimal, _
            ByVal amount_total As Decimal, _
            ByVal amount_total_at_true As Decimal, _
            ByVal amount_total_tax_true As Decimal, _
            ByVal amount_total_true As Decimal, _
             ByVal course_balance_total As Decimal, _
             ByVal amount_deposit As Decimal, _
            ByVal amount_receipt_uncollect As Decimal, _
            ByVal amount_add_tax As Decimal, _
            ByVal amount_receipt_all As Decimal, _
            ByVal amount_cash As Decimal, _
            ByVal amount_point_appropriation As Decimal, _
            ByVal amount_bank As Decimal, _
            ByVal amount_deposit_appropriation_cash As Decimal, _
            ByVal amount_deposit_appropriation_bank As Decimal, _
            ByVal amount_deposit_appropriation_card As Decimal, _
            ByVal amount_card_total As Decimal, _
            ByVal uncollect_payment_date As Date, _
            ByVal amount_uncollect As Decimal, _
            ByVal amount_pay_all As Decimal, _
            ByVal point_add_flag As Boolean, _
            ByVal introduce_point_flag As Boolean, _
            ByVal birthmonth_point_flag As Boolean, _
            ByVal insurance_kbn As FENDAZA.Common.Enums.InsuranceKbn, _
            ByVal tempreg_flag As Boolean, _
            ByVal print_receipt_flag As Boolean, _
            ByVal remarks As String, _
            ByVal patient_name_kana As String, _
            ByVal marriage_flag As Boolean, _
            ByVal birth_name As String, _
            ByVal receipt_name As String, _
            ByVal sex_kbn As FENDAZA.Common.Enums.Sex, _
            ByVal birth_date As Date, _
            ByVal age As Integer, _
             ByVal home_phone As String, _
            ByVal contactable_home_phone_flag As Boolean, _
            ByVal mobile_phone As String, _
            ByVal contactable_mobile_phone_flag As Boolean, _
            ByVal fax As String, _
            ByVal contactable_fax_flag As Boolean, _
            ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, _
            ByVal call_by_memo As String, _
            ByVal mail_personal As String, _
            ByVal mail_personal_allowed_flag As Boolean, _
            ByVal mail_mobile As String, _
            ByVal mail_mobile_allowed_flag As Boolean, _
            ByVal zip_code_home As String, _
            ByVal address_home1 As String, _
            ByVal address_home2 As String, _
            ByVal dm_home_flag As Boolean, _
            ByVal other_name As String, _
            ByVal zip_code_other As String, _
            ByVal address_other1 As String, _
            ByVal address_other2 As String, _
            ByVal dm_other_flag As Boolean, _
            ByVal first_visit_date As Date, _
            ByVal precautions As String, _
            ByVal occupation_name As String, _
            ByVal death_flag As Boolean, _
            ByVal death_date As Date, _
            ByVal point_member_flag As Boolean, _
            ByVal introduce_name As String, _
            ByVal special_name1 As String, _
            ByVal special_name2 As String, _
            ByVal special_name3 As String, _
            ByVal height As Decimal, _
            ByVal weight As Decimal, _
            ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, _
            ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, _
            ByVal smoking_flag As Boolean, _
            ByVal smoking_detail As String, _
            ByVal drinking_flag As Boolean, _
            ByVal drinking_detail As String, _
            ByVal infection_name1 As String, _
            ByVal infection_name2 As String, _
            ByVal infection_name3 As String, _
            ByVal allergy_name1 As String, _
            ByVal allergy_name2 As String, _
            ByVal allergy_name3 As String, _
            ByVal infection_remarks As String, _
            ByVal medical_history As String, _
            ByVal other_clinic_time_1 As String, _
            ByVal other_clinic_content_1 As String, _
            ByVal other_clinic_time_2 As String, _
            ByVal other_clinic_content_2 As String, _
            ByVal staff_job_name1 As String, _
            ByVal staff_name1 As String, _
            ByVal staff_job_name2 As String, _
            ByVal staff_name2 As String, _
            ByVal reception_date As Date, _
            ByVal patient_pconnect_id As Integer, _
            ByVal patient_pconnect_create_date As Date, _
            ByVal foreigner_flag As Boolean, _
            ByVal monitor_flag As Boolean, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState, _
            ByVal account_line_id As Integer, _
            ByVal account_item_kbn As FENDAZA.Common.Enums.AccountItemKbn, _
            ByVal treatment_id As Integer, _
            ByVal treatment_name As String, _
            ByVal course_id As Integer, _
            ByVal goods_id As Integer, _
            ByVal goods_name As String, _
            ByVal actions_id As Integer, _
            ByVal actions_name As String, _
            ByVal quantity As Decimal, _
            ByVal staff_id As Integer, _
            ByVal staff2_id As Integer, _
            ByVal staff_name As String, _
            ByVal staff2_name As String, _
            ByVal amount_before As Decimal, _
            ByVal discount_rate As Decimal, _
            ByVal discount_amount As Decimal, _
            ByVal amount As Decimal, _
            ByVal no_tax_flag As Boolean, _
            ByVal course_balance As Decimal, _
            ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn, _
            ByVal point_flag As Boolean, _
            ByVal reservation_line_id As Integer, _
            ByVal analysis_item_id1 As Integer, _
            ByVal analysis_item_name1 As String, _
            ByVal analysis_item_id2 As Integer, _
            ByVal analysis_item_name2 As String)
        End Sub
#End Region

        ''' <summary>
        ''' The base class's identifier for this record is the sale's Account_id, not the line's
        ''' Account_line_id. Two records for different lines of the same sale therefore return the
        ''' same value here. The value is read straight from the field, so setting Account_id
        ''' changes it.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' A record that was never filled returns 0 here, the Integer default of
                ' m_Account_id.
                Return m_Account_id
            End Get
        End Property


    End Class
End Namespace
