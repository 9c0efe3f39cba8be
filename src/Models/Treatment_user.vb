' Models one practitioner row: an integer key marked for data binding, a name, a unit code, a sort
' value, an expiry date, the base ID, the audit columns and a DataState value. Each property
' passes straight through to its private m_ field with no checks. The unit code has the same name
' and type as Treatment_unit's String key, and that unit is neither loaded nor checked here.
' PrimaryID returns Treatment_user_id, the member tagged as key and identity.
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' Serializable writes out every m_ field, and DataObject exposes the class to data-source
    ''' designers.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Treatment_user
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' DataObjectField(True, True) on the property below flags Treatment_user_id as primary key
        ''' and identity for binding tools. A new instance reports 0 until an ID is assigned.
        ''' </summary>
        Private m_Treatment_user_id As Integer
        ''' <summary>
        ''' 施術者ID
        ''' </summary>
        <DataObjectField(True, True)> _
        Public Property Treatment_user_id() As Integer
            Get
                Return m_Treatment_user_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' The name stays Nothing until it is set.
        ''' </summary>
        Private m_Treatment_user_name As String
        ''' <summary>
        ''' 施術者名称
        ''' </summary>
        Public Property Treatment_user_name() As String
            Get
                Return m_Treatment_user_name
            End Get
            Set(ByVal value As String)
                m_Treatment_user_name = value
            End Set
        End Property
        ''' <summary>
        ''' The unit code is a String matching Treatment_unit's key type. An unset value is Nothing,
        ''' and a code with no matching unit is stored just the same.
        ''' </summary>
        Private m_Treatment_unit_code As String
        ''' <summary>
        ''' 施術単位区分
        ''' </summary>
        Public Property Treatment_unit_code() As String
            Get
                Return m_Treatment_unit_code
            End Get
            Set(ByVal value As String)
                m_Treatment_unit_code = value
            End Set
        End Property
        ''' <summary>
        ''' Seq takes any integer, with no uniqueness or range check.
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
        ''' An Expire_date that is never set stays DateTime.MinValue, which is earlier than any
        ''' current date.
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
        ''' <summary>
        ''' The audit dates stay DateTime.MinValue until they are assigned.
        ''' </summary>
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
        ''' An unset Data_state holds the zero-valued DataState member.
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
        Public Sub New(ByVal treatment_user_id As Integer,
                      ByVal treatment_user_name As String,
                      ByVal treatment_unit_code As String,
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
                ' The getter reads Treatment_user_id each time it runs, so the key follows any
                ' later change made through that setter.
                Return Me.Treatment_user_id
            End Get
        End Property
    End Class

End Namespace
