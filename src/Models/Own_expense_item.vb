' Holds one self-pay item for a base: its name, a unit price, a tax-exempt flag, a display order,
' an expiry date, audit fields and a data state. Each property is a plain getter and setter with
' no validation, so prices, order values and dates are stored as assigned. Own_expense_item_id is
' the DataObjectField key and PrimaryID returns the same field.
Imports System.ComponentModel

Namespace Models
  ''' <summary>自費項目を表現するEntityクラス</summary>
  <Serializable()> _
  <DataObject()> _
  Public Class Own_expense_item
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>Dictionaryオブジェクトから、プロパティにマッピングする場合に使用</summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal own_expense_item_id As Integer, _
            ByVal own_expense_item_name As String, _
            ByVal price As Integer, _
            ByVal no_tax_flag As Boolean, _
            ByVal seq As Integer, _
            ByVal expire_date As Date, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Common.Enums.DataState)

    End Sub
#End Region

#Region "Property"
    ''' <summary>自費項目ID</summary>
    <DataObjectField(True, True, False)> _
    Public Property Own_expense_item_id() As Integer
      Get
        ' DataObjectField(True, True, False) marks this ID as primary key, identity and not
        ' nullable for data-bound designers. The value is 0 until assigned.
        Return Me.m_Own_expense_item_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Own_expense_item_id = Val
      End Set
    End Property
    ''' <summary>自費項目名</summary>
    Public Property Own_expense_item_name() As String
      Get
        Return Me.m_Own_expense_item_name
      End Get
      Set(ByVal Val As String)
        Me.m_Own_expense_item_name = Val
      End Set
    End Property
    ''' <summary>単価</summary>
    Public Property Price() As Integer
      Get
        ' Price is an Integer, so fractional amounts cannot be held and no tax is applied here.
        ' No_tax_flag only records whether the item is exempt, and negative prices are not
        ' rejected.
        Return Me.m_Price
      End Get
      Set(ByVal Val As Integer)
        Me.m_Price = Val
      End Set
    End Property
    ''' <summary>非課税対象</summary>
    Public Property No_tax_flag() As Boolean
      Get
        ' False is both the default and the taxable setting, so an item built with the empty
        ' constructor counts as taxable until the flag is set.
        Return Me.m_No_tax_flag
      End Get
      Set(ByVal Val As Boolean)
        Me.m_No_tax_flag = Val
      End Set
    End Property
    ''' <summary>表示順</summary>
    Public Property Seq() As Integer
      Get
        ' Seq is only stored. Sorting by it is left to the caller, and duplicate values are not
        ' rejected here.
        Return Me.m_Seq
      End Get
      Set(ByVal Val As Integer)
        Me.m_Seq = Val
      End Set
    End Property
    ''' <summary>有効期限</summary>
    Public Property Expire_date() As Date
      Get
        ' An unassigned Expire_date is Date.MinValue, which lies before any real date. Code that
        ' treats a past date as expired would therefore treat such an item as already expired.
        Return Me.m_Expire_date
      End Get
      Set(ByVal Val As Date)
        Me.m_Expire_date = Val
      End Set
    End Property
    ''' <summary>拠点</summary>
    Public Property Base_id() As Integer
      Get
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
        ' Returns the ID unchanged, so an item that was never given an ID reports 0.
        Return Me.m_Own_expense_item_id
      End Get
    End Property
#End Region

#Region "Private Members"
    ''' <summary>
    ''' Serializable writes these fields by name, so renaming or retyping any of them changes the
    ''' serialized form of this class.
    ''' </summary>
    Private m_Own_expense_item_id As Integer
    Private m_Own_expense_item_name As String
    Private m_Price As Integer
    Private m_No_tax_flag As Boolean
    Private m_Seq As Integer
    Private m_Expire_date As Date
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState
#End Region

  End Class
End Namespace
