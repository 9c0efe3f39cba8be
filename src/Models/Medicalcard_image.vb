' Holds one image row tied to a card as a serializable, mutable set of fields with plain get/set
' properties, keyed by Medicalcard_image_id, which PrimaryID also returns. Several fields share
' names and types with Medicalcard (Medicalcard_id, Patient_no, Document_type, Seq,
' Addupdate_date, Examination_date, Page_no, Image_no), but they are separate copies. Nothing here
' reads from or updates a Medicalcard, so keeping the two consistent is up to the caller.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
<Serializable()> _
<DataObject()> _
Public Class Medicalcard_image
    Inherits Model

#Region "Fields"
    ''' <summary>
    ''' Backs both the key property and PrimaryID; 0 until assigned.
    ''' </summary>
    Private m_Medicalcard_image_id As Integer
    ''' <summary>
    ''' Holds the owning card's key as a plain integer, 0 when unset; it is never validated against
    ''' an existing card.
    ''' </summary>
    Private m_Medicalcard_id As Integer
    Private m_Patient_no As Integer
    Private m_Document_type As Integer
    Private m_Seq As Integer
    ''' <summary>
    ''' Unset dates hold Date.MinValue, because Date is a value type.
    ''' </summary>
    Private m_Addupdate_date As Date
    Private m_Examination_date As Date
    ''' <summary>
    ''' Page_no and Image_no are unrestricted integers; the class does not require them to be
    ''' positive or unique within a card.
    ''' </summary>
    Private m_Page_no As Integer
    Private m_Image_no As Integer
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
    ''' This constructor takes page_no before image_no, while Medicalcard's constructor takes
    ''' image_no before page_no. Both are Integer, so copying a call between the two compiles and
    ''' silently swaps the values. Passing arguments by name avoids that.
    ''' </summary>
    Public Sub New(ByVal medicalcard_image_id As Integer, ByVal medicalcard_id As Integer, ByVal patient_no As Integer, ByVal document_type As Integer, ByVal seq As Integer, ByVal addupdate_date As Date, ByVal examination_date As Date, ByVal page_no As Integer, ByVal image_no As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)
        m_Medicalcard_image_id = medicalcard_image_id
        m_Medicalcard_id = medicalcard_id
        m_Patient_no = patient_no
        m_Document_type = document_type
        m_Seq = seq
        m_Addupdate_date = addupdate_date
        m_Examination_date = examination_date
        m_Page_no = page_no
        m_Image_no = image_no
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
    ''' Marks this property as primary key, identity and not nullable for data-binding tools,
    ''' matching what PrimaryID returns.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Medicalcard_image_id() As Integer
        Get
            Return m_Medicalcard_image_id
        End Get
        Set(ByVal value As Integer)
            m_Medicalcard_image_id = value
        End Set
    End Property

    Public Property Medicalcard_id() As Integer
        Get
            return m_Medicalcard_id
        End Get
        Set(ByVal value As Integer)
		    m_Medicalcard_id = value
	    End Set
    End Property

    Public Property Patient_no() As Integer
        Get
            return m_Patient_no
        End Get
        Set(ByVal value As Integer)
		    m_Patient_no = value
	    End Set
    End Property

    Public Property Document_type() As Integer
        Get
            return m_Document_type
        End Get
        Set(ByVal value As Integer)
		    m_Document_type = value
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

    Public Property Addupdate_date() As Date
        Get
            return m_Addupdate_date
        End Get
        Set(ByVal value As Date)
		    ' Stores any Date, including Date.MinValue, with no range check.
		    m_Addupdate_date = value
        End Set
    End Property

    Public Property Examination_date() As Date
        Get
            return m_Examination_date
        End Get
        Set(ByVal value As Date)
		    m_Examination_date = value
	    End Set
    End Property

    Public Property Page_no() As Integer
        Get
            return m_Page_no
        End Get
        Set(ByVal value As Integer)
		    m_Page_no = value
	    End Set
    End Property

    Public Property Image_no() As Integer
        Get
            return m_Image_no
        End Get
        Set(ByVal value As Integer)
		    m_Image_no = value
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
    ''' Exposes Medicalcard_image_id through the Model base type; it is read-only, so changes go
    ''' through Medicalcard_image_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Medicalcard_image_id
        End Get
    End Property

End Class
End Namespace
