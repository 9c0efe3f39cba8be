' Names the twelve columns of the account card record as fixed strings. Each is exposed by a
' shared read-only property that returns a private field holding the same text as the property
' name. The type is sealed and has a private constructor, so it is used only through its shared
' members. Its last ten names, from Pay_date to Data_state, appear with the same spellings in
' Account_insurance_card.
Option Strict Off
Namespace Columns
''' <summary>
''' Sealed with no instance members, so there is nothing to override or create.
''' </summary>
Public NotInheritable Class Account_card

   Private Sub New()
   End Sub

   '会計カードID
   Private Shared m_Account_card_id As String = "Account_card_id"

   ''' <summary>
   ''' Account_card_id and Account_id are the only two names that set this class apart from
   ''' Account_insurance_card, which has Account_insurance_card_id and Account_insurance_id in their
   ''' place.
   ''' </summary>
   Public Shared ReadOnly Property Account_card_id() As String
      Get
         Return m_Account_card_id
      End Get
   End Property

   '会計ID
   Private Shared m_Account_id As String = "Account_id"

   Public Shared ReadOnly Property Account_id() As String
      Get
         Return m_Account_id
      End Get
   End Property

   '精算日
   Private Shared m_Pay_date As String = "Pay_date"

   Public Shared ReadOnly Property Pay_date() As String
      Get
         Return m_Pay_date
      End Get
   End Property

   'カード種別ID
   Private Shared m_Card_category_id As String = "Card_category_id"

   Public Shared ReadOnly Property Card_category_id() As String
      Get
         Return m_Card_category_id
      End Get
   End Property

   '支払形態ID
   Private Shared m_Payment_type_id As String = "Payment_type_id"

   Public Shared ReadOnly Property Payment_type_id() As String
      Get
         Return m_Payment_type_id
      End Get
   End Property

   'カード金額
   Private Shared m_Amount_card As String = "Amount_card"

   ''' <summary>
   ''' Amount_card is spelled the same here, in Account_card_search_view and in
   ''' Account_insurance_card, so all three classes return identical text for it.
   ''' </summary>
   Public Shared ReadOnly Property Amount_card() As String
      Get
         Return m_Amount_card
      End Get
   End Property

   '拠点ID
   Private Shared m_Base_id As String = "Base_id"

   ''' <summary>
   ''' Base_id through Data_state form a six-name block that is also declared, with identical
   ''' spellings, in Account_card_search_view, Account_insurance and Account_insurance_card.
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
         ' Data_state is the last of the twelve properties. The getter returns the field as is, so
         ' the name is fixed once the type is initialised.
         Return m_Data_state
      End Get
   End Property

End Class
End Namespace
