' Holds one row of app control data as a serializable, data-bindable model. Each private field
' backs a public read/write property whose setter stores the value with no checks. The id field
' doubles as the PrimaryID reported to the Common.Model base. The category, app and detail kinds
' and Data_state are enums from the common Enums namespace, while the create and update date and
' user fields are plain values set by callers. Nothing links the fields to each other, so callers
' may set them in any order.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serializable lets the runtime serialize every private field below, and DataObject marks the type
''' for design-time data source tools.
''' </summary>
<Serializable(), _
DataObject()> _
Public Class App_control
    Inherits Common.Model

#Region " Property Declarations "
    ''' <summary>
    ''' Backing store for both App_control_id and PrimaryID, so one assignment changes both; it
    ''' holds 0 until assigned, because Integer fields default to 0.
    ''' </summary>
    Private m_App_control_id As Integer
    Private m_App_category_kbn As AppCategoryKbn
    Private m_App_kbn As AppKbn
    Private m_App_detailes_kbn As AppDetailesKbn
    Private m_Power_id As Integer
    Private m_Use_flag As Boolean
    Private m_Base_id As Integer
    ''' <summary>
    ''' The DateTime fields default to DateTime.MinValue until set, so an unset date shows only as
    ''' that value.
    ''' </summary>
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    Private m_Data_state As DataState
#End Region

#Region " Constructors & Destructors "
    Public Sub New()

    End Sub

    Public Sub New(ByVal app_control_id As Integer, ByVal app_category_kbn As AppCategoryKbn, ByVal app_kbn As AppKbn, ByVal App_detailes_kbn As AppDetailesKbn, ByVal power_id As Integer, ByVal use_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub
#End Region

#Region " Property Definitions "
    ''' <summary>
    ''' DataObjectField(True, True, False) reports this property to data binding as the primary key,
    ''' as an identity column and as not nullable.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property App_control_id() As Integer
        Get
            Return m_App_control_id
        End Get
        Set(ByVal Value As Integer)
            m_App_control_id = Value
        End Set
    End Property

    Public Property App_category_kbn() As AppCategoryKbn
        Get
            Return m_App_category_kbn
        End Get
        Set(ByVal Value As AppCategoryKbn)
            m_App_category_kbn = Value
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

    Public Property App_detailes_kbn() As AppDetailesKbn
        Get
            Return m_App_detailes_kbn
        End Get
        Set(ByVal Value As AppDetailesKbn)
            m_App_detailes_kbn = Value
        End Set
    End Property

    Public Property Power_id() As Integer
        Get
            Return m_Power_id
        End Get
        Set(ByVal Value As Integer)
            m_Power_id = Value
        End Set
    End Property

    Public Property Use_flag() As Boolean
        Get
            Return m_Use_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Use_flag = Value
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
    ''' Returns the same value as App_control_id, so changing the id through its setter also changes
    ''' the key the base class exposes.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            PrimaryID = m_App_control_id
        End Get
    End Property
#End Region
End Class
End Namespace
