' Publishes the column names of an account analysis view as fixed strings. Each column has one
' shared read-only property that returns a private shared field whose text matches the property
' name exactly, so Columns.Account_analysis_view.Pay_date gives "Pay_date". The type cannot be
' created or inherited, so callers read the names straight off the type. The fields are set when
' the type is first used, and no code in the class changes them afterwards. Unlike the other
' column classes in these files, it has no Base_id, create, update or Data_state columns.
Option Strict Off
Namespace Columns
''' <summary>
''' Sealed, so no subclass can add names or hide these ones. It holds 26 name properties and no
''' instance members.
''' </summary>
Public NotInheritable Class Account_analysis_view

   ''' <summary>
   ''' Private and empty, so the type cannot be created from outside. Every member is Shared, so an
   ''' instance would have nothing of its own to hold.
   ''' </summary>
   Private Sub New()
   End Sub

   '患者ID
   Private Shared m_Patient_id As String = "Patient_id"

   ''' <summary>
   ''' Each getter returns its backing field unchanged. With no setter, the text can only differ
   ''' from the literal it was initialised with if code inside this class reassigns the field.
   ''' </summary>
   Public Shared ReadOnly Property Patient_id() As String
      Get
         ' Option Strict Off allows implicit narrowing and late binding in this file, but every
         ' value here is a String returned as a String, so nothing in the class relies on it.
         Return m_Patient_id
      End Get
   End Property

   '郵便番号（自宅）
   Private Shared m_Zip_code_home As String = "Zip_code_home"

   Public Shared ReadOnly Property Zip_code_home() As String
      Get
         Return m_Zip_code_home
      End Get
   End Property

   '精算日
   Private Shared m_Pay_date As String = "Pay_date"

   Public Shared ReadOnly Property Pay_date() As String
      Get
         Return m_Pay_date
      End Get
   End Property

   '広告ID
   Private Shared m_Advertise_id As String = "Advertise_id"

   Public Shared ReadOnly Property Advertise_id() As String
      Get
         Return m_Advertise_id
      End Get
   End Property

   '年齢
   Private Shared m_Age As String = "Age"

   Public Shared ReadOnly Property Age() As String
      Get
         Return m_Age
      End Get
   End Property

   '会計単位ID
   Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"

   ''' <summary>
   ''' Accounting_unit_id and Account_line_id look alike but are separate columns. Each string is
   ''' returned exactly as spelled, including case.
   ''' </summary>
   Public Shared ReadOnly Property Accounting_unit_id() As String
      Get
         Return m_Accounting_unit_id
      End Get
   End Property

   '会計明細ID
   Private Shared m_Account_line_id As String = "Account_line_id"

   Public Shared ReadOnly Property Account_line_id() As String
      Get
         Return m_Account_line_id
      End Get
   End Property

   '科目区分
   Private Shared m_Account_item_kbn As String = "Account_item_kbn"

   Public Shared ReadOnly Property Account_item_kbn() As String
      Get
         Return m_Account_item_kbn
      End Get
   End Property

   '施術項目ID
   Private Shared m_Treatment_id As String = "Treatment_id"

   Public Shared ReadOnly Property Treatment_id() As String
      Get
         Return m_Treatment_id
      End Get
   End Property

   'コースID
   Private Shared m_Course_id As String = "Course_id"

   Public Shared ReadOnly Property Course_id() As String
      Get
         Return m_Course_id
      End Get
   End Property

   '物販ID
   Private Shared m_Goods_id As String = "Goods_id"

   Public Shared ReadOnly Property Goods_id() As String
      Get
         Return m_Goods_id
      End Get
   End Property

   '施術ポジションID
   Private Shared m_Position_id As String = "Position_id"

   Public Shared ReadOnly Property Position_id() As String
      Get
         Return m_Position_id
      End Get
   End Property

   'ポジションID（優先枠）
   Private Shared m_Position2_id As String = "Position2_id"

   ''' <summary>
   ''' Position2_id and Staff2_id put the digit inside the name, while Analysis_item_id1 and
   ''' Analysis_item_id2 put it at the end. Code that builds these names by joining text must follow
   ''' each spelling separately.
   ''' </summary>
   Public Shared ReadOnly Property Position2_id() As String
      Get
         Return m_Position2_id
      End Get
   End Property

   '担当スタッフID
   Private Shared m_Staff_id As String = "Staff_id"

   Public Shared ReadOnly Property Staff_id() As String
      Get
         Return m_Staff_id
      End Get
   End Property

   'スタッフID（優先枠）
   Private Shared m_Staff2_id As String = "Staff2_id"

   Public Shared ReadOnly Property Staff2_id() As String
      Get
         Return m_Staff2_id
      End Get
   End Property

   '金額
   Private Shared m_Amount As String = "Amount"

   Public Shared ReadOnly Property Amount() As String
      Get
         Return m_Amount
      End Get
   End Property

   '実質金額
   Private Shared m_Amount_true As String = "Amount_true"

   ''' <summary>
   ''' Amount_true sits beside Amount as its own column. This class only names both and sets no
   ''' relation between their values.
   ''' </summary>
   Public Shared ReadOnly Property Amount_true() As String
      Get
         Return m_Amount_true
      End Get
   End Property

   'コース残金額
   Private Shared m_Course_balance As String = "Course_balance"

   Public Shared ReadOnly Property Course_balance() As String
      Get
         Return m_Course_balance
      End Get
   End Property

   'コース会計区分
   Private Shared m_Course_account_kbn As String = "Course_account_kbn"

   Public Shared ReadOnly Property Course_account_kbn() As String
      Get
         Return m_Course_account_kbn
      End Get
   End Property

   '数量
   Private Shared m_Quantity As String = "Quantity"

   Public Shared ReadOnly Property Quantity() As String
      Get
         Return m_Quantity
      End Get
   End Property

   '解析項目ID1
   Private Shared m_Analysis_item_id1 As String = "Analysis_item_id1"

   Public Shared ReadOnly Property Analysis_item_id1() As String
      Get
         Return m_Analysis_item_id1
      End Get
   End Property

   '解析項目ID2
   Private Shared m_Analysis_item_id2 As String = "Analysis_item_id2"

   Public Shared ReadOnly Property Analysis_item_id2() As String
      Get
         Return m_Analysis_item_id2
      End Get
   End Property

   '親会計項目ID
   Private Shared m_Parent_account_item_id As String = "Parent_account_item_id"

   Public Shared ReadOnly Property Parent_account_item_id() As String
      Get
         Return m_Parent_account_item_id
      End Get
   End Property

   'コード
   Private Shared m_Code As String = "Code"

   ''' <summary>
   ''' Code returns just "Code", with no prefix, so this name alone does not show which table or
   ''' view it came from.
   ''' </summary>
   Public Shared ReadOnly Property Code() As String
      Get
         Return m_Code
      End Get
   End Property

   '都道府県
   Private Shared m_Pref As String = "Pref"

   Public Shared ReadOnly Property Pref() As String
      Get
         Return m_Pref
      End Get
   End Property

   '市区郡
   Private Shared m_City As String = "City"

   ''' <summary>
   ''' City is the last of the 26 names. Adding a column means adding a private shared field and a
   ''' matching read-only property in the same pattern, so the returned text keeps matching the
   ''' property name.
   ''' </summary>
   Public Shared ReadOnly Property City() As String
      Get
         Return m_City
      End Get
   End Property

End Class
End Namespace
