' Holds one record as plain get/set properties: an integer ID, a name, an integer Seq, an expiry
' date, a Base_id, and create/update date and user fields. No setter validates its value. ID is
' marked as the key for binding tools and is also the value PrimaryID gives to the base Model
' class.
Namespace Models
''' <summary>
''' Room
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Room
    Inherits FENDAZA.Common.Model

    Private m_ID As Integer
    Private m_Name As String
    ''' <summary>
    ''' Seq is an Integer defaulting to 0. No uniqueness or range check happens here.
    ''' </summary>
    Private m_Seq As Integer
    ''' <summary>
    ''' Date value type, so an unset Expire_date reads as Date.MinValue rather than Nothing.
    ''' </summary>
    Private m_Expire_date As Date
    ''' <summary>
    ''' Base_id is an Integer, 0 until set. Nothing here checks that it refers to anything.
    ''' </summary>
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(id As Integer, name As String, seq As Integer, expire_date As Date, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' DataObjectField(True, True) marks ID as primary key and identity for binding tools.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public Property ID As Integer
        Set(value As Integer)
            m_ID = value
        End Set
        Get
            Return m_ID
        End Get
    End Property

    Public Property Name As String
        Set(value As String)
            m_Name = value
        End Set
        Get
            Return m_Name
        End Get
    End Property

    Public Property Seq As Integer
        Set(value As Integer)
            m_Seq = value
        End Set
        Get
            Return m_Seq
        End Get
    End Property

    Public Property Expire_date As Date
        Set(value As Date)
            m_Expire_date = value
        End Set
        Get
            Return m_Expire_date
        End Get
    End Property

    Public Property Base_id As Integer
        Set(value As Integer)
            m_Base_id = value
        End Set
        Get
            Return m_Base_id
        End Get
    End Property

    Public Property Create_date As Date
        Set(value As Date)
            m_Create_date = value
        End Set
        Get
            Return m_Create_date
        End Get
    End Property

    Public Property Create_user_id As Integer
        Set(value As Integer)
            m_Create_user_id = value
        End Set
        Get
            Return m_Create_user_id
        End Get
    End Property

    Public Property Update_date As Date
        Set(value As Date)
            m_Update_date = value
        End Set
        Get
            Return m_Update_date
        End Get
    End Property

    Public Property Update_user_id As Integer
        Set(value As Integer)
            m_Update_user_id = value
        End Set
        Get
            Return m_Update_user_id
        End Get
    End Property

    Public Property Data_state As Common.Enums.DataState
        Set(value As Common.Enums.DataState)
            m_Data_state = value
        End Set
        Get
            Return m_Data_state
        End Get
    End Property

    ''' <summary>
    ''' Reads the same field as ID, so setting ID to 5 makes PrimaryID return 5.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return m_ID
        End Get
    End Property
End Class
End Namespace
