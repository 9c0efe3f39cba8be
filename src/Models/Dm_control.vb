' Holds a control record with a print date and a title, which Dm_react rows reference through
' Dm_control_id. Its state is typed as Enums.DataState, and PrimaryID returns Dm_control_id for
' the Model base. Every property stores and returns its field without checks.
Imports FENDAZA.Common

Namespace Models
<Serializable(), ComponentModel.DataObject()> _
Public Class Dm_control
    Inherits Model

    ''' <summary>
    ''' Stays at 0 until assigned; PrimaryID reads this same field.
    ''' </summary>
    Private m_Dm_control_id As Integer
    ''' <summary>
    ''' Primary key, identity and non-nullable, as metadata for data-binding tools.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Dm_control_id() As Integer
        Get
            Return m_Dm_control_id
        End Get
        Set(ByVal value As Integer)
            m_Dm_control_id = value
        End Set
    End Property

    ''' <summary>
    ''' An unset Print_date reads as DateTime.MinValue; the full timestamp is kept as given.
    ''' </summary>
    Private m_Print_date As DateTime
    Public Property Print_date() As DateTime
        Get
            Return m_Print_date
        End Get
        Set(ByVal value As DateTime)
            m_Print_date = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until assigned; Dm_react_view carries a Title of its own, and this one does not
    ''' update it.
    ''' </summary>
    Private m_Title As String
    Public Property Title() As String
        Get
            Return m_Title
        End Get
        Set(ByVal value As String)
            m_Title = value
        End Set
    End Property

    Private m_Base_id As Integer
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property

    Private m_Create_date As DateTime
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As DateTime)
            m_Create_date = value
        End Set
    End Property

    Private m_Create_user_id As Integer
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property

    Private m_Update_date As DateTime
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As DateTime)
            m_Update_date = value
        End Set
    End Property

    Private m_Update_user_id As Integer
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Enums.DataState, unlike the Integer state columns of the Division models, though an
    ''' undefined value cast from an integer is still accepted.
    ''' </summary>
    Private m_Data_state As Enums.DataState
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Enums.DataState)
            m_Data_state = value
        End Set
    End Property


    ''' <summary>
    ''' Exposes the control id as the single integer key that Model expects.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Dm_control_id
        End Get
    End Property

    ''' <summary>
    ''' Empty instance with type defaults, for binding tools and callers.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal dm_control_id As Integer, ByVal print_date As DateTime, ByVal title As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)


    End Sub
End Class
End Namespace
