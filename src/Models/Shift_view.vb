' Holds one row linking a Data_id to a Shift_id over a start and end date, with no audit or state
' fields. Its properties read and write private fields only, nothing here checks that Start_date
' precedes End_date, and PrimaryID returns the constant -1 for every instance.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.CommonConst
Imports System.Data.SqlClient

Namespace Models

<Serializable()> <DataObject()> _
Public Class Shift_view

Inherits FENDAZA.Common.Model

    Private m_Data_id As Integer
    Private m_Shift_id As Integer
    Private m_Start_date As Date
    Private m_End_date As Date

    Public Sub New()

    End Sub

    Public Sub New(ByVal data_id As Integer, _
                   ByVal shift_id As Integer, _
                   ByVal start_date As Date, _
                   ByVal end_date As Date)


    End Sub

    ''' <summary>
    ''' None of the four properties carries a key flag or a modifier, so each is Public by VB
    ''' default and binding tools see no primary key.
    ''' </summary>
    Property Data_id() As Integer
        Get
            Return m_Data_id
        End Get
        Set(ByVal Value As Integer)
            m_Data_id = Value
        End Set
    End Property

    Property Shift_id() As Integer
        Get
            Return m_Shift_id
        End Get
        Set(ByVal Value As Integer)
            m_Shift_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Start_date and End_date are non-nullable Dates; an open end is a sentinel, Date.MinValue
    ''' unless set.
    ''' </summary>
    Property Start_date() As Date
        Get
            Return m_Start_date
        End Get
        Set(ByVal Value As Date)
            m_Start_date = Value
        End Set
    End Property

    Property End_date() As Date
        Get
            Return m_End_date
        End Get
        Set(ByVal Value As Date)
            m_End_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Always -1, unlike the 0 returned by other keyless models, so code testing PrimaryID for 0
    ''' treats these rows differently.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property

End Class
End Namespace
