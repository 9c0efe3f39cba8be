' Holds one fee row tied to an estimate: an institution, an ExamPayee value and a total amount.
' The row is keyed by the pair Estimation_id and Seq, and both carry DataObjectField key
' attributes. PrimaryID folds that pair into one Integer by joining their decimal digits. Every
' other property only stores and returns its own field.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' 見積書（診察料）
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Estimation_exam
  Inherits Common.Model

#Region "フィールド(メンバー)定義"

  '////////////////////////////////////////////////////////////////////////////////
  '// フィールド(メンバー)定義
  '////////////////////////////////////////////////////////////////////////////////
  Private m_Estimation_id As Int32
  Private m_Seq As Int32
  Private m_Institution_id As Int32
  ''' <summary>
  ''' ExamPayee comes from FENDAZA.Common.Enums. An unset instance holds the enum's zero value,
  ''' whether or not that value is a named member.
  ''' </summary>
  Private m_Payee As ExamPayee
  Private m_Amount_total As Decimal
  Private m_Base_id As Int32
  Private m_Create_date As Date
  Private m_Create_user_id As Int32
  Private m_Update_date As Date
  Private m_Update_user_id As Int32
  ''' <summary>
  ''' Data_state is Int32 here, matching Estimation rather than Estimation_line.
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
    ByVal seq As Int32, _
    ByVal institution_id As Int32, _
    ByVal payee As ExamPayee, _
    ByVal amount_total As Decimal, _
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
      Return m_Estimation_id
    End Get
    Set(ByVal value As Int32)
      m_Estimation_id = value
    End Set
  End Property

  ''' <summary>
  ''' Seq is the second key column, so Estimation_id alone does not identify a row of this class.
  ''' </summary>
  <System.ComponentModel.DataObjectField(True, True, False)> _
  Public Property Seq() As Int32
    Get
      Return m_Seq
    End Get
    Set(ByVal value As Int32)
      m_Seq = value
    End Set
  End Property

  Public Property Institution_id() As Int32
    Get
      Return m_Institution_id
    End Get
    Set(ByVal value As Int32)
      m_Institution_id = value
    End Set
  End Property

  Public Property Payee() As ExamPayee
    Get
      Return m_Payee
    End Get
    Set(ByVal value As ExamPayee)
      m_Payee = value
    End Set
  End Property

  Public Property Amount_total() As Decimal
    Get
      Return m_Amount_total
    End Get
    Set(ByVal value As Decimal)
      m_Amount_total = value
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

  Public Overrides ReadOnly Property PrimaryID() As Integer
    Get
      ' Joins the decimal text of both key parts and converts the result to Integer. For example,
      ' Estimation_id 12 with Seq 3 gives "123", which becomes 123. If the joined digits exceed
      ' Int32.MaxValue (2147483647), CType throws OverflowException. For example, id 100000 with
      ' Seq 99999 gives "10000099999", which overflows.
      Return CType(m_Estimation_id.ToString() & m_Seq.ToString, Integer)
    End Get
  End Property

#End Region
End Class

End Namespace
