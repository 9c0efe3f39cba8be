' Holds one record row for a patient as a serializable, mutable set of fields with plain get/set
' properties, keyed by Medicalrecord_id, which PrimaryID returns. Medicalcard refers to this key
' through its own Medicalrecord_id field, but that link lives only in the stored integers: nothing
' here loads or checks related objects. No setter validates input or changes Data_state.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
<Serializable()> _
<DataObject()> _
Public Class Medicalrecord
    Inherits Model

#Region "Fields"
    ''' <summary>
    ''' Backs both the key property and PrimaryID; 0 until assigned.
    ''' </summary>
    Private m_Medicalrecord_id As Integer
    Private m_Patient_id As Integer
    Private m_Medicalrecord_category_id As Integer
    Private m_Seq As Integer
    ''' <summary>
    ''' File_id is a plain integer reference; 0 is what an unset value reads as, and it is never
    ''' checked here.
    ''' </summary>
    Private m_File_id As Integer
    ''' <summary>
    ''' An unset First_date holds Date.MinValue, because Date is a value type.
    ''' </summary>
    Private m_First_date As Date
    ''' <summary>
    ''' Active_page has no bounds, so nothing stops a negative value or one beyond any page count.
    ''' </summary>
    Private m_Active_page As Integer
    ''' <summary>
    ''' The only String field; it starts as Nothing and is stored exactly as assigned, with no path
    ''' normalisation.
    ''' </summary>
    Private m_Extra_path As String
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every field at its type default, ready to be filled through the properties.
    ''' </summary>
    Public Sub New()
	End Sub

    ''' <summary>
    ''' file_id, active_page and base_id are Integer and sit close to other Integer parameters, so
    ''' misordered arguments compile silently. Passing arguments by name avoids that.
    ''' </summary>
    Public Sub New(ByVal medicalrecord_id As Integer, ByVal patient_id As Integer, ByVal medicalrecord_category_id As Integer, ByVal seq As Integer, ByVal file_id As Integer, ByVal first_date As Date, ByVal active_page As Integer, ByVal extra_path As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)
        m_Medicalrecord_id = medicalrecord_id
        m_Patient_id = patient_id
        m_Medicalrecord_category_id = medicalrecord_category_id
        m_Seq = seq
        m_File_id = file_id
        m_First_date = first_date
        m_Active_page = active_page
        m_Extra_path = extra_path
        m_Base_id = base_id
        m_Create_date = create_date
        m_Create_user_id = create_user_id
        m_Update_date = update_date
        m_Update_user_id = update_user_id
        m_Data_state = data_state

	End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Marks this property as primary key, identity and not nullable for data-binding tools;
    ''' PrimaryID returns the same value.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Medicalrecord_id() As Integer
        Get
            Return m_Medicalrecord_id
        End Get
        Set(ByVal value As Integer)
            m_Medicalrecord_id = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            return m_Patient_id
        End Get
        Set(ByVal value As Integer)
		    m_Patient_id = value
	    End Set
    End Property

    Public Property Medicalrecord_category_id() As Integer
        Get
            return m_Medicalrecord_category_id
        End Get
        Set(ByVal value As Integer)
		    m_Medicalrecord_category_id = value
	    End Set
    End Property

    Public Property Seq() As Integer
        Get
            return m_Seq
        End Get
        Set(ByVal value As Integer)
		    m_Seq = value
	    End Set
    End Property

    Public Property File_id() As Integer
        Get
            return m_File_id
        End Get
        Set(ByVal value As Integer)
		    m_File_id = value
	    End Set
    End Property

    Public Property First_date() As Date
        Get
            return m_First_date
        End Get
        Set(ByVal value As Date)
		    m_First_date = value
	    End Set
    End Property

    Public Property Active_page() As Integer
        Get
            return m_Active_page
        End Get
        Set(ByVal value As Integer)
		    m_Active_page = value
	    End Set
    End Property

    Public Property Extra_path() As String
        Get
            return m_Extra_path
        End Get
        Set(ByVal value As String)
		    m_Extra_path = value
	    End Set
    End Property

    Public Property Base_id() As Integer
        Get
            return m_Base_id
        End Get
        Set(ByVal value As Integer)
		    m_Base_id = value
	    End Set
    End Property

    Public Property Create_date() As Date
        Get
            return m_Create_date
        End Get
        Set(ByVal value As Date)
		    m_Create_date = value
	    End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
		    m_Create_user_id = value
	    End Set
    End Property

    Public Property Update_date() As Date
        Get
            return m_Update_date
        End Get
        Set(ByVal value As Date)
		    m_Update_date = value
	    End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
		    m_Update_user_id = value
	    End Set
    End Property

    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Enums.DataState)
            m_Data_state = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Exposes Medicalrecord_id through the Model base type; it is read-only, so changes go through
    ''' Medicalrecord_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Medicalrecord_id
        End Get
    End Property

End Class
End Namespace
