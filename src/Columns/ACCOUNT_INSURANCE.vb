' Names the columns of the insurance accounting record as fixed strings. These cover the category
' scores and total, burden and limit figures, three own-expense items with their tax flags,
' settlement and payment amounts, register figures, and the common base and audit columns. Each
' name is a private shared string returned unchanged by a shared read-only property of the same
' name. The sealed type with its private constructor is used only through those members. The class
' holds names only; it does no arithmetic and ties no column's value to another's.
Option Strict Off
Namespace Columns
''' <summary>
''' Sealed holder of name constants; there are no instance members to override or create.
''' </summary>
Public NotInheritable Class Account_insurance

   ''' <summary>
   ''' Private so the type cannot be created from outside; only the Shared properties are meant to
   ''' be read.
   ''' </summary>
   Private Sub New()
   End Sub

   '保険会計ID
   Private Shared m_Account_insurance_id As String = "Account_insurance_id"

   ''' <summary>
   ''' Account_insurance_id is also declared in Account_insurance_card with the same text, so both
   ''' classes give one spelling for that column.
   ''' </summary>
   Public Shared ReadOnly Property Account_insurance_id() As String
      Get
         Return m_Account_insurance_id
      End Get
   End Property

   '患者ID
   Private Shared m_Patient_id As String = "Patient_id"

   Public Shared ReadOnly Property Patient_id() As String
      Get
         Return m_Patient_id
      End Get
   End Property

   '診療日
   Private Shared m_Examination_date As String = "Examination_date"

   Public Shared ReadOnly Property Examination_date() As String
      Get
         Return m_Examination_date
      End Get
   End Property

   '施術担当者ID
   Private Shared m_Treatment_user_id As String = "Treatment_user_id"

   Public Shared ReadOnly Property Treatment_user_id() As String
      Get
         Return m_Treatment_user_id
      End Get
   End Property

   'シーケンス
   Private Shared m_Seq As String = "Seq"

   ''' <summary>
   ''' The property and the string are both the short form "Seq".
   ''' </summary>
   Public Shared ReadOnly Property Seq() As String
      Get
         Return m_Seq
      End Get
   End Property

   '領収集計区分ID
   Private Shared m_Division_receipt_sum_id As String = "Division_receipt_sum_id"

   Public Shared ReadOnly Property Division_receipt_sum_id() As String
      Get
         Return m_Division_receipt_sum_id
      End Get
   End Property

   '診療点数
   Private Shared m_Medical_examination_score As String = "Medical_examination_score"

   ''' <summary>
   ''' The category score names from Medical_examination_score to Other_score all end in _score, and
   ''' Total_score follows them. This class does not compute Total_score from the other scores.
   ''' </summary>
   Public Shared ReadOnly Property Medical_examination_score() As String
      Get
         Return m_Medical_examination_score
      End Get
   End Property

   '医学管理点数
   Private Shared m_Medical_management_score As String = "Medical_management_score"

   Public Shared ReadOnly Property Medical_management_score() As String
      Get
         Return m_Medical_management_score
      End Get
   End Property

   '在宅医療点数
   Private Shared m_Home_medical_score As String = "Home_medical_score"

   Public Shared ReadOnly Property Home_medical_score() As String
      Get
         Return m_Home_medical_score
      End Get
   End Property

   '投薬点数
   Private Shared m_Medicine_score As String = "Medicine_score"

   Public Shared ReadOnly Property Medicine_score() As String
      Get
         Return m_Medicine_score
      End Get
   End Property

   '注射点数
   Private Shared m_Injection_score As String = "Injection_score"

   Public Shared ReadOnly Property Injection_score() As String
      Get
         Return m_Injection_score
      End Get
   End Property

   '処置点数
   Private Shared m_Treatment_score As String = "Treatment_score"

   Public Shared ReadOnly Property Treatment_score() As String
      Get
         Return m_Treatment_score
      End Get
   End Property

   '手術点数
   Private Shared m_Operation_score As String = "Operation_score"

   Public Shared ReadOnly Property Operation_score() As String
      Get
         Return m_Operation_score
      End Get
   End Property

   '麻酔点数
   Private Shared m_Esthesia_score As String = "Esthesia_score"

   ''' <summary>
   ''' The string is returned exactly as "Esthesia_score", so any reference to this column must use
   ''' this text.
   ''' </summary>
   Public Shared ReadOnly Property Esthesia_score() As String
      Get
         Return m_Esthesia_score
      End Get
   End Property

   '検査点数
   Private Shared m_Inspection_score As String = "Inspection_score"

   Public Shared ReadOnly Property Inspection_score() As String
      Get
         Return m_Inspection_score
      End Get
   End Property

   '画像診断点数
   Private Shared m_Image_examination_score As String = "Image_examination_score"

   Public Shared ReadOnly Property Image_examination_score() As String
      Get
         Return m_Image_examination_score
      End Get
   End Property

   'リハビリテーション点数
   Private Shared m_Rehabilitation_score As String = "Rehabilitation_score"

   Public Shared ReadOnly Property Rehabilitation_score() As String
      Get
         Return m_Rehabilitation_score
      End Get
   End Property

   '精神点数
   Private Shared m_Mental_score As String = "Mental_score"

   Public Shared ReadOnly Property Mental_score() As String
      Get
         Return m_Mental_score
      End Get
   End Property

   '放射線治療点数
   Private Shared m_Radiation_score As String = "Radiation_score"

   Public Shared ReadOnly Property Radiation_score() As String
      Get
         Return m_Radiation_score
      End Get
   End Property

   '病理診断点数
   Private Shared m_Pathology_examination_score As String = "Pathology_examination_score"

   Public Shared ReadOnly Property Pathology_examination_score() As String
      Get
         Return m_Pathology_examination_score
      End Get
   End Property

   'その他点数
   Private Shared m_Other_score As String = "Other_score"

   Public Shared ReadOnly Property Other_score() As String
      Get
         Return m_Other_score
      End Get
   End Property

   '合計点数
   Private Shared m_Total_score As String = "Total_score"

   Public Shared ReadOnly Property Total_score() As String
      Get
         Return m_Total_score
      End Get
   End Property

   '自己負担額
   Private Shared m_Burden_amount As String = "Burden_amount"

   ''' <summary>
   ''' Burden_amount, Burden_rate and Upper_amount are separate column names, and no relation
   ''' between their values is expressed here.
   ''' </summary>
   Public Shared ReadOnly Property Burden_amount() As String
      Get
         Return m_Burden_amount
      End Get
   End Property

   '保険組合せID
   Private Shared m_Insurance_combi_id As String = "Insurance_combi_id"

   Public Shared ReadOnly Property Insurance_combi_id() As String
      Get
         Return m_Insurance_combi_id
      End Get
   End Property

   '負担率
   Private Shared m_Burden_rate As String = "Burden_rate"

   Public Shared ReadOnly Property Burden_rate() As String
      Get
         Return m_Burden_rate
      End Get
   End Property

   '上限額
   Private Shared m_Upper_amount As String = "Upper_amount"

   Public Shared ReadOnly Property Upper_amount() As String
      Get
         Return m_Upper_amount
      End Get
   End Property

   '未要求額
   Private Shared m_No_demand_amount As String = "No_demand_amount"

   Public Shared ReadOnly Property No_demand_amount() As String
      Get
         Return m_No_demand_amount
      End Get
   End Property

   '過払額
   Private Shared m_Overpaying_amount As String = "Overpaying_amount"

   Public Shared ReadOnly Property Overpaying_amount() As String
      Get
         Return m_Overpaying_amount
      End Get
   End Property

   '自費項目ID1
   Private Shared m_Own_expense_item_id1 As String = "Own_expense_item_id1"

   ''' <summary>
   ''' Own-expense items come in three numbered triples, Own_expense_item_idN, Own_expenseN and
   ''' Own_expense_no_tax_flagN for N from 1 to 3. Code stepping through them must use all three
   ''' names with the same N.
   ''' </summary>
   Public Shared ReadOnly Property Own_expense_item_id1() As String
      Get
         Return m_Own_expense_item_id1
      End Get
   End Property

   '自費1
   Private Shared m_Own_expense1 As String = "Own_expense1"

   Public Shared ReadOnly Property Own_expense1() As String
      Get
         Return m_Own_expense1
      End Get
   End Property

   '自費税区分1
   Private Shared m_Own_expense_no_tax_flag1 As String = "Own_expense_no_tax_flag1"

   Public Shared ReadOnly Property Own_expense_no_tax_flag1() As String
      Get
         Return m_Own_expense_no_tax_flag1
      End Get
   End Property

   '自費項目ID2
   Private Shared m_Own_expense_item_id2 As String = "Own_expense_item_id2"

   Public Shared ReadOnly Property Own_expense_item_id2() As String
      Get
         Return m_Own_expense_item_id2
      End Get
   End Property

   '自費2
   Private Shared m_Own_expense2 As String = "Own_expense2"

   Public Shared ReadOnly Property Own_expense2() As String
      Get
         Return m_Own_expense2
      End Get
   End Property

   '自費税区分2
   Private Shared m_Own_expense_no_tax_flag2 As String = "Own_expense_no_tax_flag2"

   Public Shared ReadOnly Property Own_expense_no_tax_flag2() As String
      Get
         Return m_Own_expense_no_tax_flag2
      End Get
   End Property

   '自費項目ID3
   Private Shared m_Own_expense_item_id3 As String = "Own_expense_item_id3"

   Public Shared ReadOnly Property Own_expense_item_id3() As String
      Get
         Return m_Own_expense_item_id3
      End Get
   End Property

   '自費3
   Private Shared m_Own_expense3 As String = "Own_expense3"

   Public Shared ReadOnly Property Own_expense3() As String
      Get
         Return m_Own_expense3
      End Get
   End Property

   '自費税区分3
   Private Shared m_Own_expense_no_tax_flag3 As String = "Own_expense_no_tax_flag3"

   Public Shared ReadOnly Property Own_expense_no_tax_flag3() As String
      Get
         Return m_Own_expense_no_tax_flag3
      End Get
   End Property

   '総自費（税抜）
   Private Shared m_Total_own_expense_at As String = "Total_own_expense_at"

   ''' <summary>
   ''' Total_own_expense_at, Total_own_expense_tax and Total_own_expense are three distinct names.
   ''' Nothing here makes the first two add up to the third.
   ''' </summary>
   Public Shared ReadOnly Property Total_own_expense_at() As String
      Get
         Return m_Total_own_expense_at
      End Get
   End Property

   '税金
   Private Shared m_Total_own_expense_tax As String = "Total_own_expense_tax"

   Public Shared ReadOnly Property Total_own_expense_tax() As String
      Get
         Return m_Total_own_expense_tax
      End Get
   End Property

   '総自費
   Private Shared m_Total_own_expense As String = "Total_own_expense"

   Public Shared ReadOnly Property Total_own_expense() As String
      Get
         Return m_Total_own_expense
      End Get
   End Property

   '備考
   Private Shared m_Remarks As String = "Remarks"

   Public Shared ReadOnly Property Remarks() As String
      Get
         Return m_Remarks
      End Get
   End Property

   '説明事項
   Private Shared m_Explaining As String = "Explaining"

   Public Shared ReadOnly Property Explaining() As String
      Get
         Return m_Explaining
      End Get
   End Property

   '要求金額
   Private Shared m_Demand_amount As String = "Demand_amount"

   ''' <summary>
   ''' Demand_amount, No_demand_recovery, Overpaying_repayment and Outstanding_recovery are
   ''' independent names, and their values are not linked to No_demand_amount or Overpaying_amount
   ''' by this class.
   ''' </summary>
   Public Shared ReadOnly Property Demand_amount() As String
      Get
         Return m_Demand_amount
      End Get
   End Property

   '未要求額回収
   Private Shared m_No_demand_recovery As String = "No_demand_recovery"

   Public Shared ReadOnly Property No_demand_recovery() As String
      Get
         Return m_No_demand_recovery
      End Get
   End Property

   '過払金払戻
   Private Shared m_Overpaying_repayment As String = "Overpaying_repayment"

   Public Shared ReadOnly Property Overpaying_repayment() As String
      Get
         Return m_Overpaying_repayment
      End Get
   End Property

   '前回未収回収額
   Private Shared m_Outstanding_recovery As String = "Outstanding_recovery"

   Public Shared ReadOnly Property Outstanding_recovery() As String
      Get
         Return m_Outstanding_recovery
      End Get
   End Property

   '本日精算額
   Private Shared m_Total_receipt_amount As String = "Total_receipt_amount"

   ''' <summary>
   ''' Total_receipt_amount, Cash_amount, Total_card_amount and Outstanding_amount are distinct
   ''' names. Per-card amounts are named Amount_card in Account_insurance_card, a different string
   ''' from Total_card_amount.
   ''' </summary>
   Public Shared ReadOnly Property Total_receipt_amount() As String
      Get
         Return m_Total_receipt_amount
      End Get
   End Property

   '現金金額
   Private Shared m_Cash_amount As String = "Cash_amount"

   Public Shared ReadOnly Property Cash_amount() As String
      Get
         Return m_Cash_amount
      End Get
   End Property

   'カード合計金額
   Private Shared m_Total_card_amount As String = "Total_card_amount"

   Public Shared ReadOnly Property Total_card_amount() As String
      Get
         Return m_Total_card_amount
      End Get
   End Property

   '未収金額
   Private Shared m_Outstanding_amount As String = "Outstanding_amount"

   Public Shared ReadOnly Property Outstanding_amount() As String
      Get
         Return m_Outstanding_amount
      End Get
   End Property

   '上限額フラグ
   Private Shared m_Limit_amount_flg As String = "Limit_amount_flg"

   ''' <summary>
   ''' This name uses flg rather than the _flag spelling used elsewhere, including
   ''' Own_expense_no_tax_flag1 in this class. The exact text "Limit_amount_flg" must be used.
   ''' </summary>
   Public Shared ReadOnly Property Limit_amount_flg() As String
      Get
         Return m_Limit_amount_flg
      End Get
   End Property

   '総支払額
   Private Shared m_Total_payment_amount As String = "Total_payment_amount"

   Public Shared ReadOnly Property Total_payment_amount() As String
      Get
         Return m_Total_payment_amount
      End Get
   End Property

   '処方備考
   Private Shared m_Prescription_remarks As String = "Prescription_remarks"

   Public Shared ReadOnly Property Prescription_remarks() As String
      Get
         Return m_Prescription_remarks
      End Get
   End Property

   '会計現金金額（レジ締め合わせ対象額）
   Private Shared m_Amount_cash_register As String = "Amount_cash_register"

   ''' <summary>
   ''' Amount_cash_register, Amount_receipt_register and Change_register share the _register suffix
   ''' and are three separate columns.
   ''' </summary>
   Public Shared ReadOnly Property Amount_cash_register() As String
      Get
         Return m_Amount_cash_register
      End Get
   End Property

   '会計クレジット金額（レジ締め合わせ対象額）
   Private Shared m_Amount_receipt_register As String = "Amount_receipt_register"

   Public Shared ReadOnly Property Amount_receipt_register() As String
      Get
         Return m_Amount_receipt_register
      End Get
   End Property

   'おつり（レジ締め合わせ対象額）
   Private Shared m_Change_register As String = "Change_register"

   Public Shared ReadOnly Property Change_register() As String
      Get
         Return m_Change_register
      End Get
   End Property

   '拠点ID
   Private Shared m_Base_id As String = "Base_id"

   ''' <summary>
   ''' Base_id to Data_state is the six-name block also declared, with identical spellings, in
   ''' Account_card, Account_card_search_view and Account_insurance_card.
   ''' </summary>
   Public Shared ReadOnly Property Base_id() As String
      Get
         Return m_Base_id
      End Get
   End Property

   '作成日時
   Private Shared m_Create_date As String = "Create_date"

   Public Shared ReadOnly Property Create_date() As String
      Get
         Return m_Create_date
      End Get
   End Property

   '作成者ID
   Private Shared m_Create_user_id As String = "Create_user_id"

   Public Shared ReadOnly Property Create_user_id() As String
      Get
         Return m_Create_user_id
      End Get
   End Property

   '更新日時
   Private Shared m_Update_date As String = "Update_date"

   Public Shared ReadOnly Property Update_date() As String
      Get
         Return m_Update_date
      End Get
   End Property

   '更新者ID
   Private Shared m_Update_user_id As String = "Update_user_id"

   Public Shared ReadOnly Property Update_user_id() As String
      Get
         Return m_Update_user_id
      End Get
   End Property

   'データ状態区分
   Private Shared m_Data_state As String = "Data_state"

   Public Shared ReadOnly Property Data_state() As String
      Get
         Return m_Data_state
      End Get
   End Property

   '振込金額
   Private Shared m_Bank_amount As String = "Bank_amount"

   ''' <summary>
   ''' Bank_amount is declared after Data_state, outside the shared six-name block, though it is an
   ''' amount column. Its position in the class has no effect on the value returned.
   ''' </summary>
   Public Shared ReadOnly Property Bank_amount() As String
      Get
         Return m_Bank_amount
      End Get
   End Property

End Class
End Namespace
