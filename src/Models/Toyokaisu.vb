' Carries one row keyed by a string code: the code, a name, a value held as text, the base ID, the
' audit columns and a DataState value. Each is a private m_ field behind a property that reads and
' writes it without checks. The third value is a String, so any arithmetic on it needs parsing by
' the caller, and an unset value is Nothing. PrimaryID returns the constant 0, so the integer key
' from the Model base class tells nothing about which row this is.
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' Serializable means every m_ field below is written when the object is serialized.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Toyokaisu
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' This code property has no DataObjectField attribute, so binding tools get no key hint
        ''' from it.
        ''' </summary>
        Private m_Toyokaisu_code As String
        ''' <summary>
        ''' 投与回数区分
        ''' </summary>
        Public Property Toyokaisu_code() As String
            Get
                Return m_Toyokaisu_code
            End Get
            Set(ByVal value As String)
                m_Toyokaisu_code = value
            End Set
        End Property
        Private m_Toyokaisu_mei As String
        ''' <summary>
        ''' 投与回数名称
        ''' </summary>
        Public Property Toyokaisu_mei() As String
            Get
                Return m_Toyokaisu_mei
            End Get
            Set(ByVal value As String)
                m_Toyokaisu_mei = value
            End Set
        End Property
        ''' <summary>
        ''' The value is kept as a String rather than a number. A caller who converts it must handle
        ''' Nothing and text that does not parse; for example, Decimal.Parse(Nothing) throws
        ''' ArgumentNullException.
        ''' </summary>
        Private m_Toyokaisu_keisu As String
        ''' <summary>
        ''' 投与回数係数
        ''' </summary>
        Public Property Toyokaisu_keisu() As String
            Get
                Return m_Toyokaisu_keisu
            End Get
            Set(ByVal value As String)
                m_Toyokaisu_keisu = value
            End Set
        End Property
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
        ''' The creation and update dates stay DateTime.MinValue when a row was never given them.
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
        Public Sub New(ByVal toyokaisu_code As String,
                      ByVal toyokaisu_mei As String,
                      ByVal toyokaisu_keisu As String,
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
                ' Every instance returns 0, so two records with different Toyokaisu_code values
                ' report the same PrimaryID.
                Return 0
            End Get
        End Property
    End Class

End Namespace
