' Holds one TekioReceLinkLevel row as a plain data object. It stores a Wrd code, name, rece code,
' matching value and Link_level as strings, plus the shared audit fields. Each property is a
' direct get/set over its own private field, with no validation. PrimaryID returns 0 for every
' instance, so code working through FENDAZA.Common.Model cannot identify these rows by that
' property. Serializable and DataObject allow runtime serialization and designer data-source
' binding.
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' 適応レセコードマスタ：レセコード紐付レベル設定保存用モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class TekioReceLinkLevel
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        ''' <summary>
        ''' Each Wrd_ field is a String and stays Nothing until assigned. No format or length rule
        ''' is applied here.
        ''' </summary>
        Private m_Wrd_wrd_code As String
        Private m_Wrd_name As String
        Private m_Wrd_rece_code As String
        Private m_Wrd_rece_matching As String
        ''' <summary>
        ''' Held as a String, not a number or enum, so any comparison of levels is textual unless
        ''' the caller parses it.
        ''' </summary>
        Private m_Link_level As String
        Private m_Base_id As Integer
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Typed with the DataState enum, in contrast to Symptoms, which uses Integer.
        ''' </summary>
        Private m_Data_state As DataState
#End Region

#Region " Constructors "
        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal wrd_wrd_code As String, ByVal wrd_name As String, ByVal wrd_rece_code As String, ByVal wrd_rece_matching As String, ByVal link_level As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' No property here has a DataObjectField key attribute, so data-binding tools receive no
        ''' key column for this model.
        ''' </summary>
        Public Property Wrd_wrd_code() As String
            Get
                Return m_Wrd_wrd_code
            End Get
            Set(ByVal Value As String)
                m_Wrd_wrd_code = Value
            End Set
        End Property
        Public Property Wrd_name() As String
            Get
                Return m_Wrd_name
            End Get
            Set(ByVal Value As String)
                m_Wrd_name = Value
            End Set
        End Property
        Public Property Wrd_rece_code() As String
            Get
                Return m_Wrd_rece_code
            End Get
            Set(ByVal Value As String)
                m_Wrd_rece_code = Value
            End Set
        End Property
        Public Property Wrd_rece_matching() As String
            Get
                Return m_Wrd_rece_matching
            End Get
            Set(ByVal Value As String)
                m_Wrd_rece_matching = Value
            End Set
        End Property
        Public Property Link_level() As String
            Get
                Return m_Link_level
            End Get
            Set(ByVal Value As String)
                m_Link_level = Value
            End Set
        End Property
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As DateTime)
                m_Create_date = Value
            End Set
        End Property
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property
        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As DateTime)
                m_Update_date = Value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' Always returns 0, so two instances look alike to any code that compares or indexes by
        ''' PrimaryID.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property PrimaryID() As Integer
            Get
                '複合主キーであるため、この戻り値は無効です
                Return 0
            End Get
        End Property
#End Region
    End Class
End Namespace
