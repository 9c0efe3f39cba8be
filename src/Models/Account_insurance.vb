' Holds one accounting record as a flat set of typed fields, each exposed through a property whose
' getter and setter only read or write its backing field, with no checks, conversion or
' recomputation. In the code shown, state changes only through those setters, and nothing keeps
' one field consistent with another. Total_score, the own-expense totals and the payment totals
' are therefore plain stored values: whoever changes a part must also set the matching total.
' PrimaryID, overridden from Model, reads the same backing field as Account_insurance_id, so the
' two always report the same number.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Serializable lets .NET serialization carry every private field, including Data_state. DataObject
''' marks the class for data-binding designers, which read the key attribute on
''' Account_insurance_id.
''' </summary>
<Serializable(), DataObject()> Public Class Account_insurance
    Inherits Model

#Region "フィールド定義"
    ''' <summary>
    ''' Backing field shared by Account_insurance_id and PrimaryID; it starts at 0 until a setter
    ''' assigns it.
    ''' </summary>
    Private m_Account_insurance_id As Integer
    Private m_Patient_id As Integer
    ''' <summary>
    ''' A Date field starts at Date.MinValue, not Nothing. Code reading Examination_date cannot tell
    ''' an unset date from a real one without comparing against that value.
    ''' </summary>
    Private m_Examination_date As Date
    Private m_Treatment_user_id As Integer
    ''' <summary>
    ''' Seq is a plain Integer; nothing in this class enforces uniqueness, ordering or a starting
    ''' value.
    ''' </summary>
    Private m_Seq As Integer
    Private m_Division_receipt_sum_id As Integer
    ''' <summary>
    ''' Each score is an Integer, so only whole points can be stored. An unset score and a score of
    ''' 0 read back the same.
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
    Private m_Other_score As Integer
    ''' <summary>
    ''' Total_score is not summed from the score fields above. For example, setting Medicine_score
    ''' to 30 and Injection_score to 20 leaves Total_score at 0 until it is set to 50 directly.
    ''' </summary>
    Private m_Total_score As Integer
    ''' <summary>
    ''' Money fields use Decimal, so base-10 amounts such as 1234.5 are held exactly, with no binary
    ''' rounding. Negative values are accepted as well.
    ''' </summary>
    Private m_Burden_amount As Decimal
    Private m_Insurance_combi_id As Integer
    ''' <summary>
    ''' Burden_rate is an Integer, so a fractional rate cannot be stored here. This class does not
    ''' fix its unit, and it applies no range check.
    ''' </summary>
    Private m_Burden_rate As Integer
    Private m_Upper_amount As Decimal
    Private m_No_demand_amount As Decimal
    Private m_Overpaying_amount As Decimal
    ''' <summary>
    ''' Own-expense items are three fixed slots of item id, amount and no-tax flag, numbered 1 to 3
    ''' rather than held in a list. Adding a fourth slot means adding fields, properties and a
    ''' constructor parameter by hand.
    ''' </summary>
    Private m_Own_expense_item_id1 As Integer
    Private m_Own_expense1 As Decimal
    Private m_Own_expense_no_tax_flag1 As Boolean
    Private m_Own_expense_item_id2 As Integer
    Private m_Own_expense2 As Decimal
    Private m_Own_expense_no_tax_flag2 As Boolean
    Private m_Own_expense_item_id3 As Integer
    Private m_Own_expense3 As Decimal
    Private m_Own_expense_no_tax_flag3 As Boolean
    ''' <summary>
    ''' The three own-expense totals are stored independently. Nothing here derives them from
    ''' Own_expense1 to Own_expense3 or from the no-tax flags, so changing a slot does not change
    ''' them.
    ''' </summary>
    Private m_Total_own_expense_at As Decimal
    Private m_Total_own_expense_tax As Decimal
    Private m_Total_own_expense As Decimal
    ''' <summary>
    ''' String fields start as Nothing rather than an empty string. Callers that concatenate or
    ''' measure Remarks, Explaining or Prescription_remarks must allow for Nothing.
    ''' </summary>
    Private m_Remarks As String
    Private m_Explaining As String
    Private m_Demand_amount As Decimal
    Private m_No_demand_recovery As Decimal
    Private m_Overpaying_repayment As Decimal
    Private m_Outstanding_recovery As Decimal
    Private m_Total_receipt_amount As Decimal
    Private m_Cash_amount As Decimal
    ''' <summary>
    ''' Total_card_amount is a stored value. It is not computed from any Account_insurance_card
    ''' rows, so keeping it in step with them falls to the caller.
    ''' </summary>
    Private m_Total_card_amount As Decimal
    Private m_Outstanding_amount As Decimal
    ''' <summary>
    ''' Limit_amount_flg is an Integer rather than a Boolean, so its setter accepts any integer, not
    ''' just 0 and 1.
    ''' </summary>
    Private m_Limit_amount_flg As Integer
    Private m_Total_payment_amount As Decimal
    Private m_Prescription_remarks As String
    ''' <summary>
    ''' The three register amounts are stored side by side with no relation enforced. For example,
    ''' Change_register is not computed from Amount_receipt_register and Amount_cash_register.
    ''' </summary>
    Private m_Amount_cash_register As Decimal
    Private m_Amount_receipt_register As Decimal
    Private m_Change_register As Decimal
    ''' <summary>
    ''' Base_id is a plain Integer with no lookup or validation in this class.
    ''' </summary>
    Private m_Base_id As Integer
    ''' <summary>
    ''' The create and update audit fields are not stamped automatically. Each starts at its type
    ''' default (Date.MinValue or 0) until a setter is called.
    ''' </summary>
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state holds the enum member whose value is 0 until it is set. Changing another property
    ''' does not update it.
    ''' </summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState
    ''' <summary>
    ''' Bank_amount is declared after Data_state, and it is the last parameter of the full
    ''' constructor to match.
    ''' </summary>
    Private m_Bank_amount As Decimal
#End Region 'フィールド定義終わり


#Region "コンストラクタ"
    ''' <summary>
    ''' Leaves every field at its type default: 0 for numbers, False for flags, Date.MinValue for
    ''' dates and Nothing for strings.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Takes one parameter per field, all 63 of them, in the order the fields are declared and with
    ''' the same types. A positional call must therefore supply every value in that exact order.
    ''' </summary>
    Public Sub New(account_insurance_id As Integer, patient_id As Integer, examination_date As Date, _
                   treatment_user_id As Integer, seq As Integer, division_receipt_sum_id As Integer, _
                   medical_examination_score As Integer, medical_management_score As Integer, home_medical_score As Integer, _
                   medicine_score As Integer, injection_score As Integer, treatment_score As Integer, _
                   operation_score As Integer, esthesia_score As Integer, inspection_score As Integer, _
                   image_examination_score As Integer, rehabilitation_score As Integer, mental_score As Integer, _
                   radiation_score As Integer, pathology_examination_score As Integer, other_score As Integer, _
                   total_score As Integer, burden_amount As Decimal, insurance_combi_id As Integer, _
                   burden_rate As Integer, upper_amount As Decimal, no_demand_amount As Decimal, _
                   overpaying_amount As Decimal, own_expense_item_id1 As Integer, _
                   own_expense1 As Decimal, own_expense_no_tax_flag1 As Boolean, _
                   own_expense_item_id2 As Integer, own_expense2 As Decimal, own_expense_no_tax_flag2 As Boolean, _
                   own_expense_item_id3 As Integer, own_expense3 As Decimal, own_expense_no_tax_flag3 As Boolean, _
                   total_own_expense_at As Decimal, total_own_expense_tax As Decimal, total_own_expense As Decimal, _
                   remarks As String, explaining As String, demand_amount As Decimal, _
                   no_demand_recovery As Decimal, overpaying_repayment As Decimal, _
                   outstanding_recovery As Decimal, total_receipt_amount As Decimal, cash_amount As Decimal, _
                   total_card_amount As Decimal, outstanding_amount As Decimal, limit_amount_flg As Integer, _
                   total_payment_amount As Decimal, prescription_remarks As String, _
                   amount_cash_register As Decimal, amount_receipt_register As Decimal, _
                   change_register As Decimal, base_id As Integer, create_date As Date, _
                   create_user_id As Integer, update_date As Date, update_user_id As Integer, _
                   data_state As FENDAZA.Common.Enums.DataState, Bank_amount As Decimal)
    End Sub
