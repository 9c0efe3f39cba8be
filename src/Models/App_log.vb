' Represents one application log entry: the app kind and function kind, free text details, a user
' name, a base id and the usual audit fields, all kept in private fields behind unchecked
' properties. The log id is both the data-binding key and the value returned by PrimaryID. The two
' string fields stay Nothing until set, so code that reads them must allow for that.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serializable includes the string fields even when they are Nothing, and DataObject lets
''' design-time data source tools list this type.
''' </summary>
<Serializable(), _
DataObject()> _
Public Class App_log
    Inherits Common.Model

#Region " Property Declarations "
    Private m_App_log_id As Integer
    Private m_App_kbn As AppKbn
    ''' <summary>
    ''' Among these models only this one carries an AppFunctionKbn, stored alongside an AppKbn but
    ''' with no category kind.
    ''' </summary>
    Private m_App_function_kbn As AppFunctionKbn
    Private m_Detailes As String
    ''' <summary>
    ''' User_name is stored as text next to the numeric Create_user_id and Update_user_id, and
    ''' nothing here ties the name to either id.
    ''' </summary>
    Private m_User_name As String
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

    Public Sub New(ByVal app_log_id As Integer, ByVal app_kbn As AppKbn, ByVal app_function_kbn As AppFunctionKbn, ByVal detailes As String, ByVal user_name As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub

#End Region

#Region " Property Definitions "
    ''' <summary>
    ''' Primary key, identity and not nullable as far as data binding is concerned.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property App_log_id() As Integer
        Get
            Return m_App_log_id
        End Get
        Set(ByVal Value As Integer)
            m_App_log_id = Value
        End Set
    End Property

    Public Property App_kbn() As AppKbn
        Get
            Return m_App_kbn
        End Get
        Set(ByVal Value As AppKbn)
            m_App_kbn = Value
        End Set
    End Property

    Public Property App_function_kbn() As AppFunctionKbn
        Get
            Return m_App_function_kbn
        End Get
        Set(ByVal Value As AppFunctionKbn)
            m_App_function_kbn = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds any string, including Nothing or an empty string, and no length limit is applied here.
    ''' </summary>
    Public Property Detailes() As String
        Get
            Return m_Detailes
        End Get
        Set(ByVal Value As String)
            m_Detailes = Value
        End Set
    End Property

    Public Property User_name() As String
        Get
            Return m_User_name
        End Get
        Set(ByVal Value As String)
            m_User_name = Value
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
    ''' Returns m_App_log_id directly, so PrimaryID is 0 until the id is assigned.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            PrimaryID = m_App_log_id
        End Get
    End Property
#End Region
End Class
End Namespace
