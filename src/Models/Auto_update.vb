' Stores one auto update row: a file name, an Update_flag boolean, a base id and audit fields,
' each behind a property that stores values without checks. Auto_update_id is both the
' data-binding key and the PrimaryID. Unlike AutoUpdateEntry, which carries only a file name and a
' fixed PrimaryID of -1, this model has its own id and audit fields.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serializable covers every private field, and DataObject marks the class for design-time data
''' source tools.
''' </summary>
<Serializable(), _
DataObject()> _
Public Class Auto_update
    Inherits Common.Model

#Region " Property Declarations "
    Private m_Auto_update_id As Integer
    ''' <summary>
    ''' File_name starts as Nothing rather than an empty string, because String fields default to
    ''' Nothing.
    ''' </summary>
    Private m_File_name As String
    ''' <summary>
    ''' Update_flag defaults to False on a new instance.
    ''' </summary>
    Private m_Update_flag As Boolean
    Private m_Base_id As Integer
    ''' <summary>
    ''' Create_date and Update_date hold DateTime.MinValue when they are never set.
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

    Public Sub New(ByVal auto_update_id As Integer, ByVal file_name As String, ByVal update_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub

#End Region

#Region " Property Definitions "
    ''' <summary>
    ''' Reported to data binding tools as primary key, identity and non-nullable.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Auto_update_id() As Integer
        Get
            Return m_Auto_update_id
        End Get
        Set(ByVal Value As Integer)
            m_Auto_update_id = Value
        End Set
    End Property

    Public Property File_name() As String
        Get
            Return m_File_name
        End Get
        Set(ByVal Value As String)
            m_File_name = Value
        End Set
    End Property

    Public Property Update_flag() As Boolean
        Get
            Return m_Update_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Update_flag = Value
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
    ''' Returns m_Auto_update_id, so it reads 0 until the id has been assigned.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            PrimaryID = m_Auto_update_id
        End Get
    End Property
#End Region
End Class
End Namespace
