' Models an Arerugi record that is identified by string codes rather than an integer id. It holds
' a code and name, a Shoku_Flg value, a food code and name, a base id and audit fields, each
' behind an unchecked property. Because there is no integer id, PrimaryID returns 0 for every
' instance, and no property carries the DataObjectField key attribute. Shoku_Flg is a String, not
' a Boolean, so its accepted values are whatever callers store.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serializable covers all the string and audit fields, and DataObject makes the class visible to
''' design-time data source tools.
''' </summary>
<Serializable(), _
DataObject()> _
Public Class Arerugi
    Inherits Common.Model

#Region " Property Declarations "
    ''' <summary>
    ''' Code is the closest thing to an identifier in this class, but nothing marks it or enforces
    ''' it as a key.
    ''' </summary>
    Private m_Code As String
    Private m_Name As String
    ''' <summary>
    ''' Stored as text, so any test against it is a string comparison, and an unset value is
    ''' Nothing.
    ''' </summary>
    Private m_Shoku_Flg As String
    ''' <summary>
    ''' FoodCode and FoodName are independent strings; nothing checks that they match or that both
    ''' are set.
    ''' </summary>
    Private m_FoodCode As String
    Private m_FoodName As String
    Private m_Base_id As Integer
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    Private m_Data_state As DataState
#End Region

#Region " Constructors & Destructors "
    Public Sub New()

    End Sub

    Public Sub New(ByVal code As String, ByVal name As String, ByVal shoku_Flg As String, ByVal FoodCode As String, ByVal FoodName As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub

#End Region

#Region " Property Definitions "

    Public Property Code() As String
        Get
            Return m_Code
        End Get
        Set(ByVal Value As String)
            m_Code = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property

    Public Property Shoku_Flg() As String
        Get
            Return m_Shoku_Flg
        End Get
        Set(ByVal Value As String)
            m_Shoku_Flg = Value
        End Set
    End Property

    Public Property FoodCode() As String
        Get
            Return m_FoodCode
        End Get
        Set(ByVal Value As String)
            m_FoodCode = Value
        End Set
    End Property

    Public Property FoodName() As String
        Get
            Return m_FoodName
        End Get
        Set(ByVal Value As String)
            m_FoodName = Value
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

#End Region

#Region "Model List is Supported. "
    ''' <summary>
    ''' Fixed at 0 whatever Code holds, so every Arerugi instance reports the same key to the base
    ''' class.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            PrimaryID = 0
        End Get
    End Property
#End Region
End Class
End Namespace
