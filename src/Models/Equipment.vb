Option Explicit On
Option Strict On

Imports System.Xml.Serialization


Namespace Models

''' <summary>
''' 「Equipment」のModelクラス定義
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Equipment
  Inherits Common.Model

#Region "フィールド(メンバー)定義"

  '////////////////////////////////////////////////////////////////////////////////
  '// フィールド(メンバー)定義
  '////////////////////////////////////////////////////////////////////////////////
  Private m_Henkou_kbn As String
  ''' <summary>
  ''' Because the class is marked Serializable, binary serialization writes these private fields by
  ''' name. Renaming or retyping one will break reading data that was written under the old name.
  ''' Every String field starts as Nothing until its setter runs.
  ''' </summary>
  Private m_Master_kind As String
  ''' <summary>
  ''' Holds the text half of the two-part key. Unlike Kikaku_code, which is Int32, it keeps leading
  ''' zeros and padding exactly as they were set.
  ''' </summary>
  Private m_Equipment_code As String
  ''' <summary>
  ''' Equipment_name_keta and Equipment_kananame_keta are Int32, but Kikaku_name_keta is String.
  ''' None of them is checked against the length of the name stored beside it.
  ''' </summary>
  Private m_Equipment_name_keta As Int32
  Private m_Equipment_name As String
  Private m_Equipment_kananame_keta As Int32
  Private m_Equipment_kananame As String
  ''' <summary>
  ''' An Int32 field starts at 0. So an unset Kikaku_code reads as 0 and cannot be told apart from a
  ''' code that was assigned 0.
  ''' </summary>
  Private m_Kikaku_code As Int32
  Private m_Kikaku_name_keta As String
  Private m_Kikaku_name As String
  Private m_Amount_kind As String
  ''' <summary>
  ''' Amount and Old_amount each pair with their own kind string, Amount_kind and Old_amount_kind.
  ''' The four are stored independently, with no check between them.
  ''' </summary>
  Private m_Amount As Decimal
  Private m_Nameshiyou_kbn As String
  Private m_Age_kasan_kbn As String
  ''' <summary>
  ''' Lower_age and Upper_age are strings, so plain comparison is textual: "9" compares greater than
  ''' "10". Convert both to numbers before testing a range.
  ''' </summary>
  Private m_Lower_age As String
  Private m_Upper_age As String
  Private m_Old_amount_kind As String
  ''' <summary>
  ''' Like m_Amount, this Decimal starts at 0. A record made with the parameterless constructor
  ''' reports an amount of 0, not a missing amount.
  ''' </summary>
  Private m_Old_amount As Decimal
  Private m_Kanjihenkou_kbn As String
  Private m_Kanahenkou_kbn As String
  Private m_Sanso_kbn As String
  Private m_Material_kbn1 As String
  ''' <summary>
  ''' Upper_price is text while Upper_point is Int32. They do not share a type, so they cannot be
  ''' compared without a conversion.
  ''' </summary>
  Private m_Upper_price As String
  ''' <summary>
  ''' Defaults to 0 until set. Upper_price has no such numeric default, because it is a String and
  ''' starts as Nothing.
  ''' </summary>
  Private m_Upper_point As Int32
  Private m_Yobi1 As String
  ''' <summary>
  ''' Starts at 0, and nothing here keeps order numbers unique. Records with the same Order_no tie
  ''' when sorted by it alone.
  ''' </summary>
  Private m_Order_no As Int32
  Private m_Haishikanren As Int32
  ''' <summary>
  ''' Henkou_date, Keika_date and Haishi_date are strings, while Start_date and End_date are Date
  ''' values. Only the latter two compare as dates.
  ''' </summary>
  Private m_Henkou_date As String
  Private m_Keika_date As String
  Private m_Haishi_date As String
  Private m_Kokuji_beppyou_no As Int32
  Private m_Kokuji_kubun_no As Int32
  Private m_Dpc As String
  Private m_Yobi2 As String
  Private m_Yobi3 As String
  Private m_Yobi4 As String
  ''' <summary>
  ''' This class has Base_name as text and no Base_id, unlike the other models. Code that reads
  ''' Base_id generically cannot use it here.
  ''' </summary>
  Private m_Base_name As String
  Private m_Start_date As Date
  ''' <summary>
  ''' Defaults to Date.MinValue, the earliest Date. An unset End_date therefore sorts before any
  ''' Start_date that was really assigned, and a range check such as Start_date &lt;= End_date fails
  ''' for it.
  ''' </summary>
  Private m_End_date As Date
  ''' <summary>
  ''' Hidden_flag is only stored. No getter or setter here filters on it.
  ''' </summary>
  Private m_Hidden_flag As Boolean
  ''' <summary>
  ''' The create and update stamps are plain fields. No setter here fills them from the clock or the
  ''' current user, so they stay at Date.MinValue and 0 until a caller assigns them.
  ''' </summary>
  Private m_Create_date As Date
  Private m_Create_user_id As Int32
  Private m_Update_date As Date
  Private m_Update_user_id As Int32
  ''' <summary>
  ''' Holds the DataState enum's zero-valued member until set. No other setter changes it when a
  ''' field is edited, so it shows only what a caller last assigned.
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
      ByVal henkou_kbn As String, _
      ByVal master_kind As String, _
      ByVal equipment_code As String, _
      ByVal equipment_name_keta As Int32, _
      ByVal equipment_name As String, _
      ByVal equipment_kananame_keta As Int32, _
      ByVal equipment_kananame As String, _
      ByVal kikaku_code As Int32, _
      ByVal kikaku_name_keta As String, _
      ByVal kikaku_name As String, _
      ByVal amount_kind As String, _
      ByVal amount As Decimal, _
      ByVal nameshiyou_kbn As String, _
      ByVal age_kasan_kbn As String, _
      ByVal lower_age As String, _
      ByVal upper_age As String, _
      ByVal old_amount_kind As String, _
      ByVal old_amount As Decimal, _
      ByVal kanjihenkou_kbn As String, _
      ByVal kanahenkou_kbn As String, _
      ByVal sanso_kbn As String, _
      ByVal material_kbn1 As String, _
      ByVal upper_price As String, _
      ByVal upper_point As Int32, _
      ByVal yobi1 As String, _
      ByVal order_no As Int32, _
      ByVal haishikanren As Int32, _
      ByVal henkou_date As String, _
      ByVal keika_date As String, _
      ByVal haishi_date As String, _
      ByVal kokuji_beppyou_no As Int32, _
      ByVal kokuji_kubun_no As Int32, _
      ByVal dpc As String, _
      ByVal yobi2 As String, _
      ByVal yobi3 As String, _
      ByVal yobi4 As String, _
      ByVal base_name As String, _
      ByVal start_date As Date, _
      ByVal end_date As Date, _
      ByVal hidden_flag As Boolean, _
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


  Public Property Henkou_kbn() As String
    Get
      ' Like every getter in this region, this returns the backing field as it is. Nothing is
      ' computed or defaulted, so a String property returns Nothing when it was never set.
      Return m_Henkou_kbn
    End Get
    Set(ByVal value As String)
      ' Every setter here stores the value unchanged, Nothing included. None of them trims, checks
      ' length, raises a change event or touches Data_state.
      m_Henkou_kbn = value
    End Set
  End Property

  Public Property Master_kind() As String
    Get
      Return m_Master_kind
    End Get
    Set(ByVal value As String)
      m_Master_kind = value
    End Set
  End Property

  ''' <summary>
  ''' Equipment_code and Start_date are both marked as key, so one code may appear once per start
  ''' date. Equipment_code is text and is never generated here.
  ''' </summary>
  <System.ComponentModel.DataObjectField(True, True, False)> _
  Public Property Equipment_code() As String
    Get
      ' The DataObjectField attribute flags this property as key, identity and not nullable for
      ' data-binding designers. It is metadata only, and none of these is enforced at run time.
      Return m_Equipment_code
    End Get
    Set(ByVal value As String)
      ' Assigning a new code changes one half of the key. No check against other records or
      ' against Start_date happens here.
      m_Equipment_code = value
    End Set
  End Property

  Public Property Equipment_name_keta() As Int32
    Get
      Return m_Equipment_name_keta
    End Get
    Set(ByVal value As Int32)
      m_Equipment_name_keta = value
    End Set
  End Property

  Public Property Equipment_name() As String
    Get
      Return m_Equipment_name
    End Get
    Set(ByVal value As String)
      m_Equipment_name = value
    End Set
  End Property

  Public Property Equipment_kananame_keta() As Int32
    Get
      Return m_Equipment_kananame_keta
    End Get
    Set(ByVal value As Int32)
      m_Equipment_kananame_keta = value
    End Set
  End Property

  Public Property Equipment_kananame() As String
    Get
      Return m_Equipment_kananame
    End Get
    Set(ByVal value As String)
      m_Equipment_kananame = value
    End Set
  End Property

  Public Property Kikaku_code() As Int32
    Get
      Return m_Kikaku_code
    End Get
    Set(ByVal value As Int32)
      m_Kikaku_code = value
    End Set
  End Property

  ''' <summary>
  ''' Because this is text while the other two _keta properties are Int32, a caller comparing or
  ''' adding them must parse this one first. It must also decide what Nothing or non-numeric text
  ''' means.
  ''' </summary>
  Public Property Kikaku_name_keta() As String
    Get
      Return m_Kikaku_name_keta
    End Get
    Set(ByVal value As String)
      m_Kikaku_name_keta = value
    End Set
  End Property

  Public Property Kikaku_name() As String
    Get
      Return m_Kikaku_name
    End Get
    Set(ByVal value As String)
      m_Kikaku_name = value
    End Set
  End Property

  Public Property Amount_kind() As String
    Get
      Return m_Amount_kind
    End Get
    Set(ByVal value As String)
      m_Amount_kind = value
    End Set
  End Property

  ''' <summary>
  ''' Decimal keeps exact base-10 values. For example, 0.1D + 0.2D equals 0.3D exactly, which does
  ''' not hold for Double, so totals built from Amount do not drift.
  ''' </summary>
  Public Property Amount() As Decimal
    Get
      Return m_Amount
    End Get
    Set(ByVal value As Decimal)
      m_Amount = value
    End Set
  End Property

  Public Property Nameshiyou_kbn() As String
    Get
      Return m_Nameshiyou_kbn
    End Get
    Set(ByVal value As String)
      m_Nameshiyou_kbn = value
    End Set
  End Property

  Public Property Age_kasan_kbn() As String
    Get
      Return m_Age_kasan_kbn
    End Get
    Set(ByVal value As String)
      m_Age_kasan_kbn = value
    End Set
  End Property

  ''' <summary>
  ''' To test an age against this range, parse both bounds first. Integer.TryParse returns False for
  ''' Nothing or non-numeric text, which lets an unset bound be told apart from a real 0.
  ''' </summary>
  Public Property Lower_age() As String
    Get
      Return m_Lower_age
    End Get
    Set(ByVal value As String)
      m_Lower_age = value
    End Set
  End Property

  Public Property Upper_age() As String
    Get
      Return m_Upper_age
    End Get
    Set(ByVal value As String)
      m_Upper_age = value
    End Set
  End Property

  Public Property Old_amount_kind() As String
    Get
      Return m_Old_amount_kind
    End Get
    Set(ByVal value As String)
      m_Old_amount_kind = value
    End Set
  End Property

  Public Property Old_amount() As Decimal
    Get
      Return m_Old_amount
    End Get
    Set(ByVal value As Decimal)
      m_Old_amount = value
    End Set
  End Property

  Public Property Kanjihenkou_kbn() As String
    Get
      Return m_Kanjihenkou_kbn
    End Get
    Set(ByVal value As String)
      m_Kanjihenkou_kbn = value
    End Set
  End Property

  Public Property Kanahenkou_kbn() As String
    Get
      Return m_Kanahenkou_kbn
    End Get
    Set(ByVal value As String)
      m_Kanahenkou_kbn = value
    End Set
  End Property

  Public Property Sanso_kbn() As String
    Get
      Return m_Sanso_kbn
    End Get
    Set(ByVal value As String)
      m_Sanso_kbn = value
    End Set
  End Property

  Public Property Material_kbn1() As String
    Get
      Return m_Material_kbn1
    End Get
    Set(ByVal value As String)
      m_Material_kbn1 = value
    End Set
  End Property

  ''' <summary>
  ''' Returned exactly as stored. To compare it with Upper_point, a caller must parse it, for
  ''' instance with Decimal.TryParse, and handle the case where that fails.
  ''' </summary>
  Public Property Upper_price() As String
    Get
      Return m_Upper_price
    End Get
    Set(ByVal value As String)
      m_Upper_price = value
    End Set
  End Property

  Public Property Upper_point() As Int32
    Get
      Return m_Upper_point
    End Get
    Set(ByVal value As Int32)
      m_Upper_point = value
    End Set
  End Property

  Public Property Yobi1() As String
    Get
      Return m_Yobi1
    End Get
    Set(ByVal value As String)
      m_Yobi1 = value
    End Set
  End Property

  ''' <summary>
  ''' The value is returned as set, with no ordering rule applied. Two records can share the same
  ''' number.
  ''' </summary>
  Public Property Order_no() As Int32
    Get
      Return m_Order_no
    End Get
    Set(ByVal value As Int32)
      m_Order_no = value
    End Set
  End Property

  Public Property Haishikanren() As Int32
    Get
      Return m_Haishikanren
    End Get
    Set(ByVal value As Int32)
      m_Haishikanren = value
    End Set
  End Property

  ''' <summary>
  ''' Being text, these three dates compare character by character. They order correctly only if
  ''' every value uses one fixed-width layout with the year first and zero-padded fields.
  ''' </summary>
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

  Public Property Haishi_date() As String
    Get
      Return m_Haishi_date
    End Get
    Set(ByVal value As String)
      m_Haishi_date = value
    End Set
  End Property

  Public Property Kokuji_beppyou_no() As Int32
    Get
      Return m_Kokuji_beppyou_no
    End Get
    Set(ByVal value As Int32)
      m_Kokuji_beppyou_no = value
    End Set
  End Property

  Public Property Kokuji_kubun_no() As Int32
    Get
      Return m_Kokuji_kubun_no
    End Get
    Set(ByVal value As Int32)
      m_Kokuji_kubun_no = value
    End Set
  End Property

  Public Property Dpc() As String
    Get
      Return m_Dpc
    End Get
    Set(ByVal value As String)
      m_Dpc = value
    End Set
  End Property

  Public Property Yobi2() As String
    Get
      Return m_Yobi2
    End Get
    Set(ByVal value As String)
      m_Yobi2 = value
    End Set
  End Property

  Public Property Yobi3() As String
    Get
      Return m_Yobi3
    End Get
    Set(ByVal value As String)
      m_Yobi3 = value
    End Set
  End Property

  Public Property Yobi4() As String
    Get
      Return m_Yobi4
    End Get
    Set(ByVal value As String)
      m_Yobi4 = value
    End Set
  End Property

  ''' <summary>
  ''' Returned as stored, and Nothing when never set.
  ''' </summary>
  Public Property Base_name() As String
    Get
      Return m_Base_name
    End Get
    Set(ByVal value As String)
      m_Base_name = value
    End Set
  End Property

  ''' <summary>
  ''' Start_date is the second key part. A record that never sets it holds Date.MinValue, so two
  ''' such records with the same code share a key.
  ''' </summary>
  <System.ComponentModel.DataObjectField(True, True, False)> _
  Public Property Start_date() As Date
    Get
      ' The DataObjectField attribute marks this as the second key part. With Equipment_code, it
      ' is the pair to use wherever this class needs an identity, since PrimaryID cannot be read.
      Return m_Start_date
    End Get
    Set(ByVal value As Date)
      m_Start_date = value
    End Set
  End Property

  ''' <summary>
  ''' Compare this as a Date against Start_date. Remember that an unset value is Date.MinValue and
  ''' will fail an end-after-start test.
  ''' </summary>
  Public Property End_date() As Date
    Get
      Return m_End_date
    End Get
    Set(ByVal value As Date)
      m_End_date = value
    End Set
  End Property

  ''' <summary>
  ''' Starts False until a caller sets it.
  ''' </summary>
  Public Property Hidden_flag() As Boolean
    Get
      Return m_Hidden_flag
    End Get
    Set(ByVal value As Boolean)
      m_Hidden_flag = value
    End Set
  End Property

  ''' <summary>
  ''' Returned as set. A value of Date.MinValue means no caller has stamped it yet.
  ''' </summary>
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
  ''' Reports only what was last assigned. Changing other properties leaves it as it was.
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
  ''' Every read of PrimaryID on this class throws. Code that reads PrimaryID through Common.Model
  ''' must not receive an Equipment; identify one by Equipment_code and Start_date instead.
  ''' </summary>
  Public Overrides ReadOnly Property PrimaryID() As Integer
    Get
      ' The exception is the base Exception type with a fixed Japanese message. Only a handler
      ' that catches Exception itself will stop it, and any generic code that reads PrimaryID on
      ' an Equipment fails here on every call.
      Throw New Exception("このクラスでは、このメソッドは無効です。")
    End Get
  End Property
#End Region
End Class

End Namespace
