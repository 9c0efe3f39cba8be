' Publishes a fixed set of name strings, one per shared read-only property, where each property
' returns a private shared field whose initializer is the property's own name spelled exactly.
' Callers write a member such as Account_insurance_view.Total_score instead of repeating the
' literal, so a misspelled member fails at compile time while a misspelled literal would not. No
' code in the class assigns the fields after their initializers, so each getter returns the same
' string on every call. The shared initializers run once, before any shared member is first used,
' and the type holds no per-instance state.
Namespace Columns
''' <summary>
''' NotInheritable together with the private constructor makes the class a pure container of shared
''' members. No subclass can extend it, and no instance can be created from outside.
''' </summary>
Public NotInheritable Class Account_insurance_view
    ''' <summary>
    ''' Private and empty, so code outside the class cannot write New Account_insurance_view.
    ''' Because every member is Shared, an instance would carry nothing anyway.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Every member below follows this same getter pattern. The property has no setter and returns
    ''' its backing field as is, so outside code can read the name but never replace it.
    ''' </summary>
    Public Shared ReadOnly Property Account_insurance_id() As String
        Get
            ' The result keeps the literal's mixed casing, "Account_insurance_id". VB ignores case
            ' when resolving identifiers, but ordinal string comparison of the returned value does
            ' not, so "account_insurance_id" would not compare equal to it.
            Return m_Account_insurance_id
        End Get
    End Property
    ''' <summary>
    ''' Declaring the field after its property is fine, because VB resolves class members regardless
    ''' of textual order. The shared initializer has run before the getter can return the field. The
    ''' field is not ReadOnly, so code inside this class could reassign it, but none here does, and
    ''' the value therefore stays fixed for the life of the program.
    ''' </summary>
    Private Shared m_Account_insurance_id As String = "Account_insurance_id"
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id"
    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property
    Private Shared m_Medical_no As String = "Medical_no"
    Public Shared ReadOnly Property First_name() As String
        Get
            Return m_First_name
        End Get
    End Property
    Private Shared m_First_name As String = "First_name"
    Public Shared ReadOnly Property Last_name() As String
        Get
            Return m_Last_name
        End Get
    End Property
    Private Shared m_Last_name As String = "Last_name"
    Public Shared ReadOnly Property Examination_date() As String
        Get
            Return m_Examination_date
        End Get
    End Property
    Private Shared m_Examination_date As String = "Examination_date"
    Public Shared ReadOnly Property Treatment_user_id() As String
        Get
            Return m_Treatment_user_id
        End Get
    End Property
    Private Shared m_Treatment_user_id As String = "Treatment_user_id"
    Public Shared ReadOnly Property Treatment_user_name() As String
        Get
            Return m_Treatment_user_name
        End Get
    End Property
    Private Shared m_Treatment_user_name As String = "Treatment_user_name"
    ''' <summary>
    ''' The string is exactly "Seq", matching the member name. Nothing here lengthens it or derives
    ''' it from another name.
    ''' </summary>
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
    Private Shared m_Seq As String = "Seq"
    Public Shared ReadOnly Property Division_receipt_sum_id() As String
        Get
            Return m_Division_receipt_sum_id
        End Get
    End Property
    Private Shared m_Division_receipt_sum_id As String = "Division_receipt_sum_id"
    ''' <summary>
    ''' The run of *_score members from here through Other_score gives one string per score
    ''' category. The class does not relate these names to one another, so nothing here adds them up
    ''' or checks them against Total_score.
    ''' </summary>
    Public Shared ReadOnly Property Medical_examination_score() As String
        Get
            Return m_Medical_examination_score
        End Get
    End Property
    Private Shared m_Medical_examination_score As String = "Medical_examination_score"
    Public Shared ReadOnly Property Medical_management_score() As String
        Get
            Return m_Medical_management_score
        End Get
    End Property
    Private Shared m_Medical_management_score As String = "Medical_management_score"
    Public Shared ReadOnly Property Home_medical_score() As String
        Get
            Return m_Home_medical_score
        End Get
    End Property
    Private Shared m_Home_medical_score As String = "Home_medical_score"
    Public Shared ReadOnly Property Medicine_score() As String
        Get
            Return m_Medicine_score
        End Get
    End Property
    Private Shared m_Medicine_score As String = "Medicine_score"
    Public Shared ReadOnly Property Injection_score() As String
        Get
            Return m_Injection_score
        End Get
    End Property
    Private Shared m_Injection_score As String = "Injection_score"
    Public Shared ReadOnly Property Treatment_score() As String
        Get
            Return m_Treatment_score
        End Get
    End Property
    Private Shared m_Treatment_score As String = "Treatment_score"
    Public Shared ReadOnly Property Operation_score() As String
        Get
            Return m_Operation_score
        End Get
    End Property
    Private Shared m_Operation_score As String = "Operation_score"
    Public Shared ReadOnly Property Esthesia_score() As String
        Get
            Return m_Esthesia_score
        End Get
    End Property
    Private Shared m_Esthesia_score As String = "Esthesia_score"
    Public Shared ReadOnly Property Inspection_score() As String
        Get
            Return m_Inspection_score
        End Get
    End Property
    Private Shared m_Inspection_score As String = "Inspection_score"
    Public Shared ReadOnly Property Image_examination_score() As String
        Get
            Return m_Image_examination_score
        End Get
    End Property
    Private Shared m_Image_examination_score As String = "Image_examination_score"
    Public Shared ReadOnly Property Rehabilitation_score() As String
        Get
            Return m_Rehabilitation_score
        End Get
    End Property
    Private Shared m_Rehabilitation_score As String = "Rehabilitation_score"
    Public Shared ReadOnly Property Mental_score() As String
        Get
            Return m_Mental_score
        End Get
    End Property
    Private Shared m_Mental_score As String = "Mental_score"
    Public Shared ReadOnly Property Radiation_score() As String
        Get
            Return m_Radiation_score
        End Get
    End Property
    Private Shared m_Radiation_score As String = "Radiation_score"
    Public Shared ReadOnly Property Pathology_examination_score() As String
        Get
            Return m_Pathology_examination_score
        End Get
    End Property
    Private Shared m_Pathology_examination_score As String = "Pathology_examination_score"
    Public Shared ReadOnly Property Other_score() As String
        Get
            Return m_Other_score
        End Get
    End Property
    Private Shared m_Other_score As String = "Other_score"
    ''' <summary>
    ''' Total_score is just another name string like the rest. Its value is "Total_score", and this
    ''' class never computes any total from the category members above it.
    ''' </summary>
    Public Shared ReadOnly Property Total_score() As String
        Get
            Return m_Total_score
        End Get
    End Property
    Private Shared m_Total_score As String = "Total_score"
    Public Shared ReadOnly Property Burden_amount() As String
        Get
            Return m_Burden_amount
        End Get
    End Property
    Private Shared m_Burden_amount As String = "Burden_amount"
    Public Shared ReadOnly Property Insurance_combi_id() As String
        Get
            Return m_Insurance_combi_id
        End Get
    End Property
    Private Shared m_Insurance_combi_id As String = "Insurance_combi_id"
    Public Shared ReadOnly Property Insurance_kind() As String
        Get
            Return m_Insurance_kind
        End Get
    End Property
    Private Shared m_Insurance_kind As String = "Insurance_kind"
    Public Shared ReadOnly Property Primary_patient_insurance_id() As String
        Get
            Return m_Primary_patient_insurance_id
        End Get
    End Property
    Private Shared m_Primary_patient_insurance_id As String = "Primary_patient_insurance_id"
    ''' <summary>
    ''' Numbered slots 1 through 4 are separate property-and-field pairs whose strings end in the
    ''' digit. For example, slot 3 is reached only as Patient_public_money_id3, which returns
    ''' "Patient_public_money_id3". Nothing builds these names from an index, so a fifth slot would
    ''' need its own pair.
    ''' </summary>
    Public Shared ReadOnly Property Patient_public_money_id1() As String
        Get
            Return m_Patient_public_money_id1
        End Get
    End Property
    Private Shared m_Patient_public_money_id1 As String = "Patient_public_money_id1"
    Public Shared ReadOnly Property Patient_public_money_id2() As String
        Get
            Return m_Patient_public_money_id2
        End Get
    End Property
    Private Shared m_Patient_public_money_id2 As String = "Patient_public_money_id2"
    Public Shared ReadOnly Property Patient_public_money_id3() As String
        Get
            Return m_Patient_public_money_id3
        End Get
    End Property
    Private Shared m_Patient_public_money_id3 As String = "Patient_public_money_id3"
    Public Shared ReadOnly Property Patient_public_money_id4() As String
        Get
            Return m_Patient_public_money_id4
        End Get
    End Property
    Private Shared m_Patient_public_money_id4 As String = "Patient_public_money_id4"
    Public Shared ReadOnly Property Burden_rate() As String
        Get
            Return m_Burden_rate
        End Get
    End Property
    Private Shared m_Burden_rate As String = "Burden_rate"
    Public Shared ReadOnly Property Upper_amount() As String
        Get
            Return m_Upper_amount
        End Get
    End Property
    Private Shared m_Upper_amount As String = "Upper_amount"
    Public Shared ReadOnly Property No_demand_amount() As String
        Get
            Return m_No_demand_amount
        End Get
    End Property
    Private Shared m_No_demand_amount As String = "No_demand_amount"
    Public Shared ReadOnly Property Overpaying_amount() As String
        Get
            Return m_Overpaying_amount
        End Get
    End Property
    Private Shared m_Overpaying_amount As String = "Overpaying_amount"
    ''' <summary>
    ''' Own expense entries come in three triplets of item id, amount and no-tax flag, numbered 1 to
    ''' 3. The trailing digit is the only thing tying the three names of one entry together. Entry
    ''' 2, for instance, is Own_expense_item_id2, Own_expense2 and Own_expense_no_tax_flag2.
    ''' </summary>
    Public Shared ReadOnly Property Own_expense_item_id1() As String
        Get
            Return m_Own_expense_item_id1
        End Get
    End Property
    Private Shared m_Own_expense_item_id1 As String = "Own_expense_item_id1"
    Public Shared ReadOnly Property Own_expense1() As String
        Get
            Return m_Own_expense1
        End Get
    End Property
    Private Shared m_Own_expense1 As String = "Own_expense1"
    Public Shared ReadOnly Property Own_expense_no_tax_flag1() As String
        Get
            Return m_Own_expense_no_tax_flag1
        End Get
    End Property
    Private Shared m_Own_expense_no_tax_flag1 As String = "Own_expense_no_tax_flag1"
    Public Shared ReadOnly Property Own_expense_item_id2() As String
        Get
            Return m_Own_expense_item_id2
        End Get
    End Property
    Private Shared m_Own_expense_item_id2 As String = "Own_expense_item_id2"
    Public Shared ReadOnly Property Own_expense2() As String
        Get
            Return m_Own_expense2
        End Get
    End Property
    Private Shared m_Own_expense2 As String = "Own_expense2"
    Public Shared ReadOnly Property Own_expense_no_tax_flag2() As String
        Get
            Return m_Own_expense_no_tax_flag2
        End Get
    End Property
    Private Shared m_Own_expense_no_tax_flag2 As String = "Own_expense_no_tax_flag2"
    Public Shared ReadOnly Property Own_expense_item_id3() As String
        Get
            Return m_Own_expense_item_id3
        End Get
    End Property
    Private Shared m_Own_expense_item_id3 As String = "Own_expense_item_id3"
    Public Shared ReadOnly Property Own_expense3() As String
        Get
            Return m_Own_expense3
        End Get
    End Property
    Private Shared m_Own_expense3 As String = "Own_expense3"
    Public Shared ReadOnly Property Own_expense_no_tax_flag3() As String
        Get
            Return m_Own_expense_no_tax_flag3
        End Get
    End Property
    Private Shared m_Own_expense_no_tax_flag3 As String = "Own_expense_no_tax_flag3"
    ''' <summary>
    ''' Total_own_expense_at, Total_own_expense_tax and Total_own_expense are independent strings.
    ''' No code here derives them from the three numbered own expense entries.
    ''' </summary>
    Public Shared ReadOnly Property Total_own_expense_at() As String
        Get
            Return m_Total_own_expense_at
        End Get
    End Property
    Private Shared m_Total_own_expense_at As String = "Total_own_expense_at"
    Public Shared ReadOnly Property Total_own_expense_tax() As String
        Get
            Return m_Total_own_expense_tax
        End Get
    End Property
    Private Shared m_Total_own_expense_tax As String = "Total_own_expense_tax"
    Public Shared ReadOnly Property Total_own_expense() As String
        Get
            Return m_Total_own_expense
        End Get
    End Property
    Private Shared m_Total_own_expense As String = "Total_own_expense"
    Public Shared ReadOnly Property Remarks() As String
        Get
            Return m_Remarks
        End Get
    End Property
    Private Shared m_Remarks As String = "Remarks"
    Public Shared ReadOnly Property Explaining() As String
        Get
            Return m_Explaining
        End Get
    End Property
    Private Shared m_Explaining As String = "Explaining"
    ''' <summary>
    ''' From Demand_amount through Outstanding_amount, each money-related name is a plain literal.
    ''' The class keeps no relation between, say, Total_receipt_amount and Cash_amount, Bank_amount
    ''' or Total_card_amount.
    ''' </summary>
    Public Shared ReadOnly Property Demand_amount() As String
        Get
            Return m_Demand_amount
        End Get
    End Property
    Private Shared m_Demand_amount As String = "Demand_amount"
    Public Shared ReadOnly Property No_demand_recovery() As String
        Get
            Return m_No_demand_recovery
        End Get
    End Property
    Private Shared m_No_demand_recovery As String = "No_demand_recovery"
    Public Shared ReadOnly Property Overpaying_repayment() As String
        Get
            Return m_Overpaying_repayment
        End Get
    End Property
    Private Shared m_Overpaying_repayment As String = "Overpaying_repayment"
    Public Shared ReadOnly Property Outstanding_recovery() As String
        Get
            Return m_Outstanding_recovery
        End Get
    End Property
    Private Shared m_Outstanding_recovery As String = "Outstanding_recovery"
    Public Shared ReadOnly Property Total_receipt_amount() As String
        Get
            Return m_Total_receipt_amount
        End Get
    End Property
    Private Shared m_Total_receipt_amount As String = "Total_receipt_amount"
    Public Shared ReadOnly Property Cash_amount() As String
        Get
            Return m_Cash_amount
        End Get
    End Property
    Private Shared m_Cash_amount As String = "Cash_amount"
    Public Shared ReadOnly Property Bank_amount() As String
        Get
            Return m_Bank_amount
        End Get
    End Property
    Private Shared m_Bank_amount As String = "Bank_amount"
    Public Shared ReadOnly Property Total_card_amount() As String
        Get
            Return m_Total_card_amount
        End Get
    End Property
    Private Shared m_Total_card_amount As String = "Total_card_amount"
    Public Shared ReadOnly Property Outstanding_amount() As String
        Get
            Return m_Outstanding_amount
        End Get
    End Property
    Private Shared m_Outstanding_amount As String = "Outstanding_amount"
    ''' <summary>
    ''' This member ends in "_flg", unlike the "_flag" suffix used on other members. The string
    ''' repeats that exact spelling, so any lookup by text must use "Limit_amount_flg".
    ''' </summary>
    Public Shared ReadOnly Property Limit_amount_flg() As String
        Get
            Return m_Limit_amount_flg
        End Get
    End Property
    Private Shared m_Limit_amount_flg As String = "Limit_amount_flg"
    Public Shared ReadOnly Property Total_payment_amount() As String
        Get
            Return m_Total_payment_amount
        End Get
    End Property
    Private Shared m_Total_payment_amount As String = "Total_payment_amount"
    ''' <summary>
    ''' The six members from Base_id through Data_state appear with identical strings in
    ''' Account_layout and Account_line as well. As a result, Columns.Account_insurance_view.Base_id
    ''' = Columns.Account_line.Base_id evaluates to True, since both are "Base_id".
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    ''' <summary>
    ''' This is the last member. A new name is added as another property-and-field pair whose
    ''' literal matches the member name, which keeps every member returning its own name.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state"
End Class
End Namespace
