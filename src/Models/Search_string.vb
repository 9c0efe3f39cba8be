' Stores one saved search entry: its id, an App_kbn value, the owning user id and a search name,
' plus the base, audit and state fields, all held in a FENDAZA.Common.Model subclass. Properties
' are straight reads and writes of private fields with no validation. PrimaryID exposes
' Search_string_id, so the base class identifies each record by that value alone.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.CommonConst
Imports System.Data.SqlClient

Namespace Models

<Serializable()> <DataObject()> _
Public Class Search_string

Inherits FENDAZA.Common.Model

    Private m_Search_string_id As Integer
    ''' <summary>
    ''' Kept as a bare Integer; its allowed values are set outside this class and nothing here
    ''' restricts them.
    ''' </summary>
    Private m_App_kbn As Integer
    ''' <summary>
    ''' User_id is a separate field from Create_user_id and Update_user_id, so the owner of a search
    ''' and the users who wrote it can differ; setting one never changes the others.
    ''' </summary>
    Private m_User_id As Integer
    ''' <summary>
    ''' May be Nothing, empty or repeated across records; no uniqueness or length rule is applied
    ''' here.
    ''' </summary>
    Private m_Search_name As String
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(ByVal search_string_id As Integer, _
                   ByVal app_kbn As Integer, _
                   ByVal user_id As Integer, _
                   ByVal search_name As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As Enums.DataState)


    End Sub

    ''' <summary>
    ''' Marked for binding tools as primary key, identity and not nullable; these flags describe the
    ''' field and enforce nothing.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Property Search_string_id() As Integer
        Get
            Return m_Search_string_id
        End Get
        Set(ByVal Value As Integer)
            m_Search_string_id = Value
        End Set
    End Property

    Public Property App_kbn() As Integer
        Get
            Return m_App_kbn
        End Get
        Set(ByVal Value As Integer)
            m_App_kbn = Value
        End Set
    End Property

    Public Property User_id() As Integer
        Get
            Return m_User_id
        End Get
        Set(ByVal Value As Integer)
            m_User_id = Value
        End Set
    End Property

    Public Property Search_name() As String
        Get
            Return m_Search_name
        End Get
        Set(ByVal Value As String)
            m_Search_name = Value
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

    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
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

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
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

    ''' <summary>
    ''' Setting other properties never touches Data_state; keep it updated by hand when fields
    ''' change.
    ''' </summary>
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads m_Search_string_id directly, so it always matches the Search_string_id property; an
    ''' unsaved instance reports 0.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Search_string_id
        End Get
    End Property

End Class
End Namespace
