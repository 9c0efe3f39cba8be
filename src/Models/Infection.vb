' Holds one infection entry: an id, a name, a category from the InfectionCategory enum, a
' background colour stored as an Integer, ordering, expiry, base id and audit data. Every property
' is a direct read and write of its field with no checks. Infection_id is the declared key and the
' value PrimaryID reports to the Common.Model base.
Namespace Models
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Infection
    Inherits Common.Model
    ''' <summary>
    ''' Key field. It defaults to 0 until set.
    ''' </summary>
    Private m_Infection_id As Integer
    ''' <summary>
    ''' Infection_name is stored as given and is Nothing when unset.
    ''' </summary>
    Private m_Infection_name As String
    ''' <summary>
    ''' Typed as the InfectionCategory enum. Visual Basic does not check that an assigned value is a
    ''' named member. A new instance holds the enum's zero value.
    ''' </summary>
    Private m_Infection_category As Common.Enums.InfectionCategory
    ''' <summary>
    ''' Back_color is a raw Integer. No conversion to or from a colour type happens in this class,
    ''' and 0 is the unset value.
    ''' </summary>
    Private m_Back_color As Integer
    ''' <summary>
    ''' Seq has no uniqueness or range rule.
    ''' </summary>
    Private m_Seq As Integer
    ''' <summary>
    ''' An unset expiry is Date.MinValue, so Expire_date &lt; Today is True for a row whose expiry
    ''' was never filled in.
    ''' </summary>
    Private m_Expire_date As Date
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state is not changed when other properties are edited.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(ByVal infection_id As Integer, ByVal infection_name As String, ByVal infection_category As Common.Enums.InfectionCategory, ByVal back_color As Integer, ByVal seq As Integer, ByVal expire_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Marks Infection_id as primary key, identity and non-nullable for data-binding designers.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Infection_id() As Integer
        Get
            Return m_Infection_id
        End Get
        Set(ByVal value As Integer)
            m_Infection_id = value
        End Set
    End Property

    Public Property Infection_name() As String
        Get
            Return m_Infection_name
        End Get
        Set(ByVal value As String)
            m_Infection_name = value
        End Set
    End Property

    Public Property Infection_category() As Common.Enums.InfectionCategory
        Get
            Return m_Infection_category
        End Get
        Set(ByVal value As Common.Enums.InfectionCategory)
            m_Infection_category = value
        End Set
    End Property

    Public Property Back_color() As Integer
        Get
            Return m_Back_color
        End Get
        Set(ByVal value As Integer)
            m_Back_color = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal value As Integer)
            m_Seq = value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            Return m_Expire_date
        End Get
        Set(ByVal value As Date)
            m_Expire_date = value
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
            ' Passes Infection_id to the base, so equal ids mean equal PrimaryID values.
            Return Me.Infection_id
        End Get
    End Property

End Class
End Namespace
