' Holds one facility-standard row as a plain object that can be serialized and bound to data
' controls. Each property reads and writes its own private field, with no validation, conversion
' or change tracking. PrimaryID gives the shared Common.Model base the Shisetu_kind value as the
' row's identity. Whatever fills a property is responsible for its value, because nothing here
' derives one field from another.
Namespace Models
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Facilities_standard_master
    Inherits Common.Model
    ''' <summary>
    ''' Backing field for the key. An instance that is never assigned a kind keeps the Integer
    ''' default 0, and PrimaryID reports that 0.
    ''' </summary>
    Private m_Shisetu_kind As Integer
    ''' <summary>
    ''' Stays Nothing until a caller sets it. The setter accepts an empty string or Nothing without
    ''' complaint.
    ''' </summary>
    Private m_Shisetu_name As String
    Private m_Flag As Boolean
    Private m_Base_id As Integer
    ''' <summary>
    ''' Date is a value type, so an unset create or update date reads as Date.MinValue, never
    ''' Nothing. A check for a missing date has to compare against that value.
    ''' </summary>
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Carried only. No setter in this class changes Data_state when another field is edited, so
    ''' the caller must set it to match.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(ByVal shisetu_kind As Integer, ByVal shisetu_name As String, ByVal flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' DataObjectField(True, True, False) marks Shisetu_kind as primary key, identity and
    ''' non-nullable for designers such as ObjectDataSource that read this metadata.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Shisetu_kind() As Integer
        Get
            Return m_Shisetu_kind
        End Get
        Set(ByVal value As Integer)
            m_Shisetu_kind = value
        End Set
    End Property

    Public Property Shisetu_name() As String
        Get
            Return m_Shisetu_name
        End Get
        Set(ByVal value As String)
            m_Shisetu_name = value
        End Set
    End Property

    Public Property Flag() As Boolean
        Get
            Return m_Flag
        End Get
        Set(ByVal value As Boolean)
            m_Flag = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As Date)
            m_Create_date = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As Date)
            m_Update_date = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Me.Shisetu_kind
        End Get
    End Property

End Class
End Namespace
