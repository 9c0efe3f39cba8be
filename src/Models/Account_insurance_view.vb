Option Strict On
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' 保険分精算結果モデル[Account_insurance_view]
    ''' </summary>
    ''' <remarks>保険分精算の結果情報モデルクラス</remarks>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Account_insurance_view
        Inherits Common.Model

#Region " フィールド "

        ''' <summary>
        ''' Every field starts at its type's default until a setter runs. Integer, Decimal and enum
        ''' fields start at 0, Boolean fields at False, Date fields at Date.MinValue and String
        ''' fields at Nothing. A record built with New() therefore holds zeros, not missing values.
        ''' </summary>
        Private m_Account_insurance_id As Integer
        ''' <summary>
        ''' Patient_id is a plain Integer set on its own. Nothing in this class checks it against
        ''' Medical_no or any other field. A new record reads 0.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Medical_no is a String, so an unset record returns Nothing from its getter. Calling a
        ''' String method such as Trim on that result without a check throws a
        ''' NullReferenceException.
        ''' </summary>
        Private m_Medical_no As String
        ''' <summary>
        ''' First_name and Last_name are stored apart and never joined in this class. Either may be
        ''' Nothing on its own, so display code that combines them has to handle each part
        ''' separately.
        ''' </summary>
        Private m_First_name As String
        Private m_Last_name As String
        ''' <summary>
        ''' Examination_date is a non-nullable Date, so "no date" cannot be held as Nothing.
        ''' Assigning Nothing stores Date.MinValue, the same as an unset value. A caller can only
        ''' tell an unset date from a real one by comparing it with Date.MinValue.
        ''' </summary>
        Private m_Examination_date As Date
        ''' <summary>
        ''' Treatment_user_id and Treatment_user_name are independent fields, and the name is not
        ''' looked up from the id here. Changing the id leaves the old name in place until the name
        ''' is set as well.
        ''' </summary>
        Private m_Treatment_user_id As Integer
        Private m_Treatment_user_name As String
        ''' <summary>
        ''' Seq accepts any Integer, including 0 and negative values. Nothing here checks that it is
        ''' unique among records.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' Division_receipt_sum_id is stored as given. Because 0 is both its default and a value a
        ''' caller can pass, a 0 here cannot tell "never set" from an explicit 0.
        ''' </summary>
        Private m_Division_receipt_sum_id As Integer
        ''' <summary>
        ''' The fifteen category scores from here to Other_score are separate Integers with no
        ''' shared logic. For example, setting Medical_examination_score to 100 and Medicine_score
        ''' to 50 on a new record leaves Total_score at 0 until a caller assigns 150.
        ''' </summary>
        Private m_Medical_examination_score As Integer
        Private m_Medical_management_score As Integer
        Private m_Home_medical_score As Integer
        Private m_Medicine_score As Integer
        Private m_Injection_score As Integer
        Private m_Treatment_score As Integer
        Private m_Operation_score As Integer
        Private m_Esthesia_score As Integer
        Private m_Inspection_score As Integer
        Private m_Image_examination_score As Integer
        Private m_Rehabilitation_score As Integer
        Private m_Mental_score As Integer
        Private m_Radiation_score As Integer
        Private m_Pathology_examination_score As Integer
        ''' <summary>
        ''' Other_score is the last of the fifteen category fields. There is no collection of
        ''' scores, so adding a category means adding a field, a property and a constructor
        ''' parameter.
        ''' </summary>
        Private m_Other_score As Integer
        ''' <summary>
        ''' Total_score is a field of its own and is not computed from the category scores above.
        ''' Changing one of those scores leaves the total as it was, so whoever fills the record
        ''' keeps them in step.
        ''' </summary>
        Private m_Total_score As Integer
        ''' <summary>
        ''' Amounts are Decimal, so adding them up gives exact base-ten results without binary
        ''' rounding drift.
        ''' </summary>
        Private m_Burden_amount As Decimal
        ''' <summary>
        ''' Insurance_combi_id and the insurance ids below are plain Integers that nothing here
        ''' looks up or checks. A value of 0 reads the same whether it was never set or set to 0.
        ''' </summary>
        Private m_Insurance_combi_id As Integer
        ''' <summary>
        ''' Starts as the enum member with value 0 until it is set.
        ''' </summary>
        Private m_Insurance_kind As EnumsReceipt.InsuranceKind
        ''' <summary>
        ''' Primary_patient_insurance_id is held apart from the four public money slots. Nothing
        ''' here requires either the primary id or any slot to be nonzero.
        ''' </summary>
        Private m_Primary_patient_insurance_id As Integer
        ''' <summary>
        ''' There are four fixed public money slots and no room for a fifth. A slot that is never
        ''' set holds 0.
        ''' </summary>
        Private m_Patient_public_money_id1 As Integer
        ''' <summary>
        ''' Slots 2 to 4 are filled independently of slot 1, and nothing packs them in order. A
        ''' record may hold 0 in slot 1 and a value in slot 3.
        ''' </summary>
        Private m_Patient_public_money_id2 As Integer
        Private m_Patient_public_money_id3 As Integer
        Private m_Patient_public_money_id4 As Integer
        ''' <summary>
        ''' Burden_rate is an Integer, so it cannot hold a fractional rate. No range is checked.
        ''' </summary>
        Private m_Burden_rate As Integer
        ''' <summary>
        ''' Upper_amount is only stored, and nothing here caps Burden_amount or Demand_amount by it.
        ''' For example, an Upper_amount of 5000 alongside a Burden_amount of 8000 keeps both values
        ''' as given.
        ''' </summary>
        Private m_Upper_amount As Decimal
        ''' <summary>
        ''' No_demand_amount is separate from No_demand_recovery further down. Setting one leaves
        ''' the other unchanged.
        ''' </summary>
        Private m_No_demand_amount As Decimal
        ''' <summary>
        ''' Overpaying_amount is separate from Overpaying_repayment further down. Setting one leaves
        ''' the other as it was.
        ''' </summary>
        Private m_Overpaying_amount As Decimal
        ''' <summary>
        ''' There are three fixed own-expense slots. Each slot is an item id, an amount and a no-tax
        ''' flag, tied together only by their trailing number. A fourth item has no slot.
        ''' </summary>
        Private m_Own_expense_item_id1 As Integer
        ''' <summary>
        ''' Own_expense1 is linked to Own_expense_item_id1 only by its trailing number. Setting an
        ''' amount while the item id stays 0 is accepted, and so is the reverse.
        ''' </summary>
        Private m_Own_expense1 As Decimal
        ''' <summary>
        ''' The no-tax flag starts False, so a slot filled without touching this flag reads as not
        ''' marked no-tax.
        ''' </summary>
        Private m_Own_expense_no_tax_flag1 As Boolean
        ''' <summary>
        ''' Slot 2 mirrors slot 1 and can be filled in any order relative to it. Clearing an earlier
        ''' slot does not shift later slots down.
        ''' </summary>
        Private m_Own_expense_item_id2 As Integer
        Private m_Own_expense2 As Decimal
        Private m_Own_expense_no_tax_flag2 As Boolean
        ''' <summary>
        ''' Slot 3 is the last own-expense slot. Its id, amount and flag are read and written only
        ''' through their own numbered properties.
        ''' </summary>
        Private m_Own_expense_item_id3 As Integer
        Private m_Own_expense3 As Decimal
        Private m_Own_expense_no_tax_flag3 As Boolean
        ''' <summary>
        ''' These three totals are stored, not derived from the own-expense slots. Setting
        ''' Own_expense1 leaves them unchanged.
        ''' </summary>
        Private m_Total_own_expense_at As Decimal
        ''' <summary>
        ''' For example, with Total_own_expense_at set to 1000 and Total_own_expense_tax set to 100,
        ''' Total_own_expense still holds whatever was last assigned, not 1100, until a caller sets
        ''' it.
        ''' </summary>
        Private m_Total_own_expense_tax As Decimal
        Private m_Total_own_expense As Decimal
        ''' <summary>
        ''' Remarks and Explaining are free-form Strings that start as Nothing. No length limit or
        ''' trimming is applied in this class.
        ''' </summary>
        Private m_Remarks As String
        Private m_Explaining As String
        ''' <summary>
        ''' Demand_amount, No_demand_recovery, Overpaying_repayment and Outstanding_recovery are
        ''' each stored as given. None of them is computed from the score, burden or own-expense
        ''' fields above.
        ''' </summary>
        Private m_Demand_amount As Decimal
        Private m_No_demand_recovery As Decimal
        Private m_Overpaying_repayment As Decimal
        Private m_Outstanding_recovery As Decimal
        ''' <summary>
        ''' Total_receipt_amount is held apart from Cash_amount, Bank_amount and Total_card_amount.
        ''' Nothing in this class ties them together, so a caller that changes one payment part must
        ''' also update the total.
        ''' </summary>
        Private m_Total_receipt_amount As Decimal
        ''' <summary>
        ''' For example, Cash_amount 3000, Bank_amount 0 and Total_card_amount 2000 leave
        ''' Total_receipt_amount at its last assigned value, not at 5000.
        ''' </summary>
        Private m_Cash_amount As Decimal
        Private m_Bank_amount As Decimal
        ''' <summary>
        ''' Total_card_amount is a single Decimal, so this record holds no per-card breakdown.
        ''' </summary>
        Private m_Total_card_amount As Decimal
        ''' <summary>
        ''' Outstanding_amount is not computed here from Demand_amount less Total_receipt_amount. It
        ''' holds only the value assigned to it.
        ''' </summary>
        Private m_Outstanding_amount As Decimal
        ''' <summary>
        ''' This is an Integer rather than a Boolean, so any integer value is accepted. Nothing
        ''' limits it to 0 or 1.
        ''' </summary>
        Private m_Limit_amount_flg As Integer
        ''' <summary>
        ''' Total_payment_amount is likewise stored rather than summed from the payment parts, so it
        ''' can disagree with them.
        ''' </summary>
        Private m_Total_payment_amount As Decimal
        ''' <summary>
        ''' Base_id plays no part in PrimaryID. Two records with the same Account_insurance_id but
        ''' different Base_id values report the same key.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' Create_date and Update_date are not stamped by this class. A caller must set them, or
        ''' they stay at Date.MinValue.
        ''' </summary>
        Private m_Create_date As Date
        ''' <summary>
        ''' Create_user_id and Update_user_id start at 0 and are not filled in from anywhere inside
        ''' this class.
        ''' </summary>
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Data_state is not changed when any other property is set. A caller that edits the record
        ''' must update the state itself.
        ''' </summary>
        Private m_Data_state As Enums.DataState

