' Holds one age-category row: a code and name, a lower and upper bound in years, a lower and upper
' bound in days, a Base_id, audit stamps and a data state. The four bounds are stored as strings
' exactly as assigned, so any range test has to parse them first. Every property is a plain getter
' and setter over a private field. No property carries DataObjectField, and PrimaryID always
' returns 0, so the class offers no numeric key of its own.
Imports System.ComponentModel

Namespace Models
  ''' <summary>年齢区分を表現するEntityクラス</summary>
  <Serializable()> _
  <DataObject()> _
  Public Class Nenreikubun
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>Dictionaryオブジェクトから、プロパティにマッピングする場合に使用</summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal nenrei_kubun_code As String, _
      ByVal nenrei_kubun_mei As String, _
      ByVal nenrei_kubun_nenrei_kansan_saisho As String, _
      ByVal nenrei_kubun_nenrei_kansan_saidai As String, _
      ByVal nenrei_kubun_nissu_kansan_saisho As String, _
      ByVal nenrei_kubun_nissu_kansa_saidai As String, _
      ByVal base_id As Integer, _
      ByVal create_date As Date, _
      ByVal create_user_id As Integer, _
      ByVal update_date As Date, _
      ByVal update_user_id As Integer, _
      ByVal data_state As Common.Enums.DataState)
    End Sub
#End Region

#Region "Property"
    ''' <summary>年齢区分コード</summary>
    Public Property Nenrei_kubun_code() As String
      Get
        ' The code is a String kept as given, so leading zeros and spacing are preserved and two
        ' codes that differ only in those are distinct values.
        Return Me.m_Nenrei_kubun_code
      End Get
      Set(ByVal Val As String)
        Me.m_Nenrei_kubun_code = Val
      End Set
    End Property
    ''' <summary>年齢区分名</summary>
    Public Property Nenrei_kubun_mei() As String
      Get
        Return Me.m_Nenrei_kubun_mei
      End Get
      Set(ByVal Val As String)
        Me.m_Nenrei_kubun_mei = Val
      End Set
    End Property
    ''' <summary>年齢計算最小値</summary>
    Public Property Nenrei_kubun_nenrei_kansan_saisho() As String
      Get
        ' Kept as a String, so a text comparison puts "9" after "10". Convert to a number before
        ' checking whether an age falls between this minimum and the matching maximum.
        Return Me.m_Nenrei_kubun_nenrei_kansan_saisho
      End Get
      Set(ByVal Val As String)
        Me.m_Nenrei_kubun_nenrei_kansan_saisho = Val
      End Set
    End Property
    ''' <summary>年齢計算最大値</summary>
    Public Property Nenrei_kubun_nenrei_kansan_saidai() As String
      Get
        ' Nothing here checks that this maximum is not below the minimum or that it holds digits
        ' at all. Invalid text is stored and returned unchanged.
        Return Me.m_Nenrei_kubun_nenrei_kansan_saidai
      End Get
      Set(ByVal Val As String)
        Me.m_Nenrei_kubun_nenrei_kansan_saidai = Val
      End Set
    End Property
    ''' <summary>日数計算最小値</summary>
    Public Property Nenrei_kubun_nissu_kansan_saisho() As String
      Get
        ' The day bounds work the same way as the year bounds: they are strings with no parsing or
        ' ordering check, and they read as Nothing until assigned.
        Return Me.m_Nenrei_kubun_nissu_kansan_saisho
      End Get
      Set(ByVal Val As String)
        Me.m_Nenrei_kubun_nissu_kansan_saisho = Val
      End Set
    End Property
    ''' <summary>日数計算最大値</summary>
    Public Property Nenrei_kubun_nissu_kansa_saidai() As String
      Get
        Return Me.m_Nenrei_kubun_nissu_kansa_saidai
      End Get
      Set(ByVal Val As String)
        Me.m_Nenrei_kubun_nissu_kansa_saidai = Val
      End Set
    End Property
    ''' <summary>拠点</summary>
    Public Property Base_id() As Integer
      Get
        ' Base_id is a plain Integer, so it reads as 0 when never assigned, and no existence check
        ' is made against any base.
        Return Me.m_Base_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Base_id = Val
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
        ' Nothing converted to Integer is 0, so every instance reports 0 whatever its code or
        ' base. Code that keys objects by PrimaryID would treat all age categories as the same
        ' key.
        Return Nothing
      End Get
    End Property
#End Region

#Region "Private Members"
    ''' <summary>
    ''' Each field backs the property of the same name minus the m_ prefix. Serializable writes
    ''' these fields by name, so renaming them changes the serialized form.
    ''' </summary>
    Private m_Nenrei_kubun_code As String
    Private m_Nenrei_kubun_mei As String
    Private m_Nenrei_kubun_nenrei_kansan_saisho As String
    Private m_Nenrei_kubun_nenrei_kansan_saidai As String
    Private m_Nenrei_kubun_nissu_kansan_saisho As String
    Private m_Nenrei_kubun_nissu_kansa_saidai As String
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState
#End Region

  End Class
End Namespace
