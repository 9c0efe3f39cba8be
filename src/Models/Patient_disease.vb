' Holds one disease record for a patient as a serializable model: its own id, the patient id,
' start and end dates, disease code and name, several flags and classification strings, plus the
' shared audit and state fields. Each property only returns or assigns its own field. Setters do
' not validate or relate values, so date order and flag meaning are left to callers. PrimaryID
' returns the record's own id, not the patient id.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' Serializable includes every private field below in serialized output, and DataObject makes the
''' class visible to data-source designers.
''' </summary>
<Serializable(), ComponentModel.DataObject()> _
Public Class Patient_disease
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>
    ''' All fields keep type defaults: Integer 0, Boolean False, Date Date.MinValue, String Nothing.
    ''' </summary>
    Public Sub New()
        ' Default Constructor
    End Sub

    Public Sub New(ByVal patient_disease_id As Integer, _
                   ByVal patient_id As Integer, _
                   ByVal start_date As Date, _
                   ByVal end_date As Date, _
                   ByVal syu_flag As Boolean, _
                   ByVal disease_code As String, _
                   ByVal patient_disease_name As String, _
                   ByVal tokuteitaisyo_kbn As String, _
                   ByVal tenki_kbn As String, _
                   ByVal utagai_flag As Boolean, _
                   ByVal kyuusei_flag As Boolean, _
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
    ''' Marked as primary key, identity and not nullable for binding tools; PrimaryID returns the
    ''' same value.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Patient_disease_id() As Integer
        Get
            Return m_Patient_disease_id
        End Get

        Set(ByVal value As Integer)
            m_Patient_disease_id = value
        End Set
    End Property

    ''' <summary>
    ''' A plain Integer patient id with no existence check; several disease records may carry the
    ''' same value.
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
    ''' Start_date and End_date are stored independently; an End_date earlier than Start_date is
    ''' accepted, and an unset End_date reads Date.MinValue.
    ''' </summary>
    Public Property Start_date() As Date
        Get
            Return m_Start_date
        End Get

        Set(ByVal value As Date)
            m_Start_date = value
        End Set
    End Property

    Public Property End_date() As Date
        Get
            Return m_End_date
        End Get

        Set(ByVal value As Date)
            m_End_date = value
        End Set
    End Property

    ''' <summary>
    ''' A stored Boolean with no relation enforced to any other record of the same patient, so
    ''' several records may all have it True.
    ''' </summary>
    Public Property Syu_flag() As Boolean
        Get
            Return m_Syu_flag
        End Get

        Set(ByVal value As Boolean)
            m_Syu_flag = value
        End Set
    End Property

    ''' <summary>
    ''' Disease_code and Patient_disease_name are separate strings; setting the code does not look
    ''' up or change the name.
    ''' </summary>
    Public Property Disease_code() As String
        Get
            Return m_Disease_code
        End Get

        Set(ByVal value As String)
            m_Disease_code = value
        End Set
    End Property

    Public Property Patient_disease_name() As String
        Get
            Return m_Patient_disease_name
        End Get

        Set(ByVal value As String)
            m_Patient_disease_name = value
        End Set
    End Property

    ''' <summary>
    ''' Both classification values here are Strings rather than enums, so any text, including
    ''' Nothing, is accepted.
    ''' </summary>
    Public Property Tokuteitaisyo_kbn() As String
        Get
            Return m_Tokuteitaisyo_kbn
        End Get

        Set(ByVal value As String)
            m_Tokuteitaisyo_kbn = value
        End Set
    End Property

    Public Property Tenki_kbn() As String
        Get
            Return m_Tenki_kbn
        End Get

        Set(ByVal value As String)
            m_Tenki_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' Utagai_flag and Kyuusei_flag are independent Booleans defaulting to False.
    ''' </summary>
    Public Property Utagai_flag() As Boolean
        Get
            Return m_Utagai_flag
        End Get

        Set(ByVal value As Boolean)
            m_Utagai_flag = value
        End Set
    End Property

    Public Property Kyuusei_flag() As Boolean
        Get
            Return m_Kyuusei_flag
        End Get

        Set(ByVal value As Boolean)
            m_Kyuusei_flag = value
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
    ''' Returns m_Patient_disease_id, so the base class sees the disease record's own key rather
    ''' than Patient_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return m_Patient_disease_id
        End Get
    End Property

#End Region

#Region "Members"

    Private m_Patient_disease_id As Integer
        Private m_Patient_id As Integer
        Private m_Start_date As Date
        Private m_End_date As Date
        Private m_Syu_flag As Boolean
        Private m_Disease_code As String
        Private m_Patient_disease_name As String
        Private m_Tokuteitaisyo_kbn As String
        Private m_Tenki_kbn As String
        Private m_Utagai_flag As Boolean
        Private m_Kyuusei_flag As Boolean
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState
#End Region
End Class
End Namespace
