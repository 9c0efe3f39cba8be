' Models one app enable control row: two booleans, the category and app kinds, a base id and audit
' fields, each held in a private field behind a plain property. App_enable_control_id serves both
' as the data-binding primary key and as the value of the PrimaryID override, so the two always
' agree. Unlike App_control there is no detail kind or power id, and the setters accept any value
' without checks.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serializable covers every private field, and DataObject exposes the class to design-time data
''' source binding.
''' </summary>
<Serializable(), _
DataObject()> _
Public Class App_enable_control
    Inherits Common.Model

#Region " Property Declarations "
    Private m_App_enable_control_id As Integer
    ''' <summary>
    ''' App_enable_control_flag and Enable_flag are stored independently, and both default to False
    ''' on a new instance.
    ''' </summary>
    Private m_App_enable_control_flag As Boolean
    Private m_App_category_kbn As AppCategoryKbn
    Private m_App_kbn As AppKbn
    Private m_Enable_flag As Boolean
    Private m_Base_id As Integer
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state starts at the DataState enum's zero member and changes only through its own
    ''' setter, never as a side effect of the other setters.
    ''' </summary>
    Private m_Data_state As DataState
#End Region

#Region " Constructors & Destructors "
    Public Sub New()

    End Sub

    Public Sub New(ByVal app_enable_control_id As Integer, ByVal app_enable_control_flag As Boolean, ByVal app_category_kbn As AppCategoryKbn, ByVal app_kbn As AppKbn, ByVal enable_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub

#End Region

#Region " Property Definitions "
    ''' <summary>
    ''' Marked as primary key, identity and non-nullable for data binding; the value is 0 on a new
    ''' instance until a caller sets it.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property App_enable_control_id() As Integer
        Get
            Return m_App_enable_control_id
        End Get
        Set(ByVal Value As Integer)
            m_App_enable_control_id = Value
        End Set
    End Property

    Public Property App_enable_control_flag() As Boolean
        Get
            Return m_App_enable_control_flag
        End Get
        Set(ByVal Value As Boolean)
            m_App_enable_control_flag = Value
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

    Public Property Enable_flag() As Boolean
        Get
            Return m_Enable_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Enable_flag = Value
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
    ''' Mirrors m_App_enable_control_id, so the base class sees the same key that the data binding
    ''' attribute marks.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            PrimaryID = m_App_enable_control_id
        End Get
    End Property
#End Region
End Class
End Namespace
