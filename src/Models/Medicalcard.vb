' Holds one card row as a mutable, serializable set of fields exposed through plain get/set
' properties. Medicalcard_id is both the data-binding key and the value the inherited PrimaryID
' returns. Objects are built either empty and then filled property by property, or in one call
' through the full constructor, whose parameters follow the field order. No setter validates,
' converts or cross-checks its value, and none touches Data_state, so the caller decides what
' state the object reports.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serializable lets formatters write every private field below, so any field added later must be
''' of a serializable type or serialization of the whole object fails. DataObject marks the class
''' for design-time data-source tools.
''' </summary>
<Serializable()> _
<DataObject()> _
Public Class Medicalcard
    Inherits Model

#Region "Fields"
    ''' <summary>
    ''' Backs both the key property and PrimaryID, so it is the only identity the class exposes; it
    ''' stays 0 until assigned.
    ''' </summary>
    Private m_Medicalcard_id As Integer
    Private m_Patient_no As Integer
    Private m_Document_type As Integer
    Private m_Seq As Integer
    ''' <summary>
    ''' Date is a value type, so after the empty constructor these date fields hold Date.MinValue
    ''' rather than Nothing; code testing for an unset date must compare against that value.
    ''' </summary>
    Private m_Addupdate_date As Date
    Private m_First_date As Date
    Private m_Examination_date As Date
    Private m_Ope_code As Integer
    Private m_Doctor As Integer
    Private m_Nurse_code1 As Integer
    Private m_Nurse_code2 As Integer
    ''' <summary>
    ''' The only String field, so it starts as Nothing after the empty constructor; readers of
    ''' Remark must handle Nothing as well as empty text.
    ''' </summary>
    Private m_Remark As String
    Private m_Image_no As Integer
    Private m_Page_no As Integer
    ''' <summary>
    ''' Both Boolean fields default to False, which an unset object cannot tell apart from an
    ''' explicit False.
    ''' </summary>
    Private m_Request_inspection As Boolean
    Private m_End_inspection As Boolean
    Private m_Staff_code As Integer
    ''' <summary>
    ''' Holds a Medicalrecord_id value as a plain integer; nothing here checks that a matching
    ''' Medicalrecord exists.
    ''' </summary>
    Private m_Medicalrecord_id As Integer
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Stored exactly as given; no other setter in this class updates it when data changes.
    ''' </summary>
    Private m_Data_state As Enums.DataState
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every field at its type default (0, False, Date.MinValue, Nothing), for callers that
    ''' create the object first and then set its properties.
    ''' </summary>
    Public Sub New()
	End Sub

    ''' <summary>
    ''' Copies each argument into its field with no checks. Many neighbouring parameters share a
    ''' type (doctor, nurse_code1 and nurse_code2 are all Integer; request_inspection and
    ''' end_inspection are both Boolean), so swapped arguments compile without warning. Passing
    ''' arguments by name avoids that.
    ''' </summary>
    Public Sub New(ByVal medicalcard_id As Integer, ByVal patient_no As Integer, ByVal document_type As Integer, ByVal seq As Integer, ByVal addupdate_date As Date, ByVal first_date As Date, ByVal examination_date As Date, ByVal ope_code As Integer, ByVal doctor As Integer, ByVal nurse_code1 As Integer, ByVal nurse_code2 As Integer, ByVal remark As String, ByVal image_no As Integer, ByVal page_no As Integer, ByVal request_inspection As Boolean, ByVal end_inspection As Boolean, ByVal staff_code As Integer, ByVal medicalrecord_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)
        m_Medicalcard_id = medicalcard_id
        m_Patient_no = patient_no
        m_Document_type = document_type
        m_Seq = seq
        m_Addupdate_date = addupdate_date
        m_First_date = first_date
        m_Examination_date = examination_date
        m_Ope_code = ope_code
        m_Doctor = doctor
        m_Nurse_code1 = nurse_code1
        m_Nurse_code2 = nurse_code2
        m_Remark = remark
        m_Image_no = image_no
        m_Page_no = page_no
        m_Request_inspection = request_inspection
        m_End_inspection = end_inspection
        m_Staff_code = staff_code
        m_Medicalrecord_id = medicalrecord_id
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
    ''' DataObjectField(True, True, False) tells data-binding tools this property is the primary
    ''' key, an identity column and not nullable. PrimaryID returns the same value.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Medicalcard_id() As Integer
        Get
            Return m_Medicalcard_id
        End Get
        Set(ByVal value As Integer)
            m_Medicalcard_id = value
        End Set
    End Property

    Public Property Patient_no() As Integer
        Get
            Return m_Patient_no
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
		    m_Addupdate_date = value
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

    Public Property Examination_date() As Date
        Get
            return m_Examination_date
        End Get
        Set(ByVal value As Date)
		    m_Examination_date = value
	    End Set
    End Property

    Public Property Ope_code() As Integer
        Get
            return m_Ope_code
        End Get
        Set(ByVal value As Integer)
		    m_Ope_code = value
	    End Set
    End Property

    Public Property Doctor() As Integer
        Get
            return m_Doctor
        End Get
        Set(ByVal value As Integer)
		    m_Doctor = value
	    End Set
    End Property

    Public Property Nurse_code1() As Integer
        Get
            return m_Nurse_code1
        End Get
        Set(ByVal value As Integer)
		    m_Nurse_code1 = value
	    End Set
    End Property

    Public Property Nurse_code2() As Integer
        Get
            return m_Nurse_code2
        End Get
        Set(ByVal value As Integer)
		    m_Nurse_code2 = value
	    End Set
    End Property

    ''' <summary>
    ''' Accepts Nothing or text of any length unchanged; no trimming or length limit is applied.
    ''' </summary>
    Public Property Remark() As String
        Get
            return m_Remark
        End Get
        Set(ByVal value As String)
		    m_Remark = value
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

    Public Property Page_no() As Integer
        Get
            return m_Page_no
        End Get
        Set(ByVal value As Integer)
		    m_Page_no = value
	    End Set
    End Property

    ''' <summary>
    ''' Request_inspection and End_inspection are independent; the class allows both True, both
    ''' False, or either alone.
    ''' </summary>
    Public Property Request_inspection() As Boolean
        Get
            return m_Request_inspection
        End Get
        Set(ByVal value As Boolean)
		    m_Request_inspection = value
	    End Set
    End Property

    Public Property End_inspection() As Boolean
        Get
            return m_End_inspection
        End Get
        Set(ByVal value As Boolean)
		    m_End_inspection = value
	    End Set
    End Property

    Public Property Staff_code() As Integer
        Get
            return m_Staff_code
        End Get
        Set(ByVal value As Integer)
		    m_Staff_code = value
	    End Set
    End Property

    Public Property Medicalrecord_id() As Integer
        Get
            return m_Medicalrecord_id
        End Get
        Set(ByVal value As Integer)
		    m_Medicalrecord_id = value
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

    ''' <summary>
    ''' Setting this is the caller's job after changing other properties, because no setter here
    ''' marks the object as changed.
    ''' </summary>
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
    ''' Returns the current Medicalcard_id for code working through the Model base type. Reassigning
    ''' Medicalcard_id changes this value at once, and since this property is read-only, the key can
    ''' only be changed through Medicalcard_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Medicalcard_id
        End Get
    End Property


End Class
End Namespace
