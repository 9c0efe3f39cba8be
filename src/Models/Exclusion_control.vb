' Exclusion_control stores a single record, derived from FENDAZA.Common.Model, that pairs an
' ExclusionDataKbn value with an Exclusion_data_id and a Base_id, plus create and update audit
' stamps and a DataState. The kind and the id are separate properties, and this class never
' compares, links or validates them against each other. Every accessor stores or returns its field
' unchanged. PrimaryID exposes Exclusion_control_id to code written against the base type.
Namespace Models

<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Exclusion_control
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Shared by Exclusion_control_id and PrimaryID, so the two cannot diverge; the value is 0
    ''' until assigned.
    ''' </summary>
    Private m_Exclusion_control_id As System.Int32
    ''' <summary>
    ''' Starts at the ExclusionDataKbn member whose underlying value is 0. The setter accepts any
    ''' value of the enum type, including an integer cast to it that matches no named member.
    ''' </summary>
    Private m_Exclusion_data_kbn As FENDAZA.Common.Enums.ExclusionDataKbn
    ''' <summary>
    ''' Held independently of m_Exclusion_data_kbn, so changing one never updates or checks the
    ''' other.
    ''' </summary>
    Private m_Exclusion_data_id As System.Int32
    Private m_Base_id As System.Int32
    Private m_Create_date As System.DateTime
    Private m_Create_user_id As System.Int32
    Private m_Update_date As System.DateTime
    Private m_Update_user_id As System.Int32
    ''' <summary>
    ''' Zero-initialized like every enum field, so a new object reports the DataState member whose
    ''' value is 0.
    ''' </summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal exclusion_control_id As System.Int32, _
                       ByVal exclusion_data_kbn As FENDAZA.Common.Enums.ExclusionDataKbn, _
                       ByVal exclusion_data_id As System.Int32, _
                       ByVal base_id As System.Int32, _
                       ByVal create_date As System.DateTime, _
                       ByVal create_user_id As System.Int32, _
                       ByVal update_date As System.DateTime, _
                       ByVal update_user_id As System.Int32, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Metadata marking a non-nullable identity primary key for data-binding tools; assignment
    ''' through the setter is not restricted by it.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Exclusion_control_id() As System.Int32
        Get
            Return m_Exclusion_control_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Exclusion_control_id = Value
        End Set
    End Property

    Public Property Exclusion_data_kbn() As FENDAZA.Common.Enums.ExclusionDataKbn
        Get
            Return m_Exclusion_data_kbn
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.ExclusionDataKbn)
            m_Exclusion_data_kbn = Value
        End Set
    End Property

    Public Property Exclusion_data_id() As System.Int32
        Get
            Return m_Exclusion_data_id
        End Get
        Set(ByVal Value As System.Int32)
            m_Exclusion_data_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept as a plain Int32 with no range or existence check; 0 and negative values are stored
    ''' unchanged.
    ''' </summary>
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

    ''' <summary>
    ''' Nothing in this class stamps Update_date or Update_user_id when other properties change, so
    ''' these hold DateTime.MinValue and 0 until something sets them.
    ''' </summary>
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
    ''' Read-only override that returns m_Exclusion_control_id, mirroring the key property.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Exclusion_control_id
        End Get

    End Property

End Class

End Namespace
