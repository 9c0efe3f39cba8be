' Holds one server entry's connection and location settings: a name, a DSN, database server, name,
' port, user id and password, a cache directory, an endpoint address, a sequence number and an
' extra path, plus base, audit and state fields. It is a plain FENDAZA.Common.Model subclass whose
' properties read and write private fields; nothing here opens a connection, builds a connection
' string or checks that the values agree. PrimaryID exposes Server_info_id as the identity.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.CommonConst
Imports System.Data.SqlClient

Namespace Models

<Serializable()> <DataObject()> _
Public Class Server_info

Inherits FENDAZA.Common.Model

    Private m_Server_info_id As Integer
    Private m_Server_info_name As String
    ''' <summary>
    ''' Db_dsn sits beside the separate server, name, port, user and password fields; the class
    ''' doesn't derive one from the others, so callers decide which to use.
    ''' </summary>
    Private m_Db_dsn As String
    Private m_Db_server As String
    Private m_Db_name As String
    ''' <summary>
    ''' Integer port that starts at 0 and takes any value; no range check against valid port numbers
    ''' is made here.
    ''' </summary>
    Private m_Db_port As Integer
    Private m_Db_uid As String
    Private m_Db_pwd As String
    ''' <summary>
    ''' Stored as given; the directory is neither created nor checked.
    ''' </summary>
    Private m_Cachedir As String
    ''' <summary>
    ''' Plain string; nothing here parses it as a URI, so a malformed value is kept as is.
    ''' </summary>
    Private m_Endpoint_address As String
    ''' <summary>
    ''' Only stored; any ordering by Seq happens in the code that sorts the records, and equal
    ''' values are allowed.
    ''' </summary>
    Private m_Seq As Integer
    Private m_Extra_path As String
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState

    ''' <summary>
    ''' Leaves strings as Nothing, Integers as 0 and dates as Date.MinValue until the loader or
    ''' caller sets them.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal server_info_id As Integer, _
                   ByVal server_info_name As String, _
                   ByVal db_dsn As String, _
                   ByVal db_server As String, _
                   ByVal db_name As String, _
                   ByVal db_port As Integer, _
                   ByVal db_uid As String, _
                   ByVal db_pwd As String, _
                   ByVal cachedir As String, _
                   ByVal endpoint_address As String, _
                   ByVal seq As Integer, _
                   ByVal extra_path As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As Enums.DataState)


    End Sub

    ''' <summary>
    ''' Marked for binding tools as primary key, identity and not nullable; the attribute does not
    ''' enforce these rules.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Property Server_info_id() As Integer
        Get
            Return m_Server_info_id
        End Get
        Set(ByVal Value As Integer)
            m_Server_info_id = Value
        End Set
    End Property

    Public Property Server_info_name() As String
        Get
            Return m_Server_info_name
        End Get
        Set(ByVal Value As String)
            m_Server_info_name = Value
        End Set
    End Property

    Public Property Db_dsn() As String
        Get
            Return m_Db_dsn
        End Get
        Set(ByVal Value As String)
            m_Db_dsn = Value
        End Set
    End Property

    Public Property Db_server() As String
        Get
            Return m_Db_server
        End Get
        Set(ByVal Value As String)
            m_Db_server = Value
        End Set
    End Property

    Public Property Db_name() As String
        Get
            Return m_Db_name
        End Get
        Set(ByVal Value As String)
            m_Db_name = Value
        End Set
    End Property

    Public Property Db_port() As Integer
        Get
            Return m_Db_port
        End Get
        Set(ByVal Value As Integer)
            m_Db_port = Value
        End Set
    End Property

    Public Property Db_uid() As String
        Get
            Return m_Db_uid
        End Get
        Set(ByVal Value As String)
            m_Db_uid = Value
        End Set
    End Property

    Public Property Db_pwd() As String
        Get
            Return m_Db_pwd
        End Get
        Set(ByVal Value As String)
            m_Db_pwd = Value
        End Set
    End Property

    Public Property Cachedir() As String
        Get
            Return m_Cachedir
        End Get
        Set(ByVal Value As String)
            m_Cachedir = Value
        End Set
    End Property

    Public Property Endpoint_address() As String
        Get
            Return m_Endpoint_address
        End Get
        Set(ByVal Value As String)
            m_Endpoint_address = Value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal Value As Integer)
            m_Seq = Value
        End Set
    End Property

    Public Property Extra_path() As String
        Get
            Return m_Extra_path
        End Get
        Set(ByVal Value As String)
            m_Extra_path = Value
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
    ''' Set only by callers; changing the connection fields leaves it as it was.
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
    ''' Reads m_Server_info_id, so PrimaryID and Server_info_id always return the same number, 0 on
    ''' a new instance.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Server_info_id
        End Get
    End Property

End Class
End Namespace
