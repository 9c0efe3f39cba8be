' Holds one estimate header: patient, date, name, totals, deposit, staff, flags and audit columns,
' each a get/set property over a private field with no checks. The three total amounts and the
' deposit are stored independently and nothing here computes one from another, so the code that
' fills them must keep them consistent. Estimation_line and Estimation_exam each carry a field
' with the same name and type as Estimation_id. Estimation_view repeats most of these header
' fields under the same names. PrimaryID exposes Estimation_id as the object's key.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization


Namespace Models

''' <summary>
''' 見積書
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Estimation
  Inherits Common.Model

#Region "フィールド(メンバー)定義"

  '////////////////////////////////////////////////////////////////////////////////
  '// フィールド(メンバー)定義
  '////////////////////////////////////////////////////////////////////////////////
  Private m_Estimation_id As Int32
  Private m_Patient_id As Int32
  Private m_Estimation_date As Date
  Private m_Estimation_name As String
  ''' <summary>
  ''' Decimal keeps amounts exact in base ten, so 0.1 + 0.2 stays exactly 0.3. The setters below
  ''' store values as given, with no rounding and no sign check.
  ''' </summary>
  Private m_Estimation_amount_total_at As Decimal
  Private m_Estimation_amount_total_tax As Decimal
  Private m_Estimation_amount_total As Decimal
  ''' <summary>
  ''' The deposit is a separate value, and nothing in this class subtracts it from
  ''' Estimation_amount_total or compares the two.
  ''' </summary>
  Private m_Estimation_amount_deposit As Decimal
  Private m_Remarks As String
  ''' <summary>
  ''' Age is stored as its own Int32 rather than derived from Estimation_date, so it stays whatever
  ''' value was last set.
  ''' </summary>
  Private m_Age As Int32
  Private m_Discount_id As Int32
  ''' <summary>
  ''' Booleans default to False, so a new instance has Print_estimation_flag and Fixed_flag off. No
  ''' setter in this class refuses changes while Fixed_flag is True.
  ''' </summary>
  Private m_Print_estimation_flag As Boolean
  ''' <summary>
  ''' There are two fixed staff slots, and an unset slot reads 0.
  ''' </summary>
  Private m_Staff1_id As Int32
  Private m_Staff2_id As Int32
  ''' <summary>
  ''' Estimation_expire is a bare Int32, and this class enforces no unit or range on it.
  ''' </summary>
  Private m_Estimation_expire As Int32
  Private m_Fixed_flag As Boolean
  Private m_Accounting_unit_id As Int32
  Private m_Base_id As Int32
  Private m_Create_date As Date
  Private m_Create_user_id As Int32
  Private m_Update_date As Date
  Private m_Update_user_id As Int32
  ''' <summary>
  ''' Data_state is Int32 here, whereas Estimation_line and Estimation_view type the same column as
  ''' the DataState enum. With Option Strict On, moving values between them requires an explicit
  ''' conversion.
  ''' </summary>
  Private m_Data_state As Int32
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
  ByVal estimation_name As String, _
  ByVal estimation_amount_total_at As Decimal, _
  ByVal estimation_amount_total_tax As Decimal, _
  ByVal estimation_amount_total As Decimal, _
  ByVal estimation_amount_deposit As Decimal, _
  ByVal remarks As String, _
  ByVal age As Int32, _
  ByVal discount_id As Int32, _
  ByVal print_estimation_flag As Boolean, _
  ByVal staff1_id As Int32, _
  ByVal staff2_id As Int32, _
  ByVal estimation_expire As Int32, _
  ByVal fixed_flag As Boolean, _
  ByVal accounting_unit_id As Int32, _
  ByVal base_id As Int32, _
  ByVal create_date As Date, _
  ByVal create_user_id As Int32, _
  ByVal update_date As Date, _
  ByVal update_user_id As Int32, _
  ByVal data_state As Int32)

  End Sub
#End Region

#Region "プロパティ"
  '////////////////////////////////////////////////////////////////////////////////
  '// プロパティ定義
  '////////////////////////////////////////////////////////////////////////////////

  <System.ComponentModel.DataObjectField(True, True, False)> _
  Public Property Estimation_id() As Int32
    Get
      ' The DataObjectField attribute marks Estimation_id as primary key and identity, not
      ' nullable. PrimaryID returns this same field.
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

  Public Property Estimation_name() As String
    Get
      Return m_Estimation_name
    End Get
    Set(ByVal value As String)
      m_Estimation_name = value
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

  Public Property Estimation_amount_deposit() As Decimal
    Get
      Return m_Estimation_amount_deposit
    End Get
    Set(ByVal value As Decimal)
      m_Estimation_amount_deposit = value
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

  Public Property Age() As Int32
    Get
      Return m_Age
    End Get
    Set(ByVal value As Int32)
      m_Age = value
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

  Public Property Print_estimation_flag() As Boolean
    Get
      Return m_Print_estimation_flag
    End Get
    Set(ByVal value As Boolean)
      m_Print_estimation_flag = value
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

  Public Property Estimation_expire() As Int32
    Get
      Return m_Estimation_expire
    End Get
    Set(ByVal value As Int32)
      m_Estimation_expire = value
    End Set
  End Property

  Public Property Fixed_flag() As Boolean
    Get
      Return m_Fixed_flag
    End Get
    Set(ByVal value As Boolean)
      m_Fixed_flag = value
    End Set
  End Property

  Public Property Accounting_unit_id() As Int32
    Get
      Return m_Accounting_unit_id
    End Get
    Set(ByVal value As Int32)
      m_Accounting_unit_id = value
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


  Public Property Data_state() As Int32
    Get
      Return m_Data_state
    End Get
    Set(ByVal value As Int32)
      m_Data_state = value
    End Set
  End Property


#End Region

#Region "オーバーライド"

  ''' <summary>
  ''' The key is the single Estimation_id column, so two instances holding the same id report the
  ''' same PrimaryID. A new instance reports 0.
  ''' </summary>
  Public Overrides ReadOnly Property PrimaryID() As Integer
    Get
      Return m_Estimation_id
    End Get
  End Property

#End Region
End Class

End Namespace
