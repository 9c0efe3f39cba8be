' Holds one code entry attached to a disease record as a serializable model. It stores a parent
' disease id, a code kind from the DiseaseCodeKbn enum, a sequence number and a code string, plus
' the shared audit and state fields. Each property only returns or assigns its own field.
' PrimaryID returns the entry's own id.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' Serializable writes the private fields below, and DataObject exposes the type to data-source
''' designers.
''' </summary>
<Serializable(), ComponentModel.DataObject()> _
Public Class Patient_disease_modifier
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>
    ''' Fields start at type defaults, so Seq and both ids read 0 and Disease_code reads Nothing
    ''' until set.
    ''' </summary>
    Public Sub New()
        ' Default Constructor
    End Sub

    Public Sub New(ByVal patient_disease_modifier_id As Integer, _
                   ByVal patient_disease_id As Integer, _
                   ByVal disease_code_kbn As DiseaseCodeKbn, _
                   ByVal seq As Integer, _
                   ByVal disease_code As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As DataState)

    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Marked as primary key, identity and not nullable for data-binding tools.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Patient_disease_modifier_id() As Integer
        Get
            Return m_Patient_disease_modifier_id
        End Get

        Set(ByVal value As Integer)
            m_Patient_disease_modifier_id = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same name as Patient_disease's key but is a plain Integer; no parent record is
    ''' checked or loaded here.
    ''' </summary>
    Public Property Patient_disease_id() As Integer
        Get
            Return m_Patient_disease_id
        End Get

        Set(ByVal value As Integer)
            m_Patient_disease_id = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any DiseaseCodeKbn value, including numbers with no named member, since enum
    ''' assignment is not range-checked.
    ''' </summary>
    Public Property Disease_code_kbn() As DiseaseCodeKbn
        Get
            Return Me.m_Disease_code_kbn
        End Get
        Set(ByVal value As DiseaseCodeKbn)
            Me.m_Disease_code_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' An ordering number stored as given; uniqueness within one Patient_disease_id and gaps
    ''' between values are not enforced here.
    ''' </summary>
    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get

        Set(ByVal value As Integer)
            m_Seq = value
        End Set
    End Property

    Public Property Disease_code() As String
        Get
            Return m_Disease_code
        End Get

        Set(ByVal value As String)
            m_Disease_code = value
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

    Public Property Data_state() As DataState
        Get
            Return m_Data_state
        End Get

        Set(ByVal value As DataState)
            m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Returns m_Patient_disease_modifier_id, so it always matches that property.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return m_Patient_disease_modifier_id
        End Get
    End Property

#End Region

#Region "Members"

    Private m_Patient_disease_modifier_id As Integer
        Private m_Patient_disease_id As Integer
        Private m_Disease_code_kbn As DiseaseCodeKbn
        Private m_Seq As Integer
        Private m_Disease_code As String
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState
#End Region
End Class
End Namespace
