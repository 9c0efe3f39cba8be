' Holds one memo record as a plain data object: each public property passes straight through to
' its own private field, and the overridden PrimaryID returns the same field as Memo_id, so code
' handling the base Model type can key instances without knowing this class. Serialization covers
' the private fields, and the DataObject flag lets design-time data-binding tools list the class.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
<Serializable(), System.ComponentModel.DataObject()> _
Public Class Memo
    Inherits Model

    ''' <summary>
    ''' Backing store shared by Memo_id and PrimaryID; writing Memo_id changes what PrimaryID
    ''' returns.
    ''' </summary>
    Private m_Memo_id As Integer
    ''' <summary>
    ''' Kept as a bare integer; nothing here checks that it refers to an existing record.
    ''' </summary>
    Private m_Patient_id As Integer
    Private m_Memo As String
    Private m_Memo_text As String
    Private m_Base_id As Integer
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState

    ''' <summary>
    ''' Leaves every field at its type default: 0 for the integers, Nothing for both strings,
    ''' DateTime.MinValue for the dates and the zero value for the data state.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal memo_id As Integer, ByVal patient_id As Integer, ByVal memo As String, ByVal memo_text As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

    End Sub

    ''' <summary>
    ''' Flags this property as primary key, identity and not nullable for data-binding tools; the
    ''' class does not enforce uniqueness or assign the value itself.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Memo_id() As Integer
        Get
            Return m_Memo_id
        End Get
        Set(ByVal Value As Integer)
            m_Memo_id = Value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property

    Public Property Memo() As String
        Get
            Return m_Memo
        End Get
        Set(ByVal Value As String)
            m_Memo = Value
        End Set
    End Property

    Public Property Memo_text() As String
        Get
            Return m_Memo_text
        End Get
        Set(ByVal Value As String)
            m_Memo_text = Value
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

    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only override of the base Model member; the key can be changed only through the Memo_id
    ''' setter.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Memo_id
        End Get
    End Property

End Class
End Namespace
