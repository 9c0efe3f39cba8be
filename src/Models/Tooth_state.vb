' Models one tooth-state row: an integer key marked for data binding, a ToothStateKbn
' classification, code and name text, a sort value, an expiry date, the base ID, the audit columns
' and a DataState value. Every property passes straight through to its m_ field, so nothing is
' validated or normalised when it is set. PrimaryID reports Tooth_state_id, the same member tagged
' as key and identity. Code that works through the FENDAZA.Common.Model base class therefore sees
' that ID as the record's key.
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' With Serializable every private field goes into a serialized copy, so adding a field changes
    ''' what is written out. DataObject exposes the class to data-source designers.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Tooth_state
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' The DataObjectField(True, True) attribute on the property below flags Tooth_state_id as
        ''' primary key and identity for binding tools; the attribute does not create ID values
        ''' itself. A new instance reports 0 until an ID is assigned.
        ''' </summary>
        Private m_Tooth_state_id As Integer
        ''' <summary>
        ''' 歯状態ID
        ''' </summary>
        <DataObjectField(True, True)> _
        Public Property Tooth_state_id() As Integer
            Get
                Return m_Tooth_state_id
            End Get
            Set(ByVal value As Integer)
                m_Tooth_state_id = value
            End Set
        End Property
        ''' <summary>
        ''' An unset instance holds the ToothStateKbn member whose value is zero, whichever member
        ''' that is.
        ''' </summary>
        Private m_Tooth_state_kbn As ToothStateKbn
        ''' <summary>
        ''' 歯状態区分
        ''' </summary>
        Public Property Tooth_state_kbn() As ToothStateKbn
            Get
                Return m_Tooth_state_kbn
            End Get
            Set(ByVal value As ToothStateKbn)
                m_Tooth_state_kbn = value
            End Set
        End Property
        ''' <summary>
        ''' The code and the name are separate strings, and changing one leaves the other as it was.
        ''' </summary>
        Private m_Tooth_state_code As String
        ''' <summary>
        ''' 歯状態コード
        ''' </summary>
        Public Property Tooth_state_code() As String
            Get
                Return m_Tooth_state_code
            End Get
            Set(ByVal value As String)
                m_Tooth_state_code = value
            End Set
        End Property
        Private m_Tooth_state_name As String
        ''' <summary>
        ''' 歯状態名
        ''' </summary>
        Public Property Tooth_state_name() As String
            Get
                Return m_Tooth_state_name
            End Get
            Set(ByVal value As String)
                m_Tooth_state_name = value
            End Set
        End Property
        ''' <summary>
        ''' Seq is a plain integer with no range check, so duplicate or negative values are stored
        ''' as given.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' 並び順
        ''' </summary>
        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal value As Integer)
                m_Seq = value
            End Set
        End Property
        ''' <summary>
        ''' An Expire_date that is never set stays DateTime.MinValue, so comparing it with the
        ''' current date puts it in the past.
        ''' </summary>
        Private m_Expire_date As DateTime
        ''' <summary>
        ''' 有効期限
        ''' </summary>
        Public Property Expire_date() As DateTime
            Get
                Return m_Expire_date
            End Get
            Set(ByVal value As DateTime)
                m_Expire_date = value
            End Set
        End Property
        ''' <summary>
        ''' Base_id defaults to 0 when it is not assigned.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' 拠点ID
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property
        Private m_Create_date As DateTime
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As DateTime)
                m_Create_date = value
            End Set
        End Property
        Private m_Create_user_id As Integer
        ''' <summary>
        ''' 作成者ID
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property
        Private m_Update_date As DateTime
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As DateTime)
                m_Update_date = value
            End Set
        End Property
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' 更新者ID
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' Data_state is stored as given, and changing it does not touch any other field.
        ''' </summary>
        Private m_Data_state As DataState
        ''' <summary>
        ''' データ状態区分
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property
        ''' <summary>
        ''' All fields keep their defaults here, and callers fill them in through the setters.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal tooth_state_id As Integer,
                      ByVal tooth_state_kbn As ToothStateKbn,
                      ByVal tooth_state_code As String,
                      ByVal tooth_state_name As String,
                      ByVal seq As Integer,
                      ByVal expire_date As DateTime,
                      ByVal base_id As Integer,
                      ByVal create_date As DateTime,
                      ByVal create_user_id As Integer,
                      ByVal update_date As DateTime,
                      ByVal update_user_id As Integer,
                      ByVal data_state As DataState)
        End Sub
        ''' <summary>
        ''' プライマリキーを取得する(クラス内で単一のキーの場合)
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' The getter reads Tooth_state_id each time it runs, so the key follows any later
                ' change made through that setter.
                Return Me.Tooth_state_id
            End Get
        End Property
    End Class

End Namespace
