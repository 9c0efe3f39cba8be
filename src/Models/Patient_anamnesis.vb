' Holds one anamnesis entry as a serializable model: an entry id, the owning patient's id, a
' disease code, an input date and the shared audit and state fields. Every property only returns
' or assigns its own backing field, with no validation. PrimaryID exposes the entry id to the base
' class.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' Serializable copies the private fields below, and DataObject exposes the class to design-time
''' data-source tools.
''' </summary>
<Serializable(), ComponentModel.DataObject()> _
Public Class Patient_anamnesis
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>
    ''' Leaves all fields at type defaults: ids 0, Disease_code Nothing, dates Date.MinValue, and
    ''' Data_state the enum value 0.
    ''' </summary>
    Public Sub New()
        ' Default Constructor
    End Sub

    Public Sub New(ByVal anamnesis_id As Integer, _
                   ByVal patient_id As Integer, _
                   ByVal disease_code As String, _
                   ByVal input_date As Date, _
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
    ''' Marked as primary key, identity and not nullable for data-binding tools; PrimaryID reads the
    ''' same field.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Anamnesis_id() As Integer
        Get
            Return m_Anamnesis_id
        End Get

        Set(ByVal value As Integer)
            m_Anamnesis_id = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a patient id as a plain Integer; nothing here checks that such a Patient exists, and 0
    ''' means unset.
    ''' </summary>
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get

        Set(ByVal value As Integer)
            m_Patient_id = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as free text with no lookup, so any string, including Nothing, is accepted.
    ''' </summary>
    Public Property Disease_code() As String
        Get
            Return m_Disease_code
        End Get

        Set(ByVal value As String)
            m_Disease_code = value
        End Set
    End Property

    Public Property Input_date() As Date
        Get
            Return m_Input_date
        End Get

        Set(ByVal value As Date)
            m_Input_date = value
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
    ''' Returns m_Anamnesis_id, so it always matches Anamnesis_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return m_Anamnesis_id
        End Get
    End Property

#End Region

#Region "Members"

    Private m_Anamnesis_id As Integer
        Private m_Patient_id As Integer
        Private m_Disease_code As String
        Private m_Input_date As Date
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState
#End Region
End Class
End Namespace
