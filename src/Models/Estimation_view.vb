' Holds one flattened row that joins estimate header fields and one estimate line's fields in a
' single object. It also adds text columns for treatment, goods, action, staff and staff job
' names, which Estimation and Estimation_line do not hold. Since each instance holds one
' Estimation_line_id, a header with several lines needs one instance per line, each repeating the
' header values. PrimaryID therefore returns the line id, and no property here carries a
' DataObjectField key attribute. Every accessor only stores and returns its own field.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' 見積書参照
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Estimation_view
  Inherits Common.Model

#Region "フィールド(メンバー)定義"

  '////////////////////////////////////////////////////////////////////////////////
  '// フィールド(メンバー)定義
  '////////////////////////////////////////////////////////////////////////////////
  Private m_Estimation_id As Int32
  ''' <summary>
  ''' From Patient_id through Remarks, the fields match Estimation's header fields in name and type.
  ''' </summary>
  Private m_Patient_id As Int32
  Private m_Estimation_date As Date
  Private m_Estimation_amount_total_at As Decimal
  Private m_Estimation_amount_total_tax As Decimal
  Private m_Estimation_amount_total As Decimal
  Private m_Remarks As String
  ''' <summary>
  ''' Line columns start here: Estimation_line_id and Account_item_kbn match Estimation_line. The
  ''' name fields between the ids are extra text columns that Estimation_line lacks.
  ''' </summary>
  Private m_Estimation_line_id As Int32
  Private m_Account_item_kbn As AccountItemKbn
  Private m_Treatment_id As Int32
  ''' <summary>
  ''' Treatment_name, Goods_name and Actions_name each sit next to their id, but Course_id has no
  ''' matching name field.
  ''' </summary>
  Private m_Treatment_name As String
  Private m_Course_id As Int32
  Private m_Goods_id As Int32
  Private m_Goods_name As String
  Private m_Actions_id As Int32
  Private m_Actions_name As String
  ''' <summary>
  ''' Amount, No_tax_flag, Amount_before, Discount_rate and Discount_amount match Estimation_line in
  ''' name and type. As there, nothing here derives one from another.
  ''' </summary>
  Private m_Amount As Decimal
  Private m_No_tax_flag As Boolean
  Private m_Amount_before As Decimal
  Private m_Discount_rate As Decimal
  Private m_Discount_amount As Decimal
  ''' <summary>
  ''' From Discount_id to Estimation_expire, the fields return to header columns found in
  ''' Estimation. Estimation's Age, Print_estimation_flag, Fixed_flag and Accounting_unit_id are not
  ''' carried in this class.
  ''' </summary>
  Private m_Discount_id As Int32
  Private m_Estimation_name As String
  Private m_Estimation_amount_deposit As Decimal
  Private m_Staff1_id As Int32
  Private m_Staff2_id As Int32
  ''' <summary>
  ''' The staff name and job name strings are stored separately from Staff1_id and Staff2_id.
  ''' Setting an id does not change any name field, and the reverse holds too.
  ''' </summary>
  Private m_Staff_name1 As String
  Private m_Staff_name2 As String
  Private m_Staff_job_name1 As String
  Private m_Staff_job_name2 As String
  Private m_Estimation_expire As Int32
  ''' <summary>
  ''' Estimation_comment and Quantity are line columns again. Estimation_line's Staff_id and Seq are
  ''' not carried.
  ''' </summary>
  Private m_Estimation_comment As String
  Private m_Quantity As Decimal
  Private m_Base_id As Int32
  Private m_Create_date As Date
  Private m_Create_user_id As Int32
  Private m_Update_date As Date
  Private m_Update_user_id As Int32
  ''' <summary>
  ''' The DataState enum is used here, as in Estimation_line, while Estimation stores Data_state as
  ''' Int32. The class has only one set of audit fields, so an instance holds one Create/Update set,
  ''' not separate values for header and line.
  ''' </summary>
  Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "コンストラクタ"

  '////////////////////////////////////////////////////////////////////////////////
  '// コンストラクタ定義
  '////////////////////////////////////////////////////////////////////////////////
  ''' <summary>
  ''' コンストラクタデフォルト
  ''' </summary>
  Sub New()

  End Sub

  ''' <summary>
  ''' コンストラクタ
  ''' </summary>
  Sub New( _
  ByVal estimation_id As Int32, _
  ByVal patient_id As Int32, _
  ByVal estimation_date As Date, _
  ByVal estimation_amount_total_at As Decimal, _
  ByVal estimation_amount_total_tax As Decimal, _
  ByVal estimation_amount_total As Decimal, _
  ByVal remarks As String, _
  ByVal estimation_line_id As Int32, _
  ByVal account_item_kbn As AccountItemKbn, _
  ByVal treatment_id As Int32, _
  ByVal treatment_name As String, _
  ByVal course_id As Int32, _
  ByVal goods_id As Int32, _
  ByVal goods_name As String, _
  ByVal actions_id As Int32, _
  ByVal actions_name As String, _
  ByVal amount As Decimal, _
  ByVal no_tax_flag As Boolean, _
  ByVal amount_before As Decimal, _
  ByVal discount_rate As Decimal, _
  ByVal discount_amount As Decimal, _
  ByVal discount_id As Int32, _
  ByVal estimation_name As String, _
  ByVal estimation_amount_deposit As Decimal, _
  ByVal staff1_id As Int32, _
  ByVal staff2_id As Int32, _
  ByVal staff_name1 As String, _
  ByVal staff_name2 As String, _
  ByVal staff_job_name1 As String, _
  ByVal staff_job_name2 As String, _
  ByVal estimation_expire As Int32, _
  ByVal estimation_comment As String, _
  ByVal quantity As Decimal, _
  ByVal base_id As Int32, _
  ByVal create_date As Date, _
  ByVal create_user_id As Int32, _
  ByVal update_date As Date, _
  ByVal update_user_id As Int32, _
  ByVal data_state As FENDAZA.Common.Enums.DataState)

  End Sub
#End Region

#Region "プロパティ"
  '////////////////////////////////////////////////////////////////////////////////
  '// プロパティ定義
  '////////////////////////////////////////////////////////////////////////////////

  Public Property Estimation_id() As Int32
    Get
      ' Estimation_id has no DataObjectField attribute here, although Estimation marks its
      ' Estimation_id as the key. Rows of one estimate share this value.
      Return m_Estimation_id
    End Get
    Set(ByVal value As Int32)
      m_Estimation_id = value
    End Set
  End Property

  Public Property Patient_id() As Int32
    Get
      Return m_Patient_id
    End Get
    Set(ByVal value As Int32)
      m_Patient_id = value
    End Set
  End Property

  Public Property Estimation_date() As Date
    Get
      Return m_Estimation_date
    End Get
    Set(ByVal value As Date)
      m_Estimation_date = value
    End Set
  End Property

  Public Property Estimation_amount_total_at() As Decimal
    Get
      Return m_Estimation_amount_total_at
    End Get
    Set(ByVal value As Decimal)
      m_Estimation_amount_total_at = value
    End Set
  End Property

  Public Property Estimation_amount_total_tax() As Decimal
    Get
      Return m_Estimation_amount_total_tax
    End Get
    Set(ByVal value As Decimal)
      m_Estimation_amount_total_tax = value
    End Set
  End Property

  Public Property Estimation_amount_total() As Decimal
    Get
      Return m_Estimation_amount_total
    End Get
    Set(ByVal value As Decimal)
      m_Estimation_amount_total = value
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

  Public Property Estimation_line_id() As Int32
    Get
      Return m_Estimation_line_id
    End Get
    Set(ByVal value As Int32)
      m_Estimation_line_id = value
    End Set
  End Property

  Public Property Account_item_kbn() As AccountItemKbn
    Get
      Return m_Account_item_kbn
    End Get
    Set(ByVal value As AccountItemKbn)
      m_Account_item_kbn = value
    End Set
  End Property

  Public Property Treatment_id() As Int32
    Get
      Return m_Treatment_id
    End Get
    Set(ByVal value As Int32)
      m_Treatment_id = value
    End Set
  End Property

  Public Property Treatment_name() As String
    Get
      Return m_Treatment_name
    End Get
    Set(ByVal value As String)
      m_Treatment_name = value
    End Set
  End Property

  Public Property Course_id() As Int32
    Get
      Return m_Course_id
    End Get
    Set(ByVal value As Int32)
      m_Course_id = value
    End Set
  End Property

  Public Property Goods_id() As Int32
    Get
      Return m_Goods_id
    End Get
    Set(ByVal value As Int32)
      m_Goods_id = value
    End Set
  End Property

  Public Property Goods_name() As String
    Get
      Return m_Goods_name
    End Get
    Set(ByVal value As String)
      m_Goods_name = value
    End Set
  End Property

  Public Property Actions_id() As Int32
    Get
      Return m_Actions_id
    End Get
    Set(ByVal value As Int32)
      m_Actions_id = value
    End Set
  End Property

  Public Property Actions_name() As String
    Get
      Return m_Actions_name
    End Get
    Set(ByVal value As String)
      m_Actions_name = value
    End Set
  End Property

  Public Property Amount() As Decimal
    Get
      Return m_Amount
    End Get
    Set(ByVal value As Decimal)
      m_Amount = value
    End Set
  End Property

  Public Property No_tax_flag() As Boolean
    Get
      Return m_No_tax_flag
    End Get
    Set(ByVal value As Boolean)
      m_No_tax_flag = value
    End Set
  End Property

  Public Property Amount_before() As Decimal
    Get
      Return m_Amount_before
    End Get
    Set(ByVal value As Decimal)
      m_Amount_before = value
    End Set
  End Property

  Public Property Discount_rate() As Decimal
    Get
      Return m_Discount_rate
    End Get
    Set(ByVal value As Decimal)
      m_Discount_rate = value
    End Set
  End Property

  Public Property Discount_amount() As Decimal
    Get
      Return m_Discount_amount
    End Get
    Set(ByVal value As Decimal)
      m_Discount_amount = value
    End Set
  End Property

  Public Property Discount_id() As Int32
    Get
      Return m_Discount_id
    End Get
    Set(ByVal value As Int32)
      m_Discount_id = value
    End Set
  End Property

  Public Property Estimation_name() As String
    Get
      Return m_Estimation_name
    End Get
    Set(ByVal value As String)
      m_Estimation_name = value
    End Set
  End Property

  Public Property Estimation_amount_deposit() As Decimal
    Get
      Return m_Estimation_amount_deposit
    End Get
    Set(ByVal value As Decimal)
      m_Estimation_amount_deposit = value
    End Set
  End Property

  Public Property Staff1_id() As Int32
    Get
      Return m_Staff1_id
    End Get
    Set(ByVal value As Int32)
      m_Staff1_id = value
    End Set
  End Property

  Public Property Staff2_id() As Int32
    Get
      Return m_Staff2_id
    End Get
    Set(ByVal value As Int32)
      m_Staff2_id = value
    End Set
  End Property

  Public Property Staff_name1() As String
    Get
      Return m_Staff_name1
    End Get
    Set(ByVal value As String)
      m_Staff_name1 = value
    End Set
  End Property

  Public Property Staff_name2() As String
    Get
      Return m_Staff_name2
    End Get
    Set(ByVal value As String)
      m_Staff_name2 = value
    End Set
  End Property

  Public Property Staff_job_name1() As String
    Get
      Return m_Staff_job_name1
    End Get
    Set(ByVal value As String)
      m_Staff_job_name1 = value
    End Set
  End Property

  Public Property Staff_job_name2() As String
    Get
      Return m_Staff_job_name2
    End Get
    Set(ByVal value As String)
      m_Staff_job_name2 = value
    End Set
  End Property

  Public Property Estimation_expire() As Int32
    Get
      Return m_Estimation_expire
    End Get
    Set(ByVal value As Int32)
      m_Estimation_expire = value
    End Set
  End Property

  Public Property Estimation_comment() As String
    Get
      Return m_Estimation_comment
    End Get
    Set(ByVal value As String)
      m_Estimation_comment = value
    End Set
  End Property

  Public Property Quantity() As Decimal
    Get
      Return m_Quantity
    End Get
    Set(ByVal value As Decimal)
      m_Quantity = value
    End Set
  End Property

  Public Property Base_id() As Int32
    Get
      Return m_Base_id
    End Get
    Set(ByVal value As Int32)
      m_Base_id = value
    End Set
  End Property

  Public Property Create_date() As Date
    Get
      Return m_Create_date
    End Get
    Set(ByVal value As Date)
      m_Create_date = value
    End Set
  End Property

  Public Property Create_user_id() As Int32
    Get
      Return m_Create_user_id
    End Get
    Set(ByVal value As Int32)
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

  Public Property Update_user_id() As Int32
    Get
      Return m_Update_user_id
    End Get
    Set(ByVal value As Int32)
      m_Update_user_id = value
    End Set
  End Property

  Public Property Data_state() As FENDAZA.Common.Enums.DataState
    Get
      Return m_Data_state
    End Get
    Set(ByVal value As FENDAZA.Common.Enums.DataState)
      m_Data_state = value
    End Set
  End Property


#End Region

#Region "オーバーライド"

  Public Overrides ReadOnly Property PrimaryID() As Integer
    Get
      ' Returns the line id because Estimation_id repeats across the rows of one estimate. A row
      ' whose Estimation_line_id was never set reports 0.
      Return m_Estimation_line_id
    End Get
  End Property

#End Region
End Class

End Namespace
