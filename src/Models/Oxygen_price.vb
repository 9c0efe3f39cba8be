' Holds one oxygen-equipment price row for a base: an equipment code, an amount, a start and end
' date, audit fields and a data state. Each property is a plain getter and setter over a private
' field with no validation. Oxygen_price_id carries DataObjectField as the key, and PrimaryID
' returns the same field.
Imports System.ComponentModel

Namespace Models
  ''' <summary>酸素器材料金</summary>
  <Serializable()> _
  <DataObject()> _
  Public Class Oxygen_price
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>Dictionaryオブジェクトから、プロパティにマッピングする場合に使用</summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal oxygen_price_id As Integer, _
            ByVal equipment_code As String, _
            ByVal amount As Decimal, _
            ByVal start_date As Date, _
            ByVal end_date As Date, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Common.Enums.DataState)

    End Sub
#End Region

#Region "Property"
    ''' <summary>
    ''' DataObjectField(True, True, False) marks Oxygen_price_id as primary key, identity and not
    ''' nullable for data-bound designers.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Oxygen_price_id() As Integer
      Get
        Return Me.m_Oxygen_price_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Oxygen_price_id = Val
      End Set
    End Property
    ''' <summary>
    ''' The equipment code is a String kept as given, with no check against any equipment list. It
    ''' reads as Nothing until assigned.
    ''' </summary>
    Public Property Equipment_code() As String
      Get
        Return Me.m_Equipment_code
      End Get
      Set(ByVal Val As String)
        Me.m_Equipment_code = Val
      End Set
    End Property
    ''' <summary>
    ''' Amount is Decimal, unlike the Integer Price in Own_expense_item. Fractional amounts such as
    ''' 12.5 are therefore held exactly, without binary rounding.
    ''' </summary>
    Public Property Amount() As Decimal
      Get
        Return Me.m_Amount
      End Get
      Set(ByVal Val As Decimal)
        Me.m_Amount = Val
      End Set
    End Property
    ''' <summary>
    ''' Start_date and End_date are stored independently. No check ensures Start_date is not after
    ''' End_date, and unassigned values read as Date.MinValue.
    ''' </summary>
    Public Property Start_date() As Date
      Get
        Return Me.m_Start_date
      End Get
      Set(ByVal Val As Date)
        Me.m_Start_date = Val
      End Set
    End Property
    Public Property End_date() As Date
      Get
        Return Me.m_End_date
      End Get
      Set(ByVal Val As Date)
        Me.m_End_date = Val
      End Set
    End Property
    ''' <summary>拠点</summary>
    Public Property Base_id() As Integer
      Get
        ' Base_id is a plain Integer and reads 0 when never assigned.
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
        ' Returns the ID unchanged, so an instance that was never given an ID reports 0.
        Return Me.m_Oxygen_price_id
      End Get
    End Property
#End Region

#Region "Private Members"
    ''' <summary>
    ''' Serializable writes these fields by name, so renaming or retyping any of them changes the
    ''' serialized form of Oxygen_price.
    ''' </summary>
    Private m_Oxygen_price_id As Integer
    Private m_Equipment_code As String
    Private m_Amount As Decimal
    Private m_Start_date As Date
    Private m_End_date As Date
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState
#End Region

  End Class
End Namespace
