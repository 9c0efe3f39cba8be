' Holds one record about an imported master file: its ID, the source file name, the date it
' applies from, the date it was imported, audit stamps and a data state. Every property is a plain
' getter and setter over a private field, so values are neither checked nor converted on the way
' in or out. PrimaryID returns the same field as Mhlw_list_id, which is the only property marked
' with DataObjectField.
Imports System.ComponentModel

Namespace Models
  ''' <summary>厚労省病名マスタを表現するEntityクラス</summary>
  <Serializable()> _
  <DataObject()> _
  Public Class Mhlw_list
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>Dictionaryオブジェクトから、プロパティにマッピングする場合に使用</summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal mhlw_list_id As Integer, _
            ByVal file_name As String, _
            ByVal start_date As Date, _
            ByVal import_date As Date, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Common.Enums.DataState)

    End Sub
#End Region

#Region "Property"
    ''' <summary>ID</summary>
    <DataObjectField(True, True, False)> _
    Public Property Mhlw_list_id() As Integer
      Get
        ' DataObjectField(True, True, False) marks this property for data-bound designers as the
        ' primary key, an identity column and not nullable. It reads the same backing field that
        ' PrimaryID returns, so the two always agree.
        Return Me.m_Mhlw_list_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Mhlw_list_id = Val
      End Set
    End Property
    ''' <summary>ファイル名</summary>
    Public Property File_name() As String
      Get
        ' Returned exactly as stored. Until a value is assigned this is Nothing, so callers that
        ' build paths or display text from it must handle that case.
        Return Me.m_File_name
      End Get
      Set(ByVal Val As String)
        Me.m_File_name = Val
      End Set
    End Property
    ''' <summary>適用開始日</summary>
    Public Property Start_date() As Date
      Get
        ' A Date that was never assigned reads back as Date.MinValue, the default for Date. A
        ' record built with the empty constructor keeps that value until a mapper or caller sets
        ' one.
        Return Me.m_Start_date
      End Get
      Set(ByVal Val As Date)
        Me.m_Start_date = Val
      End Set
    End Property
    ''' <summary>インポート日</summary>
    Public Property Import_date() As Date
      Get
        Return Me.m_Import_date
      End Get
      Set(ByVal Val As Date)
        Me.m_Import_date = Val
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
        ' Returns the raw ID with no lookup, so an instance that was never given an ID reports 0
        ' here.
        Return Me.m_Mhlw_list_id
      End Get
    End Property
#End Region

#Region "Private Members"
    ''' <summary>
    ''' Serializable writes these private fields by name, so renaming or retyping any of them
    ''' changes the serialized form of this class.
    ''' </summary>
    Private m_Mhlw_list_id As Integer
    Private m_File_name As String
    Private m_Start_date As Date
    Private m_Import_date As Date
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState
#End Region

  End Class
End Namespace
