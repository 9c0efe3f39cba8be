' Holds one estimate line: an Estimation_id, an AccountItemKbn category, four item ids, quantity,
' staff, Amount, Amount_before, a discount rate and amount, a tax flag, a comment and a Seq
' number. Each property stores and returns its own field with no checks or arithmetic, so the
' amount and discount values relate only as the filling code makes them. Both PrimaryID and the
' DataObjectField key point at Estimation_line_id. Estimation_view repeats most of these line
' fields under the same names, next to extra name columns.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' 見積書明細
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Estimation_line
  Inherits Common.Model

#Region "フィールド(メンバー)定義"

  '////////////////////////////////////////////////////////////////////////////////
  '// フィールド(メンバー)定義
  '////////////////////////////////////////////////////////////////////////////////
  Private m_Estimation_line_id As Int32
  ''' <summary>
  ''' Estimation_id has the same name and type as Estimation's key but is not marked as a key here;
  ''' only Estimation_line_id carries that attribute.
  ''' </summary>
  Private m_Estimation_id As Int32
  Private m_Account_item_kbn As AccountItemKbn
  ''' <summary>
  ''' Treatment_id, Course_id, Goods_id and Actions_id are independent Int32 fields that default to
  ''' 0. Nothing in this class ties Account_item_kbn to which of them is filled.
  ''' </summary>
  Private m_Treatment_id As Int32
  Private m_Course_id As Int32
  Private m_Goods_id As Int32
  Private m_Actions_id As Int32
  ''' <summary>
  ''' Quantity is Decimal, so fractional quantities such as 0.5 are stored exactly.
  ''' </summary>
  Private m_Quantity As Decimal
  Private m_Staff_id As Int32
  Private m_Amount As Decimal
  ''' <summary>
  ''' No_tax_flag defaults to False on a new instance.
  ''' </summary>
  Private m_No_tax_flag As Boolean
  Private m_Amount_before As Decimal
  ''' <summary>
  ''' Discount_rate and Discount_amount are both stored as given. Neither is derived here from the
  ''' other or from Amount_before.
  ''' </summary>
  Private m_Discount_rate As Decimal
  Private m_Discount_amount As Decimal
  Private m_Estimation_comment As String
  ''' <summary>
  ''' Seq is a plain Int32, with no uniqueness check among lines of the same estimate.
  ''' </summary>
  Private m_Seq As Int32
  Private m_Base_id As Int32
  Private m_Create_date As Date
  Private m_Create_user_id As Int32
  Private m_Update_date As Date
  Private m_Update_user_id As Int32
  ''' <summary>
  ''' Data_state is the DataState enum here, unlike the Int32 Data_state in Estimation.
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
  ByVal estimation_line_id As Int32, _
  ByVal estimation_id As Int32, _
  ByVal account_item_kbn As AccountItemKbn, _
  ByVal treatment_id As Int32, _
  ByVal course_id As Int32, _
  ByVal goods_id As Int32, _
  ByVal actions_id As Int32, _
  ByVal quantity As Decimal, _
  ByVal staff_id As Int32, _
  ByVal amount As Decimal, _
  ByVal no_tax_flag As Boolean, _
  ByVal amount_before As Decimal, _
  ByVal discount_rate As Decimal, _
  ByVal discount_amount As Decimal, _
  ByVal estimation_comment As String, _
  ByVal seq As Int32, _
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

  <System.ComponentModel.DataObjectField(True, True, False)> _
  Public Property Estimation_line_id() As Int32
    Get
      ' The DataObjectField(True, True, False) attribute marks this property as primary key,
      ' identity and not nullable. PrimaryID returns this same field.
      Return m_Estimation_line_id
    End Get
    Set(ByVal value As Int32)
      m_Estimation_line_id = value
    End Set
  End Property

  Public Property Estimation_id() As Int32
    Get
      Return m_Estimation_id
    End Get
    Set(ByVal value As Int32)
      m_Estimation_id = value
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

  Public Property Actions_id() As Int32
    Get
      Return m_Actions_id
    End Get
    Set(ByVal value As Int32)
      m_Actions_id = value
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

  Public Property Staff_id() As Int32
    Get
      Return m_Staff_id
    End Get
    Set(ByVal value As Int32)
      m_Staff_id = value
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

  Public Property Estimation_comment() As String
    Get
      Return m_Estimation_comment
    End Get
    Set(ByVal value As String)
      m_Estimation_comment = value
    End Set
  End Property

  Public Property Seq() As Int32
    Get
      Return m_Seq
    End Get
    Set(ByVal value As Int32)
      m_Seq = value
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
      ' The key is the line's own id, not Estimation_id, so PrimaryID distinguishes lines rather
      ' than estimates. A new instance reports 0.
      Return m_Estimation_line_id
    End Get
  End Property

#End Region
End Class

End Namespace
