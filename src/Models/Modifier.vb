' Holds one modifier-term master row in the layout of the master file: change class, master kind,
' code, name and kana name with their declared lengths, reserved columns, and a changed name and
' kana name. It also holds several date and code columns kept as strings, followed by local
' columns for a start and end date, a hidden flag, a user flag, audit stamps and a data state.
' Every property is a plain getter and setter over a private field, with no checks or conversions.
' The key is composite: both Modifier_code and Start_date carry DataObjectField, and PrimaryID
' cannot be used because it throws.
Imports System.ComponentModel

Namespace Models
  ''' <summary>修飾語を表現するEntityクラス。マスタを上書きすることが前提のため、変更後項目も作っておく。</summary>
  <Serializable()> _
  <DataObject()> _
  Public Class Modifier
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>DBテーブル定義どおりにコンストラクション</summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal henkou_kbn As String, _
          ByVal master_kind As String, _
          ByVal modifier_code As String, _
          ByVal yobi1 As Integer, _
          ByVal yobi2 As Integer, _
          ByVal modifier_name_keta As Integer, _
          ByVal modifier_name As String, _
          ByVal yobi3 As String, _
          ByVal modifier_kananame_keta As Integer, _
          ByVal modifier_kananame As String, _
          ByVal yobi4 As String, _
          ByVal modifier_name_henkou As String, _
          ByVal modifier_kananame_henkou As String, _
          ByVal syusai_date As String, _
          ByVal henkou_date As String, _
          ByVal haishi_date As String, _
          ByVal modifier_kanribango As String, _
          ByVal modifier_koukancode As String, _
          ByVal modifier_kbn As String, _
          ByVal user_flg As Integer, _
          ByVal start_date As Date, _
          ByVal end_date As Date, _
          ByVal hidden_flag As Boolean, _
          ByVal create_date As Date, _
          ByVal create_user_id As Integer, _
          ByVal update_date As Date, _
          ByVal update_user_id As Integer, _
          ByVal data_state As Common.Enums.DataState)

    End Sub
#End Region

#Region "Property"
    ''' <summary>変更区分</summary>
    Public Property Henkou_kbn() As String
      Get
        ' Stored as given. No set of allowed change-class values is enforced here, so an unknown
        ' code passes through unchanged.
        Return Me.m_Henkou_kbn
      End Get
      Set(ByVal Val As String)
        Me.m_Henkou_kbn = Val
      End Set
    End Property
    ''' <summary>マスター種別</summary>
    Public Property Master_kind() As String
      Get
        Return Me.m_Master_kind
      End Get
      Set(ByVal Val As String)
        Me.m_Master_kind = Val
      End Set
    End Property
    ''' <summary>修飾語コード</summary>
    <DataObjectField(True, True, False)> _
    Public Property Modifier_code() As String
      Get
        ' Modifier_code is one half of the designer key. Together with Start_date it identifies a
        ' row, so two rows may share a code only if their start dates differ.
        Return Me.m_Modifier_code
      End Get
      Set(ByVal Val As String)
        Me.m_Modifier_code = Val
      End Set
    End Property
    ''' <summary>予備</summary>
    Public Property Yobi1() As Integer
      Get
        ' Yobi1 and Yobi2 are Integer, while Yobi3 and Yobi4 are String. Mapping code must keep
        ' each reserved column with its own type.
        Return Me.m_Yobi1
      End Get
      Set(ByVal Val As Integer)
        Me.m_Yobi1 = Val
      End Set
    End Property
    ''' <summary>予備</summary>
    Public Property Yobi2() As Integer
      Get
        Return Me.m_Yobi2
      End Get
      Set(ByVal Val As Integer)
        Me.m_Yobi2 = Val
      End Set
    End Property
    ''' <summary>修飾語名桁数</summary>
    Public Property Modifier_name_keta() As Integer
      Get
        ' The declared length is held separately from Modifier_name, and nothing here checks that
        ' they agree. A name of 4 characters can sit next to a length of 6.
        Return Me.m_Modifier_name_keta
      End Get
      Set(ByVal Val As Integer)
        Me.m_Modifier_name_keta = Val
      End Set
    End Property
    ''' <summary>修飾語名</summary>
    Public Property Modifier_name() As String
      Get
        Return Me.m_Modifier_name
      End Get
      Set(ByVal Val As String)
        Me.m_Modifier_name = Val
      End Set
    End Property
    ''' <summary>予備</summary>
    Public Property Yobi3() As String
      Get
        Return Me.m_Yobi3
      End Get
      Set(ByVal Val As String)
        Me.m_Yobi3 = Val
      End Set
    End Property
    ''' <summary>修飾語カナ名桁数</summary>
    Public Property Modifier_kananame_keta() As Integer
      Get
        ' Like the name length, this is independent of Modifier_kananame, and no check ties the
        ' two together.
        Return Me.m_Modifier_kananame_keta
      End Get
      Set(ByVal Val As Integer)
        Me.m_Modifier_kananame_keta = Val
      End Set
    End Property
    ''' <summary>修飾語カナ名</summary>
    Public Property Modifier_kananame() As String
      Get
        Return Me.m_Modifier_kananame
      End Get
      Set(ByVal Val As String)
        Me.m_Modifier_kananame = Val
      End Set
    End Property
    ''' <summary>予備</summary>
    Public Property Yobi4() As String
      Get
        Return Me.m_Yobi4
      End Get
      Set(ByVal Val As String)
        Me.m_Yobi4 = Val
      End Set
    End Property
    ''' <summary>修飾語名（変更後）</summary>
    Public Property Modifier_name_henkou() As String
      Get
        ' The getter returns this field alone and never falls back to Modifier_name when it is
        ' Nothing. Display code must therefore choose between the original and the changed value
        ' itself.
        Return Me.m_Modifier_name_henkou
      End Get
      Set(ByVal Val As String)
        Me.m_Modifier_name_henkou = Val
      End Set
    End Property
    ''' <summary>修飾語カナ名（変更後）</summary>
    Public Property Modifier_kananame_henkou() As String
      Get
        Return Me.m_Modifier_kananame_henkou
      End Get
      Set(ByVal Val As String)
        Me.m_Modifier_kananame_henkou = Val
      End Set
    End Property
    ''' <summary>集最終更新日付</summary>
    Public Property Syusai_date() As String
      Get
        ' Syusai_date, Henkou_date and Haishi_date are strings, not Date, so they keep their text
        ' form and compare or sort as text. Parse them before any date arithmetic or range test.
        Return Me.m_Syusai_date
      End Get
      Set(ByVal Val As String)
        Me.m_Syusai_date = Val
      End Set
    End Property
    ''' <summary>変更日付</summary>
    Public Property Henkou_date() As String
      Get
        Return Me.m_Henkou_date
      End Get
      Set(ByVal Val As String)
        Me.m_Henkou_date = Val
      End Set
    End Property
    ''' <summary>廃止予定日付</summary>
    Public Property Haishi_date() As String
      Get
        Return Me.m_Haishi_date
      End Get
      Set(ByVal Val As String)
        Me.m_Haishi_date = Val
      End Set
    End Property
    ''' <summary>修飾語管理番号（n㎜）</summary>
    Public Property Modifier_kanribango() As String
      Get
        Return Me.m_Modifier_kanribango
      End Get
      Set(ByVal Val As String)
        Me.m_Modifier_kanribango = Val
      End Set
    End Property
    ''' <summary>修飾語交換コード</summary>
    Public Property Modifier_koukancode() As String
      Get
        ' Held as a String like the other code columns, so leading zeros in a code are preserved
        ' exactly as assigned.
        Return Me.m_Modifier_koukancode
      End Get
      Set(ByVal Val As String)
        Me.m_Modifier_koukancode = Val
      End Set
    End Property
    ''' <summary>修飾語区分</summary>
    Public Property Modifier_kbn() As String
      Get
        Return Me.m_Modifier_kbn
      End Get
      Set(ByVal Val As String)
        Me.m_Modifier_kbn = Val
      End Set
    End Property
    ''' <summary>ユーザーフラグ</summary>
    Public Property User_flg() As Integer
      Get
        ' User_flg is an Integer while Hidden_flag is a Boolean. They are separate values and
        ' neither is derived from the other.
        Return Me.m_User_flg
      End Get
      Set(ByVal Val As Integer)
        Me.m_User_flg = Val
      End Set
    End Property
    ''' <summary>入力開始日付</summary>
    <DataObjectField(True, True, False)> _
    Public Property Start_date() As Date
      Get
        ' Start_date is the second designer key field. Changing it on a loaded instance changes
        ' which row the instance stands for.
        Return Me.m_Start_date
      End Get
      Set(ByVal Val As Date)
        Me.m_Start_date = Val
      End Set
    End Property
    ''' <summary>入力廃止日付</summary>
    Public Property End_date() As Date
      Get
        ' No ordering check exists against Start_date, so an End_date earlier than Start_date is
        ' stored as given.
        Return Me.m_End_date
      End Get
      Set(ByVal Val As Date)
        Me.m_End_date = Val
      End Set
    End Property
    ''' <summary>非表示フラグ</summary>
    Public Property Hidden_flag() As Boolean
      Get
        ' False is both the default and the visible setting, so an instance built with the empty
        ' constructor is not hidden until the flag is set.
        Return Me.m_Hidden_flag
      End Get
      Set(ByVal Val As Boolean)
        Me.m_Hidden_flag = Val
      End Set
    End Property
    ''' <summary>レコード作成日時</summary>
    Public Property Create_date() As Date
      Get
        Return Me.m_Create_date
      End Get
      Set(ByVal Val As Date)
        Me.m_Create_date = Val
      End Set
    End Property
    ''' <summary>レコード作成ユーザーID</summary>
    Public Property Create_user_id() As Integer
      Get
        Return Me.m_Create_user_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Create_user_id = Val
      End Set
    End Property
    ''' <summary>レコード更新日時</summary>
    Public Property Update_date() As Date
      Get
        Return Me.m_Update_date
      End Get
      Set(ByVal Val As Date)
        Me.m_Update_date = Val
      End Set
    End Property
    ''' <summary>レコード更新ユーザーID</summary>
    Public Property Update_user_id() As Integer
      Get
        Return Me.m_Update_user_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Update_user_id = Val
      End Set
    End Property
    ''' <summary>データ状態</summary>
    Public Property Data_state() As Common.Enums.DataState
      Get
        Return Me.m_Data_state
      End Get
      Set(ByVal Val As Common.Enums.DataState)
        Me.m_Data_state = Val
      End Set
    End Property

#End Region

#Region "Protected Members"
    ''' <summary>主キー</summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        ' Any caller that reads PrimaryID on a Modifier gets this exception, including generic
        ' code going through the base type. Identify rows by Modifier_code and Start_date instead.
        Throw (New Exception("このクラスでは、このメソッドは無効です。"))
      End Get
    End Property
