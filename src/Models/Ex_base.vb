' Ex_base holds one record of data, derived from FENDAZA.Common.Model, that can be serialized and
' bound to data sources: its own key, an Ex_area_id, a name, a Base_id, create and update audit
' stamps, and a DataState value. Each property reads or writes its private backing field directly,
' with no validation or side effects. Callers are therefore responsible for keeping the fields
' consistent with each other. The key property carries primary-key metadata for design-time data
' tools, and PrimaryID returns that same key read-only through the base type's overridable member.
Namespace Models

<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Ex_base
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Backing field for both Ex_base_id and PrimaryID, so the two always report the same number; a
    ''' newly constructed object reports 0 from both until a value is assigned.
    ''' </summary>
    Private m_Ex_base_id As System.Int32
    Private m_Ex_area_id As System.Int32
    Private m_Ex_base_name As System.String
    ''' <summary>
    ''' Stored without any lookup, so a Base_id of 0 or a value with no matching row is kept as
    ''' given.
    ''' </summary>
    Private m_Base_id As System.Int32
    ''' <summary>
    ''' DateTime is a value type, so an untouched instance holds DateTime.MinValue rather than
    ''' Nothing; code that tests whether a date was set has to compare against that value.
    ''' </summary>
    Private m_Create_date As System.DateTime
    Private m_Create_user_id As System.Int32
    Private m_Update_date As System.DateTime
    Private m_Update_user_id As System.Int32
    ''' <summary>
    ''' Enum fields start at zero, so a new instance carries whichever DataState member has the
    ''' underlying value 0.
    ''' </summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal ex_base_id As System.Int32, _
                       ByVal ex_area_id As System.Int32, _
                       ByVal ex_base_name As System.String, _
                       ByVal base_id As System.Int32, _
                       ByVal create_date As System.DateTime, _
                       ByVal create_user_id As System.Int32, _
                       ByVal update_date As System.DateTime, _
                       ByVal update_user_id As System.Int32, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' DataObjectField(True, True, False) describes this column to design-time data tools as a
    ''' non-nullable identity primary key. It is only metadata and does not stop the setter from
    ''' accepting any Int32.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Ex_base_id() As System.Int32
        Get
            Return m_Ex_base_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Ex_base_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given; nothing in this class checks that the value refers to an existing area.
    ''' </summary>
    Public Property Ex_area_id() As System.Int32
        Get
            Return m_Ex_area_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Ex_area_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing on a fresh instance; empty or very long strings are accepted unchanged.
    ''' </summary>
    Public Property Ex_base_name() As System.String
        Get
            Return m_Ex_base_name
        End Get
        Set(ByVal Value As System.String)
            m_Ex_base_name = Value
        End Set
    End Property

    Public Property Base_id() As System.Int32
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Base_id = Value
        End Set
    End Property

    Public Property Create_date() As System.DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As System.DateTime)
            m_Create_date = Value
        End Set
    End Property

    Public Property Create_user_id() As System.Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Create_user_id = Value
        End Set
    End Property

    Public Property Update_date() As System.DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As System.DateTime)
            m_Update_date = Value
        End Set
    End Property

    Public Property Update_user_id() As System.Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Update_user_id = Value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base type's key accessor by reading m_Ex_base_id, so changing Ex_base_id
    ''' immediately changes what this returns.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Ex_base_id
        End Get

    End Property

End Class

End Namespace