#End Region

#Region " プロパティ "

        ''' <summary>
        ''' DataObjectField(True, True, False) tells data-binding tools that this property is the
        ''' primary key, an identity value, and not nullable.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Account_insurance_id() As Integer
            Get
                ' The getter returns the field directly, so reading it before any set gives 0.
                Return m_Account_insurance_id
            End Get
            Set(ByVal value As Integer)
                ' The setter accepts any Integer, including 0 and negative values. It also changes
                ' what PrimaryID reports at the same moment, because both read this field.
                m_Account_insurance_id = value
            End Set
        End Property
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property
        Public Property Medical_no() As String
            Get
                Return m_Medical_no
            End Get
            Set(ByVal value As String)
                ' The setter stores the value as given, including Nothing, with no trimming or
                ' format check.
                m_Medical_no = value
            End Set
        End Property
        Public Property First_name() As String
            Get
                Return m_First_name
            End Get
            Set(ByVal value As String)
                m_First_name = value
            End Set
        End Property
        Public Property Last_name() As String
            Get
                Return m_Last_name
            End Get
            Set(ByVal value As String)
                m_Last_name = value
            End Set
        End Property
        Public Property Examination_date() As Date
            Get
                Return m_Examination_date
            End Get
            Set(ByVal value As Date)
                ' Any Date is accepted, including Date.MinValue and dates in the future.
                m_Examination_date = value
            End Set
        End Property
        Public Property Treatment_user_id() As Integer
            Get
                Return m_Treatment_user_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_user_id = value
            End Set
        End Property
        Public Property Treatment_user_name() As String
            Get
                Return m_Treatment_user_name
            End Get
            Set(ByVal value As String)
                m_Treatment_user_name = value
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
        Public Property Division_receipt_sum_id() As Integer
            Get
                Return m_Division_receipt_sum_id
            End Get
            Set(ByVal value As Integer)
                m_Division_receipt_sum_id = value
            End Set
        End Property
        ''' <summary>
        ''' The score setters check nothing, so negative values are stored as given.
        ''' </summary>
        Public Property Medical_examination_score() As Integer
            Get
                Return m_Medical_examination_score
            End Get
            Set(ByVal value As Integer)
                m_Medical_examination_score = value
            End Set
        End Property
        Public Property Medical_management_score() As Integer
            Get
                Return m_Medical_management_score
            End Get
            Set(ByVal value As Integer)
                m_Medical_management_score = value
            End Set
        End Property
        Public Property Home_medical_score() As Integer
            Get
                Return m_Home_medical_score
            End Get
            Set(ByVal value As Integer)
                m_Home_medical_score = value
            End Set
        End Property
        Public Property Medicine_score() As Integer
            Get
                Return m_Medicine_score
            End Get
            Set(ByVal value As Integer)
                m_Medicine_score = value
            End Set
        End Property
        Public Property Injection_score() As Integer
            Get
                Return m_Injection_score
            End Get
            Set(ByVal value As Integer)
                m_Injection_score = value
            End Set
        End Property
        Public Property Treatment_score() As Integer
            Get
                Return m_Treatment_score
            End Get
            Set(ByVal value As Integer)
                m_Treatment_score = value
            End Set
        End Property
        Public Property Operation_score() As Integer
            Get
                Return m_Operation_score
            End Get
            Set(ByVal value As Integer)
                m_Operation_score = value
            End Set
        End Property
        Public Property Esthesia_score() As Integer
            Get
                Return m_Esthesia_score
            End Get
            Set(ByVal value As Integer)
                m_Esthesia_score = value
            End Set
        End Property
        Public Property Inspection_score() As Integer
            Get
                Return m_Inspection_score
            End Get
            Set(ByVal value As Integer)
                m_Inspection_score = value
            End Set
        End Property
        Public Property Image_examination_score() As Integer
            Get
                Return m_Image_examination_score
            End Get
            Set(ByVal value As Integer)
                m_Image_examination_score = value
            End Set
        End Property
        Public Property Rehabilitation_score() As Integer
            Get
                Return m_Rehabilitation_score
            End Get
            Set(ByVal value As Integer)
                m_Rehabilitation_score = value
            End Set
        End Property
        Public Property Mental_score() As Integer
            Get
                Return m_Mental_score
            End Get
            Set(ByVal value As Integer)
                m_Mental_score = value
            End Set
        End Property
        Public Property Radiation_score() As Integer
            Get
                Return m_Radiation_score
            End Get
            Set(ByVal value As Integer)
                m_Radiation_score = value
            End Set
        End Property
        Public Property Pathology_examination_score() As Integer
            Get
                Return m_Pathology_examination_score
            End Get
            Set(ByVal value As Integer)
                m_Pathology_examination_score = value
            End Set
        End Property
        Public Property Other_score() As Integer
            Get
                Return m_Other_score
            End Get
            Set(ByVal value As Integer)
                m_Other_score = value
            End Set
        End Property
        Public Property Total_score() As Integer
            Get
                Return m_Total_score
            End Get
            Set(ByVal value As Integer)
                ' Assigning Total_score does not touch any category score, so a total that
                ' disagrees with the categories is kept as it is.
                m_Total_score = value
            End Set
        End Property
        ''' <summary>
        ''' Burden_amount is not worked out from Total_score or Burden_rate here. It holds whatever
        ''' was assigned.
        ''' </summary>
        Public Property Burden_amount() As Decimal
            Get
                Return m_Burden_amount
            End Get
            Set(ByVal value As Decimal)
                m_Burden_amount = value
            End Set
        End Property
        Public Property Insurance_combi_id() As Integer
            Get
                Return m_Insurance_combi_id
            End Get
            Set(ByVal value As Integer)
                m_Insurance_combi_id = value
            End Set
        End Property
        Public Property Insurance_kind() As EnumsReceipt.InsuranceKind
            Get
                Return m_Insurance_kind
            End Get
            Set(ByVal value As EnumsReceipt.InsuranceKind)
                ' The setter does not check that the value is a defined member of the enum. An
                ' Integer cast to InsuranceKind that matches no member is stored as given.
                m_Insurance_kind = value
            End Set
        End Property
        Public Property Primary_patient_insurance_id() As Integer
            Get
                Return m_Primary_patient_insurance_id
            End Get
            Set(ByVal value As Integer)
                m_Primary_patient_insurance_id = value
            End Set
        End Property
        Public Property Patient_public_money_id1() As Integer
            Get
                Return m_Patient_public_money_id1
            End Get
            Set(ByVal value As Integer)
                ' Each slot setter writes only its own field. Setting slot 1 to 0 leaves slots 2
                ' to 4 unchanged.
                m_Patient_public_money_id1 = value
            End Set
        End Property
        Public Property Patient_public_money_id2() As Integer
            Get
                Return m_Patient_public_money_id2
            End Get
            Set(ByVal value As Integer)
                m_Patient_public_money_id2 = value
            End Set
        End Property
        Public Property Patient_public_money_id3() As Integer
            Get
                Return m_Patient_public_money_id3
            End Get
            Set(ByVal value As Integer)
                m_Patient_public_money_id3 = value
            End Set
        End Property
        Public Property Patient_public_money_id4() As Integer
            Get
                Return m_Patient_public_money_id4
            End Get
            Set(ByVal value As Integer)
                m_Patient_public_money_id4 = value
            End Set
        End Property
        Public Property Burden_rate() As Integer
            Get
                Return m_Burden_rate
            End Get
            Set(ByVal value As Integer)
                ' For example, 30, 300 and -10 are all stored exactly as given.
                m_Burden_rate = value
            End Set
        End Property
        Public Property Upper_amount() As Decimal
            Get
                Return m_Upper_amount
            End Get
            Set(ByVal value As Decimal)
                ' Setting Upper_amount does not re-check any amount already stored against it.
                m_Upper_amount = value
            End Set
        End Property
        Public Property No_demand_amount() As Decimal
            Get
                Return m_No_demand_amount
            End Get
            Set(ByVal value As Decimal)
                m_No_demand_amount = value
            End Set
        End Property
        Public Property Overpaying_amount() As Decimal
            Get
                Return m_Overpaying_amount
            End Get
            Set(ByVal value As Decimal)
                m_Overpaying_amount = value
            End Set
        End Property
        Public Property Own_expense_item_id1() As Integer
            Get
                Return m_Own_expense_item_id1
            End Get
            Set(ByVal value As Integer)
                m_Own_expense_item_id1 = value
            End Set
        End Property
        Public Property Own_expense1() As Decimal
            Get
                Return m_Own_expense1
            End Get
            Set(ByVal value As Decimal)
                m_Own_expense1 = value
            End Set
        End Property
        Public Property Own_expense_no_tax_flag1() As Boolean
            Get
                Return m_Own_expense_no_tax_flag1
            End Get
            Set(ByVal value As Boolean)
                ' Setting this flag does not change Own_expense1 or any of the stored own-expense
                ' totals.
                m_Own_expense_no_tax_flag1 = value
            End Set
        End Property
        Public Property Own_expense_item_id2() As Integer
            Get
                Return m_Own_expense_item_id2
            End Get
            Set(ByVal value As Integer)
                m_Own_expense_item_id2 = value
            End Set
        End Property
        Public Property Own_expense2() As Decimal
            Get
                Return m_Own_expense2
            End Get
            Set(ByVal value As Decimal)
                m_Own_expense2 = value
            End Set
        End Property
        Public Property Own_expense_no_tax_flag2() As Boolean
            Get
                Return m_Own_expense_no_tax_flag2
            End Get
            Set(ByVal value As Boolean)
                m_Own_expense_no_tax_flag2 = value
            End Set
        End Property
        Public Property Own_expense_item_id3() As Integer
            Get
                Return m_Own_expense_item_id3
            End Get
            Set(ByVal value As Integer)
                m_Own_expense_item_id3 = value
            End Set
        End Property
        Public Property Own_expense3() As Decimal
            Get
                Return m_Own_expense3
            End Get
            Set(ByVal value As Decimal)
                m_Own_expense3 = value
            End Set
        End Property
        Public Property Own_expense_no_tax_flag3() As Boolean
            Get
                Return m_Own_expense_no_tax_flag3
            End Get
            Set(ByVal value As Boolean)
                m_Own_expense_no_tax_flag3 = value
            End Set
        End Property
        Public Property Total_own_expense_at() As Decimal
            Get
                Return m_Total_own_expense_at
            End Get
            Set(ByVal value As Decimal)
                ' Setting any of the three totals leaves the own-expense slots and the other two
                ' totals unchanged.
                m_Total_own_expense_at = value
            End Set
        End Property
        Public Property Total_own_expense_tax() As Decimal
            Get
                Return m_Total_own_expense_tax
            End Get
            Set(ByVal value As Decimal)
                m_Total_own_expense_tax = value
            End Set
        End Property
        Public Property Total_own_expense() As Decimal
            Get
                Return m_Total_own_expense
            End Get
            Set(ByVal value As Decimal)
                m_Total_own_expense = value
            End Set
        End Property
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                m_Remarks = value
            End Set
        End Property
        Public Property Explaining() As String
            Get
                Return m_Explaining
            End Get
            Set(ByVal value As String)
                m_Explaining = value
            End Set
        End Property
        Public Property Demand_amount() As Decimal
            Get
                Return m_Demand_amount
            End Get
            Set(ByVal value As Decimal)
                m_Demand_amount = value
            End Set
        End Property
        Public Property No_demand_recovery() As Decimal
            Get
                Return m_No_demand_recovery
            End Get
            Set(ByVal value As Decimal)
                m_No_demand_recovery = value
            End Set
        End Property
        Public Property Overpaying_repayment() As Decimal
            Get
                Return m_Overpaying_repayment
            End Get
            Set(ByVal value As Decimal)
                m_Overpaying_repayment = value
            End Set
        End Property
        Public Property Outstanding_recovery() As Decimal
            Get
                Return m_Outstanding_recovery
            End Get
            Set(ByVal value As Decimal)
                m_Outstanding_recovery = value
            End Set
        End Property
        Public Property Total_receipt_amount() As Decimal
            Get
                Return m_Total_receipt_amount
            End Get
            Set(ByVal value As Decimal)
                ' The setter writes only this field. Cash_amount, Bank_amount and
                ' Total_card_amount keep their values.
                m_Total_receipt_amount = value
            End Set
        End Property
        Public Property Cash_amount() As Decimal
            Get
                Return m_Cash_amount
            End Get
            Set(ByVal value As Decimal)
                m_Cash_amount = value
            End Set
        End Property
        Public Property Bank_amount() As Decimal
            Get
                Return m_Bank_amount
            End Get
            Set(ByVal value As Decimal)
                m_Bank_amount = value
            End Set
        End Property
        Public Property Total_card_amount() As Decimal
            Get
                Return m_Total_card_amount
            End Get
            Set(ByVal value As Decimal)
                m_Total_card_amount = value
            End Set
        End Property
        Public Property Outstanding_amount() As Decimal
            Get
                Return m_Outstanding_amount
            End Get
            Set(ByVal value As Decimal)
                ' Outstanding_amount can be set to any Decimal, including negative values, without
                ' any check against the other amounts.
                m_Outstanding_amount = value
            End Set
        End Property
        Public Property Limit_amount_flg() As Integer
            Get
                Return m_Limit_amount_flg
            End Get
            Set(ByVal value As Integer)
                ' For example, 0, 1 and 2 are all stored as given. Code reading this value should
                ' not assume it has only two states.
                m_Limit_amount_flg = value
            End Set
        End Property
        Public Property Total_payment_amount() As Decimal
            Get
                Return m_Total_payment_amount
            End Get
            Set(ByVal value As Decimal)
                m_Total_payment_amount = value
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
                ' Setting Create_date does not touch Update_date. Each date changes only through
                ' its own setter.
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
        Public Property Data_state() As Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                ' Setting Data_state changes only this field. No other property in this class
                ' reads it.
                m_Data_state = value
            End Set
        End Property

        ''' <summary>プライマリーキー</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Returns the same field as Account_insurance_id. Code that holds the record only
                ' as a Common.Model sees this value as the key.
                Return m_Account_insurance_id
            End Get
        End Property

#End Region

#Region " コンストラクタ "

        ''' <summary>
        ''' All fields stay at their defaults, including Account_insurance_id at 0 and Data_state at
        ''' its 0 member.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New( _
            ByVal account_insurance_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal medical_no As String, _
            ByVal first_name As String, _
            ByVal last_name As String, _
            ByVal examination_date As Date, _
            ByVal treatment_user_id As Integer, _
            ByVal treatment_user_name As String, _
            ByVal seq As Integer, _
            ByVal division_receipt_sum_id As Integer, _
            ByVal medical_examination_score As Integer, _
            ByVal medical_management_score As Integer, _
            ByVal home_medical_score As Integer, _
            ByVal medicine_score As Integer, _
            ByVal injection_score As Integer, _
            ByVal treatment_score As Integer, _
            ByVal operation_score As Integer, _
            ByVal esthesia_score As Integer, _
            ByVal inspection_score As Integer, _
            ByVal image_examination_score As Integer, _
            ByVal rehabilitation_score As Integer, _
            ByVal mental_score As Integer, _
            ByVal radiation_score As Integer, _
            ByVal pathology_examination_score As Integer, _
            ByVal other_score As Integer, _
            ByVal total_score As Integer, _
            ByVal burden_amount As Decimal, _
            ByVal insurance_combi_id As Integer, _
            ByVal insurance_kind As EnumsReceipt.InsuranceKind, _
            ByVal primary_patient_insurance_id As Integer, _
            ByVal patient_public_money_id1 As Integer, _
            ByVal patient_public_money_id2 As Integer, _
            ByVal patient_public_money_id3 As Integer, _
            ByVal patient_public_money_id4 As Integer, _
            ByVal burden_rate As Integer, _
            ByVal upper_amount As Decimal, _
            ByVal no_demand_amount As Decimal, _
            ByVal overpaying_amount As Decimal, _
            ByVal own_expense_item_id1 As Integer, _
            ByVal own_expense1 As Decimal, _
            ByVal own_expense_no_tax_flag1 As Boolean, _
            ByVal own_expense_item_id2 As Integer, _
            ByVal own_expense2 As Decimal, _
            ByVal own_expense_no_tax_flag2 As Boolean, _
            ByVal own_expense_item_id3 As Integer, _
            ByVal own_expense3 As Decimal, _
            ByVal own_expense_no_tax_flag3 As Boolean, _
            ByVal total_own_expense_at As Decimal, _
            ByVal total_own_expense_tax As Decimal, _
            ByVal total_own_expense As Decimal, _
            ByVal remarks As String, _
            ByVal explaining As String, _
            ByVal demand_amount As Decimal, _
            ByVal no_demand_recovery As Decimal, _
            ByVal overpaying_repayment As Decimal, _
            ByVal outstanding_recovery As Decimal, _
            ByVal total_receipt_amount As Decimal, _
            ByVal cash_amount As Decimal, _
            ByVal bank_amount As Decimal, _
            ByVal total_card_amount As Decimal, _
            ByVal outstanding_amount As Decimal, _
            ByVal limit_amount_flg As Integer, _
            ByVal total_payment_amount As Decimal, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Enums.DataState _
            )

        End Sub

#End Region


    End Class
End Namespace
