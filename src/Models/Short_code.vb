' Maps a short code to a master code within a master kind and division, plus base, audit and state
' fields, held in a FENDAZA.Common.Model subclass. All properties directly get and set private
' fields, so no lookup or uniqueness check on the codes is made here. PrimaryID reports
' Short_code_id as the identity.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.CommonConst
Imports System.Data.SqlClient

Namespace Models

<Serializable()> <DataObject()> _
Public Class Short_code

Inherits FENDAZA.Common.Model

    Private m_Short_code_id As Integer
    ''' <summary>
    ''' Codes are strings, so a code such as "007" keeps its leading zeros, which an Integer would
    ''' reduce to 7; a new instance holds Nothing.
    ''' </summary>
    Private m_Short_code As String
    Private m_Master_code As String
    ''' <summary>
    ''' Master_kind and Division_code are free text with no fixed set of values enforced here.
    ''' </summary>
    Private m_Master_kind As String
    Private m_Division_code As String
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState

    ''' <summary>
    ''' Leaves strings Nothing, ids 0, dates Date.MinValue and Data_state at its zero member until
    ''' assigned.
    ''' </summary>
    Public Sub New()
        
    End Sub

    Public Sub New(ByVal short_code_id As Integer, _
                   ByVal short_code As String, _
                   ByVal master_code As String, _
                   ByVal master_kind As String, _
                   ByVal division_code As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As Enums.DataState)


    End Sub

    ''' <summary>
    ''' Marked for binding tools as primary key, identity and not nullable; metadata only.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Property Short_code_id() As Integer
        Get
            Return m_Short_code_id
        End Get
        Set(ByVal Value As Integer)
            m_Short_code_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Shares its name with the class; it is still an ordinary string property reading
    ''' m_Short_code.
    ''' </summary>
    Public Property Short_code() As String
        Get
            Return m_Short_code
        End Get
        Set(ByVal Value As String)
            m_Short_code = Value
        End Set
    End Property

    Public Property Master_code() As String
        Get
            Return m_Master_code
        End Get
        Set(ByVal Value As String)
            m_Master_code = Value
        End Set
    End Property

    Public Property Master_kind() As String
        Get
            Return m_Master_kind
        End Get
        Set(ByVal Value As String)
            m_Master_kind = Value
        End Set
    End Property

    Public Property Division_code() As String
        Get
            Return m_Division_code
        End Get
        Set(ByVal Value As String)
            m_Division_code = Value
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
    ''' Never changed by other setters; callers keep it current after editing codes.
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
    ''' Returns m_Short_code_id, so it equals Short_code_id at all times, 0 before assignment.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Short_code_id
        End Get
    End Property

End Class
End Namespace