#End Region 'コンストラクタ終わり


#Region "プロパティ"
    ''' <summary>
    ''' The attribute's three arguments mark this property as primary key, identity and not nullable
    ''' for data-binding designers. It is metadata only and does not change how the getter or setter
    ''' behave.
    ''' </summary>
    <DataObjectFieldAttribute(True, True, False)> _
    Public Property Account_insurance_id() As Integer
        Get
            Return m_Account_insurance_id
        End Get
        Set(value As Integer)
            m_Account_insurance_id = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(value As Integer)
            m_Patient_id = value
        End Set
    End Property

    Public Property Examination_date() As Date
        Get
            Return m_Examination_date
        End Get
        Set(value As Date)
            m_Examination_date = value
        End Set
    End Property

    Public Property Treatment_user_id() As Integer
        Get
            Return m_Treatment_user_id
        End Get
        Set(value As Integer)
            m_Treatment_user_id = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(value As Integer)
            m_Seq = value
        End Set
    End Property

    Public Property Division_receipt_sum_id() As Integer
        Get
            Return m_Division_receipt_sum_id
        End Get
        Set(value As Integer)
            m_Division_receipt_sum_id = value
        End Set
    End Property

    Public Property Medical_examination_score() As Integer
        Get
            Return m_Medical_examination_score
        End Get
        Set(value As Integer)
            m_Medical_examination_score = value
        End Set
    End Property

    Public Property Medical_management_score() As Integer
        Get
            Return m_Medical_management_score
        End Get
        Set(value As Integer)
            m_Medical_management_score = value
        End Set
    End Property

    Public Property Home_medical_score() As Integer
        Get
            Return m_Home_medical_score
        End Get
        Set(value As Integer)
            m_Home_medical_score = value
        End Set
    End Property

    Public Property Medicine_score() As Integer
        Get
            Return m_Medicine_score
        End Get
        Set(value As Integer)
            m_Medicine_score = value
        End Set
    End Property

    Public Property Injection_score() As Integer
        Get
            Return m_Injection_score
        End Get
        Set(value As Integer)
            m_Injection_score = value
        End Set
    End Property

    Public Property Treatment_score() As Integer
        Get
            Return m_Treatment_score
        End Get
        Set(value As Integer)
            m_Treatment_score = value
        End Set
    End Property

    Public Property Operation_score() As Integer
        Get
            Return m_Operation_score
        End Get
        Set(value As Integer)
            m_Operation_score = value
        End Set
    End Property

    Public Property Esthesia_score() As Integer
        Get
            Return m_Esthesia_score
        End Get
        Set(value As Integer)
            m_Esthesia_score = value
        End Set
    End Property

    Public Property Inspection_score() As Integer
        Get
            Return m_Inspection_score
        End Get
        Set(value As Integer)
            m_Inspection_score = value
        End Set
    End Property

    Public Property Image_examination_score() As Integer
        Get
            Return m_Image_examination_score
        End Get
        Set(value As Integer)
            m_Image_examination_score = value
        End Set
    End Property

    Public Property Rehabilitation_score() As Integer
        Get
            Return m_Rehabilitation_score
        End Get
        Set(value As Integer)
            m_Rehabilitation_score = value
        End Set
    End Property

    Public Property Mental_score() As Integer
        Get
            Return m_Mental_score
        End Get
        Set(value As Integer)
            m_Mental_score = value
        End Set
    End Property

    Public Property Radiation_score() As Integer
        Get
            Return m_Radiation_score
        End Get
        Set(value As Integer)
            m_Radiation_score = value
        End Set
    End Property

    Public Property Pathology_examination_score() As Integer
        Get
            Return m_Pathology_examination_score
        End Get
        Set(value As Integer)
            m_Pathology_examination_score = value
        End Set
    End Property

    Public Property Other_score() As Integer
        Get
            Return m_Other_score
        End Get
        Set(value As Integer)
            m_Other_score = value
        End Set
    End Property

    ''' <summary>
    ''' Returns whatever was last assigned, with no cross-check against the individual score
    ''' properties.
    ''' </summary>
    Public Property Total_score() As Integer
        Get
            Return m_Total_score
        End Get
        Set(value As Integer)
            m_Total_score = value
        End Set
    End Property

    Public Property Burden_amount() As Decimal
        Get
            Return m_Burden_amount
        End Get
        Set(value As Decimal)
            m_Burden_amount = value
        End Set
    End Property

    Public Property Insurance_combi_id() As Integer
        Get
            Return m_Insurance_combi_id
        End Get
        Set(value As Integer)
            m_Insurance_combi_id = value
        End Set
    End Property

    Public Property Burden_rate() As Integer
        Get
            Return m_Burden_rate
        End Get
        Set(value As Integer)
            m_Burden_rate = value
        End Set
    End Property

    Public Property Upper_amount() As Decimal
        Get
            Return m_Upper_amount
        End Get
        Set(value As Decimal)
            m_Upper_amount = value
        End Set
    End Property

    Public Property No_demand_amount() As Decimal
        Get
            Return m_No_demand_amount
        End Get
        Set(value As Decimal)
            m_No_demand_amount = value
        End Set
    End Property

    Public Property Overpaying_amount() As Decimal
        Get
            Return m_Overpaying_amount
        End Get
        Set(value As Decimal)
            m_Overpaying_amount = value
        End Set
    End Property

    Public Property Own_expense_item_id1() As Integer
        Get
            Return m_Own_expense_item_id1
        End Get
        Set(value As Integer)
            m_Own_expense_item_id1 = value
        End Set
    End Property

    Public Property Own_expense1() As Decimal
        Get
            Return m_Own_expense1
        End Get
        Set(value As Decimal)
            m_Own_expense1 = value
        End Set
    End Property

    Public Property Own_expense_no_tax_flag1() As Boolean
        Get
            Return m_Own_expense_no_tax_flag1
        End Get
        Set(value As Boolean)
            m_Own_expense_no_tax_flag1 = value
        End Set
    End Property

    Public Property Own_expense_item_id2() As Integer
        Get
            Return m_Own_expense_item_id2
        End Get
        Set(value As Integer)
            m_Own_expense_item_id2 = value
        End Set
    End Property

    Public Property Own_expense2() As Decimal
        Get
            Return m_Own_expense2
        End Get
        Set(value As Decimal)
            m_Own_expense2 = value
        End Set
    End Property

    Public Property Own_expense_no_tax_flag2() As Boolean
        Get
            Return m_Own_expense_no_tax_flag2
        End Get
        Set(value As Boolean)
            m_Own_expense_no_tax_flag2 = value
        End Set
    End Property

    Public Property Own_expense_item_id3() As Integer
        Get
            Return m_Own_expense_item_id3
        End Get
        Set(value As Integer)
            m_Own_expense_item_id3 = value
        End Set
    End Property

    Public Property Own_expense3() As Decimal
        Get
            Return m_Own_expense3
        End Get
        Set(value As Decimal)
            m_Own_expense3 = value
        End Set
    End Property

    Public Property Own_expense_no_tax_flag3() As Boolean
        Get
            Return m_Own_expense_no_tax_flag3
        End Get
        Set(value As Boolean)
            m_Own_expense_no_tax_flag3 = value
        End Set
    End Property

    Public Property Total_own_expense_at() As Decimal
        Get
            Return m_Total_own_expense_at
        End Get
        Set(value As Decimal)
            m_Total_own_expense_at = value
        End Set
    End Property

    Public Property Total_own_expense_tax() As Decimal
        Get
            Return m_Total_own_expense_tax
        End Get
        Set(value As Decimal)
            m_Total_own_expense_tax = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the value as given, even if it disagrees with Total_own_expense_at and
    ''' Total_own_expense_tax.
    ''' </summary>
    Public Property Total_own_expense() As Decimal
        Get
            Return m_Total_own_expense
        End Get
        Set(value As Decimal)
            m_Total_own_expense = value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(value As String)
            m_Remarks = value
        End Set
    End Property

    Public Property Explaining() As String
        Get
            Return m_Explaining
        End Get
        Set(value As String)
            m_Explaining = value
        End Set
    End Property

    Public Property Demand_amount() As Decimal
        Get
            Return m_Demand_amount
        End Get
        Set(value As Decimal)
            m_Demand_amount = value
        End Set
    End Property

    Public Property No_demand_recovery() As Decimal
        Get
            Return m_No_demand_recovery
        End Get
        Set(value As Decimal)
            m_No_demand_recovery = value
        End Set
    End Property

    Public Property Overpaying_repayment() As Decimal
        Get
            Return m_Overpaying_repayment
        End Get
        Set(value As Decimal)
            m_Overpaying_repayment = value
        End Set
    End Property

    Public Property Outstanding_recovery() As Decimal
        Get
            Return m_Outstanding_recovery
        End Get
        Set(value As Decimal)
            m_Outstanding_recovery = value
        End Set
    End Property

    Public Property Total_receipt_amount() As Decimal
        Get
            Return m_Total_receipt_amount
        End Get
        Set(value As Decimal)
            m_Total_receipt_amount = value
        End Set
    End Property

    Public Property Cash_amount() As Decimal
        Get
            Return m_Cash_amount
        End Get
        Set(value As Decimal)
            m_Cash_amount = value
        End Set
    End Property

    Public Property Total_card_amount() As Decimal
        Get
            Return m_Total_card_amount
        End Get
        Set(value As Decimal)
            m_Total_card_amount = value
        End Set
    End Property

    Public Property Outstanding_amount() As Decimal
        Get
            Return m_Outstanding_amount
        End Get
        Set(value As Decimal)
            m_Outstanding_amount = value
        End Set
    End Property

    ''' <summary>
    ''' Any integer value round-trips unchanged, because the setter does no check.
    ''' </summary>
    Public Property Limit_amount_flg() As Integer
        Get
            Return m_Limit_amount_flg
        End Get
        Set(value As Integer)
            m_Limit_amount_flg = value
        End Set
    End Property

    Public Property Total_payment_amount() As Decimal
        Get
            Return m_Total_payment_amount
        End Get
        Set(value As Decimal)
            m_Total_payment_amount = value
        End Set
    End Property

    Public Property Prescription_remarks() As String
        Get
            Return m_Prescription_remarks
        End Get
        Set(value As String)
            m_Prescription_remarks = value
        End Set
    End Property

    Public Property Amount_cash_register() As Decimal
        Get
            Return m_Amount_cash_register
        End Get
        Set(value As Decimal)
            m_Amount_cash_register = value
        End Set
    End Property

    Public Property Amount_receipt_register() As Decimal
        Get
            Return m_Amount_receipt_register
        End Get
        Set(value As Decimal)
            m_Amount_receipt_register = value
        End Set
    End Property

    Public Property Change_register() As Decimal
        Get
            Return m_Change_register
        End Get
        Set(value As Decimal)
            m_Change_register = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(value As Integer)
            m_Base_id = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(value As Date)
            m_Create_date = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(value As Integer)
            m_Create_user_id = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(value As Date)
            m_Update_date = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' Callers set this property themselves. The property setters in this class never update it
    ''' when other data changes.
    ''' </summary>
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(value As FENDAZA.Common.Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Stored alongside Cash_amount and Total_card_amount, but none of the three is summed into
    ''' Total_payment_amount or any other total here.
    ''' </summary>
    Public Property Bank_amount() As Decimal
        Get
            Return m_Bank_amount
        End Get
        Set(value As Decimal)
            m_Bank_amount = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only override with no setter of its own. Assigning Account_insurance_id is the only way
    ''' to change the value it returns.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Account_insurance_id
        End Get
    End Property
#End Region 'プロパティ終わり

End Class
End Namespace
