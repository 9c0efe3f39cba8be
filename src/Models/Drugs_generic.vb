' Holds one row of generic drug data as get/set properties over private fields, with no validation
' or arithmetic in any accessor. Each property reads and writes only its own m_ field, so a value
' set is exactly the value read back. PrimaryID reports the same id field that the
' Drugs_generic_id property exposes. The Serializable attribute lets binary serialization copy the
' private fields directly. The DataObject attributes mark the class and its id for design-time
' data binding.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization


Namespace Models

''' <summary>
''' Drugs_generic
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Drugs_generic
  Inherits Common.Model

#Region "フィールド(メンバー)定義"

  '////////////////////////////////////////////////////////////////////////////////
  '// フィールド(メンバー)定義
  '////////////////////////////////////////////////////////////////////////////////
  Private m_Drugs_generic_id As Int32
  ''' <summary>
  ''' Until a setter runs, each field keeps its type's default: 0 for Int32, Nothing for String,
  ''' Date.MinValue for Date, and the enum's zero value for Data_state.
  ''' </summary>
  Private m_Yakkakizyun_code As String
  Private m_Ingredients_name As String
  Private m_Name As String
  Private m_Generic_kbn As String
  ''' <summary>
  ''' Henkou_date and Keika_date are typed String, not Date, so setting them does no parsing or
  ''' format check. Start_date and End_date below are typed Date.
  ''' </summary>
  Private m_Henkou_date As String
  Private m_Keika_date As String
  Private m_Remark As String
  Private m_Start_date As Date
  Private m_End_date As Date
  Private m_Base_id As Int32
  Private m_Create_date As Date
  Private m_Create_user_id As Int32
  Private m_Update_date As Date
  Private m_Update_user_id As Int32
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
      ByVal drugs_generic_id As Int32, _
      ByVal yakkakizyun_code As String, _
      ByVal ingredients_name As String, _
      ByVal name As String, _
      ByVal generic_kbn As String, _
      ByVal henkou_date As String, _
      ByVal keika_date As String, _
      ByVal remark As String, _
      ByVal start_date As Date, _
      ByVal end_date As Date, _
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
  Public Property Drugs_generic_id() As Int32
    Get
      ' The DataObjectField(True, True, False) attribute marks this property as primary key,
      ' identity and not nullable for design-time data tools. PrimaryID returns this same field.
      Return m_Drugs_generic_id
    End Get
    Set(ByVal value As Int32)
      m_Drugs_generic_id = value
    End Set
  End Property

  Public Property Yakkakizyun_code() As String
    Get
      Return m_Yakkakizyun_code
    End Get
    Set(ByVal value As String)
      m_Yakkakizyun_code = value
    End Set
  End Property

  Public Property Ingredients_name() As String
    Get
      Return m_Ingredients_name
    End Get
    Set(ByVal value As String)
      m_Ingredients_name = value
    End Set
  End Property

  Public Property Name() As String
    Get
      Return m_Name
    End Get
    Set(ByVal value As String)
      m_Name = value
    End Set
  End Property

  Public Property Generic_kbn() As String
    Get
      Return m_Generic_kbn
    End Get
    Set(ByVal value As String)
      m_Generic_kbn = value
    End Set
  End Property

  Public Property Henkou_date() As String
    Get
      Return m_Henkou_date
    End Get
    Set(ByVal value As String)
      m_Henkou_date = value
    End Set
  End Property

  Public Property Keika_date() As String
    Get
      Return m_Keika_date
    End Get
    Set(ByVal value As String)
      m_Keika_date = value
    End Set
  End Property

  Public Property Remark() As String
    Get
      Return m_Remark
    End Get
    Set(ByVal value As String)
      m_Remark = value
    End Set
  End Property


  ''' <summary>
  ''' The Start_date and End_date setters store any Date without comparing the two, so callers must
  ''' keep whatever ordering they rely on.
  ''' </summary>
  Public Property Start_date() As Date
    Get
      Return m_Start_date
    End Get
    Set(ByVal value As Date)
      m_Start_date = value
    End Set
  End Property

  Public Property End_date() As Date
    Get
      Return m_End_date
    End Get
    Set(ByVal value As Date)
      m_End_date = value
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


  ''' <summary>
  ''' Data_state is the DataState enum here, while Estimation and Estimation_exam hold it as Int32.
  ''' Under Option Strict On, copying a value between them needs an explicit CType or DirectCast.
  ''' </summary>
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

  ''' <summary>
  ''' Overrides the base Model key with the single id column. A new instance reports 0 until
  ''' Drugs_generic_id is set.
  ''' </summary>
  Public Overrides ReadOnly Property PrimaryID() As Integer
    Get
      Return m_Drugs_generic_id
    End Get
  End Property

#End Region
End Class

End Namespace
