' Stores one named setting as a name and value pair of strings, scoped by a base id and carrying
' audit fields, in a serializable, data-bindable model. Values are kept as raw text, and any
' conversion to numbers, dates or flags is left to callers. App_settings_id is the key both for
' data binding and for PrimaryID.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
<Serializable(), _
DataObject()> _
Public Class App_settings
    Inherits Common.Model

#Region " Property Declarations "
    ''' <summary>
    ''' Read by both App_settings_id and PrimaryID, so one assignment updates both.
    ''' </summary>
    Private m_App_settings_id As Integer
    ''' <summary>
    ''' Nothing here keeps setting names unique; two instances may carry the same name and differ
    ''' only in id or base id.
    ''' </summary>
    Private m_Setting_name As String
    Private m_Setting_value As String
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

    Public Sub New(ByVal app_settings_id As Integer, ByVal setting_name As String, ByVal setting_value As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub

#End Region


#Region " Property Definitions "
    ''' <summary>
    ''' The attribute reports this as primary key, identity and non-nullable to data binding tools.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property App_settings_id() As Integer
        Get
            Return m_App_settings_id
        End Get
        Set(ByVal Value As Integer)
            m_App_settings_id = Value
        End Set
    End Property

    Public Property Setting_name() As String
        Get
            Return m_Setting_name
        End Get
        Set(ByVal Value As String)
            m_Setting_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns exactly the stored string; an unset value is Nothing rather than an empty string,
    ''' because String fields default to Nothing.
    ''' </summary>
    Public Property Setting_value() As String
        Get
            Return m_Setting_value
        End Get
        Set(ByVal Value As String)
            m_Setting_value = Value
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
    ''' Exposes m_App_settings_id through the base class's overridable key property, and it reads 0
    ''' until set.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            PrimaryID = m_App_settings_id
        End Get
    End Property
#End Region
End Class
End Namespace