#End Region

#Region "Private Members"
    Private m_Henkou_kbn As String
    Private m_Master_kind As String
    ''' <summary>
    ''' An unassigned String field holds Nothing and an unassigned Date holds Date.MinValue. An
    ''' instance from the empty constructor therefore has no usable key until both m_Modifier_code
    ''' and m_Start_date are set.
    ''' </summary>
    Private m_Modifier_code As String
    Private m_Yobi1 As Integer
    Private m_Yobi2 As Integer
    Private m_Modifier_name_keta As Integer
    Private m_Modifier_name As String
    Private m_Yobi3 As String
    Private m_Modifier_kananame_keta As Integer
    Private m_Modifier_kananame As String
    Private m_Yobi4 As String
    Private m_Modifier_name_henkou As String
    Private m_Modifier_kananame_henkou As String
    Private m_Syusai_date As String
    Private m_Henkou_date As String
    Private m_Haishi_date As String
    Private m_Modifier_kanribango As String
    Private m_Modifier_koukancode As String
    Private m_Modifier_kbn As String
    Private m_User_flg As Integer
    ''' <summary>
    ''' Serializable writes these fields by name, so renaming or retyping any of them changes the
    ''' serialized form of Modifier.
    ''' </summary>
    Private m_Start_date As Date
    Private m_End_date As Date
    Private m_Hidden_flag As Boolean
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState
#End Region

  End Class
End Namespace
