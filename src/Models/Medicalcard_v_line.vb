' Holds one line entry for a patient as a serializable, mutable set of fields with plain get/set
' properties. It is keyed by Medicalcard_v_line_id, which PrimaryID also returns. Dates, staff
' numbers and free text are stored exactly as assigned, and no setter validates input or updates
' Data_state, so the caller owns both the values and the recorded state.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
<Serializable()> _
<DataObject()> _
Public Class Medicalcard_v_line
    Inherits Model

#Region "Fields"
    ''' <summary>
    ''' Backs both the key property and PrimaryID; 0 until assigned.
    ''' </summary>
    Private m_Medicalcard_v_line_id As Integer
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Register_date and Surgery_date are unrelated here: neither is required to precede the other.
    ''' Unset values are Date.MinValue.
    ''' </summary>
    Private m_Register_date As Date
    ''' <summary>
    ''' Talk and Surgery_name are the String fields; both start as Nothing after the empty
    ''' constructor.
    ''' </summary>
    Private m_Talk As String
    ''' <summary>
    ''' Staff, Dr and Ns are bare integers with no lookup or check in this class, so an unset value
    ''' simply reads 0.
    ''' </summary>
    Private m_Staff As Integer
    Private m_Surgery_date As Date
    Private m_Surgery_name As String
    Private m_Dr As Integer
    Private m_Ns As Integer
    ''' <summary>
    ''' Seq is not kept unique or contiguous by this class; any integer is accepted.
    ''' </summary>
    Private m_Seq As Integer
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every field at its type default (0, Date.MinValue, Nothing), ready to be filled
    ''' through the properties.
    ''' </summary>
    Public Sub New()
	End Sub

    ''' <summary>
    ''' Copies each argument with no checks. talk and surgery_name are both String, and staff, dr,
    ''' ns, seq and base_id are all Integer, so misordered arguments compile and land in the wrong
    ''' fields. Passing arguments by name avoids that.
    ''' </summary>
    Public Sub New(ByVal medicalcard_v_line_id As Integer, ByVal patient_id As Integer, ByVal register_date As Date, ByVal talk As String, ByVal staff As Integer, ByVal surgery_date As Date, ByVal surgery_name As String, ByVal dr As Integer, ByVal ns As Integer, ByVal seq As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)
        m_Medicalcard_v_line_id = medicalcard_v_line_id
        m_Patient_id = patient_id
        m_Register_date = register_date
        m_Talk = talk
        m_Staff = staff
        m_Surgery_date = surgery_date
        m_Surgery_name = surgery_name
        m_Dr = dr
        m_Ns = ns
        m_Seq = seq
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
    ''' Flags this property as primary key, identity and not nullable for data-binding tools, the
    ''' same value PrimaryID returns.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Medicalcard_v_line_id() As Integer
        Get
            Return m_Medicalcard_v_line_id
        End Get
        Set(ByVal value As Integer)
            m_Medicalcard_v_line_id = value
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

    Public Property Register_date() As Date
        Get
            return m_Register_date
        End Get
        Set(ByVal value As Date)
		    m_Register_date = value
	    End Set
    End Property

    ''' <summary>
    ''' Accepts Nothing or text of any length unchanged.
    ''' </summary>
    Public Property Talk() As String
        Get
            return m_Talk
        End Get
        Set(ByVal value As String)
		    m_Talk = value
	    End Set
    End Property

    Public Property Staff() As Integer
        Get
            return m_Staff
        End Get
        Set(ByVal value As Integer)
		    m_Staff = value
	    End Set
    End Property

    Public Property Surgery_date() As Date
        Get
            return m_Surgery_date
        End Get
        Set(ByVal value As Date)
		    m_Surgery_date = value
	    End Set
    End Property

    Public Property Surgery_name() As String
        Get
            return m_Surgery_name
        End Get
        Set(ByVal value As String)
		    m_Surgery_name = value
	    End Set
    End Property

    Public Property Dr() As Integer
        Get
            return m_Dr
        End Get
        Set(ByVal value As Integer)
		    m_Dr = value
	    End Set
    End Property

    Public Property Ns() As Integer
        Get
            return m_Ns
        End Get
        Set(ByVal value As Integer)
		    m_Ns = value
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

    ''' <summary>
    ''' Stored as given; the class never fills it from the current user or time.
    ''' </summary>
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
    ''' Exposes Medicalcard_v_line_id through the Model base type; it is read-only, so changes go
    ''' through Medicalcard_v_line_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Medicalcard_v_line_id
        End Get
    End Property

End Class
End Namespace
