' Carries one facilities-standard-user row, a numeric code and a name, plus base and audit fields,
' as a serializable, bindable object. Every property is a direct pass-through to its private
' field. The code property is both the declared key and the value returned by PrimaryID. No rule
' links the fields to each other, so they may be set in any order.
Namespace Models
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Facilities_standard_user
    Inherits Common.Model
    ''' <summary>
    ''' Key field. It defaults to 0 on a new instance until assigned.
    ''' </summary>
    Private m_Facilities_standard_user_code As Integer
    ''' <summary>
    ''' Stored exactly as given, with no trimming or length limit, and stays Nothing when unset.
    ''' </summary>
    Private m_Facilities_standard_user_name As String
    Private m_Base_id As Integer
    ''' <summary>
    ''' An unset Create_date or Update_date reads as Date.MinValue because Date cannot be Nothing.
    ''' </summary>
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Whoever edits the row must keep this state in step, because setting other properties leaves
    ''' Data_state unchanged.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(ByVal facilities_standard_user_code As Integer, ByVal facilities_standard_user_name As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Flags the code as primary key, identity and not nullable for DataObjectField-aware data
    ''' binding.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Facilities_standard_user_code() As Integer
        Get
            Return m_Facilities_standard_user_code
        End Get
        Set(ByVal value As Integer)
            m_Facilities_standard_user_code = value
        End Set
    End Property

    Public Property Facilities_standard_user_name() As String
        Get
            Return m_Facilities_standard_user_name
        End Get
        Set(ByVal value As String)
            m_Facilities_standard_user_name = value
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

    ''' <summary>
    ''' Two instances holding the same code return the same PrimaryID, even when their names differ.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Me.Facilities_standard_user_code
        End Get
    End Property

End Class
End Namespace
