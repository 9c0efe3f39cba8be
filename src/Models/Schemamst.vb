' Carries one schema entry: an integer id, a thumbnail id, a tag and a label, a schema tag id, an
' extra path and the base, audit and state fields, all held in a FENDAZA.Common.Model subclass.
' Each property is a direct get and set on its private field, with no checks and no links to other
' objects. The ids are bare Integers, so any lookup of the thumbnail or schema tag they refer to
' happens outside this class. PrimaryID reports Schema_id as the record's identity.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.CommonConst
Imports System.Data.SqlClient

Namespace Models

''' <summary>
''' Serializable makes the private m_ fields the serialized form of the object; DataObject lets
''' designer data sources list the class as bindable.
''' </summary>
<Serializable()> <DataObject()> _
Public Class Schemamst

Inherits FENDAZA.Common.Model

    Private m_Schema_id As Integer
    ''' <summary>
    ''' A plain Integer reference: a value of 0 is indistinguishable here from an unset thumbnail,
    ''' since Integer has no Nothing state.
    ''' </summary>
    Private m_Thumbnail_id As Integer
    Private m_Tag As String
    Private m_Label As String
    ''' <summary>
    ''' Holds only the id of a related tag; the class keeps no object reference, so changing the tag
    ''' record elsewhere never updates this value.
    ''' </summary>
    Private m_Schema_tag_id As Integer
    ''' <summary>
    ''' Stored as given; nothing here joins, normalizes or checks the path, so separators and any
    ''' leading or trailing slash are the caller's to manage.
    ''' </summary>
    Private m_Extra_path As String
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState

    ''' <summary>
    ''' Fields take their type defaults: Integers 0, strings Nothing, dates Date.MinValue and
    ''' Data_state the zero member of Enums.DataState.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal schema_id As Integer, _
                   ByVal thumbnail_id As Integer, _
                   ByVal tag As String, _
                   ByVal label As String, _
                   ByVal schema_tag_id As Integer, _
                   ByVal extra_path As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As Enums.DataState)


    End Sub

    ''' <summary>
    ''' Flagged for binding tools as the primary key, a store-generated identity value and not
    ''' nullable; the attribute is metadata and is not checked at run time.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Property Schema_id() As Integer
        Get
            Return m_Schema_id
        End Get
        Set(ByVal Value As Integer)
            m_Schema_id = Value
        End Set
    End Property

    Public Property Thumbnail_id() As Integer
        Get
            Return m_Thumbnail_id
        End Get
        Set(ByVal Value As Integer)
            m_Thumbnail_id = Value
        End Set
    End Property

    Public Property Tag() As String
        Get
            Return m_Tag
        End Get
        Set(ByVal Value As String)
            m_Tag = Value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return m_Label
        End Get
        Set(ByVal Value As String)
            m_Label = Value
        End Set
    End Property

    Public Property Schema_tag_id() As Integer
        Get
            Return m_Schema_tag_id
        End Get
        Set(ByVal Value As Integer)
            m_Schema_tag_id = Value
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
    ''' Left unchanged when other properties are set, so the caller keeps it in step with any edits.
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
    ''' Returns the same field as Schema_id, so the base Model sees the key the moment Schema_id is
    ''' assigned; a new instance reports 0.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Schema_id
        End Get
    End Property

End Class
End Namespace
