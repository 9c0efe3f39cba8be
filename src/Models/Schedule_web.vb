' Holds one staff member's schedule entry for a single date, with a status text and remarks, plus
' the base, audit and state fields, as a plain FENDAZA.Common.Model subclass. Its identity is the
' pair Staff_id and Schedule_date, both flagged as key fields, rather than a single integer id.
' Every property simply reads or writes its private field, no call order applies, and nothing here
' keeps the pair unique.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.CommonConst
Imports System.Data.SqlClient

Namespace Models

<Serializable()> <DataObject()> _
Public Class Schedule_web

Inherits FENDAZA.Common.Model

    Private m_Staff_id As Integer
    Private m_Schedule_date As Date
    Private m_Status_text As String
    Private m_Remarks As String
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState

    ''' <summary>
    ''' Leaves Staff_id at 0, Schedule_date at Date.MinValue and both strings as Nothing until set;
    ''' binding tools rely on this parameterless form.
    ''' </summary>
    Public Sub New()
        
    End Sub

    Public Sub New(ByVal staff_id As Integer, _
                   ByVal schedule_date As Date, _
                   ByVal status_text As String, _
                   ByVal remarks As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As Enums.DataState)


    End Sub

    ''' <summary>
    ''' Staff_id and Schedule_date both carry the primary-key flag, so binding tools see a two-part
    ''' key in which neither part is nullable.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Property Staff_id() As Integer
        Get
            Return m_Staff_id
        End Get
        Set(ByVal Value As Integer)
            m_Staff_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Date holds a time of day as well, so two entries for the same day with different times count
    ''' as different keys to any code that compares the whole value.
    ''' </summary>
    <DataObjectField(True, True, False)>
    Property Schedule_date() As Date
        Get
            Return m_Schedule_date
        End Get
        Set(ByVal Value As Date)
            m_Schedule_date = Value
        End Set
    End Property

    Public Property Status_text() As String
        Get
            Return m_Status_text
        End Get
        Set(ByVal Value As String)
            m_Status_text = Value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(ByVal Value As String)
            m_Remarks = Value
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

    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 for every instance, whatever the key fields hold, so code that tells records apart
    ''' by PrimaryID sees all Schedule_web objects as one. Such code must compare Staff_id together
    ''' with Schedule_date instead.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return 0
        End Get
    End Property

End Class
End Namespace
