' Holds one record row for a patient as a serializable, mutable set of fields with plain get/set
' properties, keyed by Medicalrecord72_id, which PrimaryID returns. Besides the patient and
' category integers, it carries Version and Root_id, six Integer flag fields and three Date times.
' Every value is stored exactly as assigned: the class does not interpret flags, advance versions
' or order times, and it never changes Data_state. Those rules belong to the caller.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
<Serializable()> _
<DataObject()> _
Public Class Medicalrecord72
    Inherits Model

#Region "Fields"
    ''' <summary>
    ''' Backs both the key property and PrimaryID; 0 until assigned.
    ''' </summary>
    Private m_Medicalrecord72_id As Integer
    Private m_Patient_id As Integer
    Private m_Medicalrecord_category_id As Integer
    Private m_Examination_date As Date
    ''' <summary>
    ''' Version and Root_id are plain integers; the class neither increments Version nor relates
    ''' Root_id to any other row.
    ''' </summary>
    Private m_Version As Integer
    Private m_Doctor As Integer
    Private m_Root_id As Integer
    ''' <summary>
    ''' The four Copied_flag_ fields are Integer rather than Boolean, so they can hold values other
    ''' than 0 and 1; they are read and written without interpretation.
    ''' </summary>
    Private m_Copied_flag_nagoya As Integer
    Private m_Copied_flag_osaka As Integer
    Private m_Copied_flag_ginza As Integer
    Private m_Copied_flag_shinjuku As Integer
    ''' <summary>
    ''' Storing a non-zero Not_editable_flag or Hide_flag does not stop any setter here from
    ''' changing the object; any such effect lies outside this class.
    ''' </summary>
    Private m_Not_editable_flag As Integer
    Private m_Hide_flag As Integer
    ''' <summary>
    ''' No ordering is enforced between Visit_time, Start_time and End_time. Unset values are all
    ''' Date.MinValue, so End_time minus Start_time on an untouched object gives TimeSpan.Zero
    ''' rather than an error.
    ''' </summary>
    Private m_Visit_time As Date
    Private m_Start_time As Date
    Private m_End_time As Date
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every field at its type default (0, Date.MinValue), ready to be filled through the
    ''' properties.
    ''' </summary>
    Public Sub New()
	End Sub

    ''' <summary>
    ''' Nine Integer parameters run in a row from version to hide_flag, followed by three Date
    ''' parameters, so a misordered call compiles and silently stores flags or times in the wrong
    ''' fields. Passing arguments by name avoids that.
    ''' </summary>
    Public Sub New(ByVal medicalrecord72_id As Integer, ByVal patient_id As Integer, ByVal medicalrecord_category_id As Integer, ByVal examination_date As Date, ByVal version As Integer, ByVal doctor As Integer, ByVal root_id As Integer, ByVal copied_flag_nagoya As Integer, ByVal copied_flag_osaka As Integer, ByVal copied_flag_ginza As Integer, ByVal copied_flag_shinjuku As Integer, ByVal not_editable_flag As Integer, ByVal hide_flag As Integer, ByVal visit_time As Date, ByVal start_time As Date, ByVal end_time As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)
        m_Medicalrecord72_id = medicalrecord72_id
        m_Patient_id = patient_id
        m_Medicalrecord_category_id = medicalrecord_category_id
        m_Examination_date = examination_date
        m_Version = version
        m_Doctor = doctor
        m_Root_id = root_id
        m_Copied_flag_nagoya = copied_flag_nagoya
        m_Copied_flag_osaka = copied_flag_osaka
        m_Copied_flag_ginza = copied_flag_ginza
        m_Copied_flag_shinjuku = copied_flag_shinjuku
        m_Not_editable_flag = not_editable_flag
        m_Hide_flag = hide_flag
        m_Visit_time = visit_time
        m_Start_time = start_time
        m_End_time = end_time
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
    Public Property Medicalrecord72_id() As Integer
        Get
            Return m_Medicalrecord72_id
        End Get
        Set(ByVal value As Integer)
            m_Medicalrecord72_id = value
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

    Public Property Examination_date() As Date
        Get
            return m_Examination_date
        End Get
        Set(ByVal value As Date)
		    m_Examination_date = value
	    End Set
    End Property

    Public Property Version() As Integer
        Get
            return m_Version
        End Get
        Set(ByVal value As Integer)
		    m_Version = value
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

    Public Property Root_id() As Integer
        Get
            return m_Root_id
        End Get
        Set(ByVal value As Integer)
		    m_Root_id = value
	    End Set
    End Property

    Public Property Copied_flag_nagoya() As Integer
        Get
            return m_Copied_flag_nagoya
        End Get
        Set(ByVal value As Integer)
		    m_Copied_flag_nagoya = value
	    End Set
    End Property

    Public Property Copied_flag_osaka() As Integer
        Get
            return m_Copied_flag_osaka
        End Get
        Set(ByVal value As Integer)
		    m_Copied_flag_osaka = value
	    End Set
    End Property

    Public Property Copied_flag_ginza() As Integer
        Get
            return m_Copied_flag_ginza
        End Get
        Set(ByVal value As Integer)
		    m_Copied_flag_ginza = value
	    End Set
    End Property

    Public Property Copied_flag_shinjuku() As Integer
        Get
            return m_Copied_flag_shinjuku
        End Get
        Set(ByVal value As Integer)
		    m_Copied_flag_shinjuku = value
	    End Set
    End Property

    ''' <summary>
    ''' Accepts any integer; the setter does not restrict it to 0 or 1.
    ''' </summary>
    Public Property Not_editable_flag() As Integer
        Get
            return m_Not_editable_flag
        End Get
        Set(ByVal value As Integer)
		    m_Not_editable_flag = value
	    End Set
    End Property

    Public Property Hide_flag() As Integer
        Get
            return m_Hide_flag
        End Get
        Set(ByVal value As Integer)
		    m_Hide_flag = value
	    End Set
    End Property

    Public Property Visit_time() As Date
        Get
            return m_Visit_time
        End Get
        Set(ByVal value As Date)
		    m_Visit_time = value
	    End Set
    End Property

    Public Property Start_time() As Date
        Get
            return m_Start_time
        End Get
        Set(ByVal value As Date)
		    m_Start_time = value
	    End Set
    End Property

    ''' <summary>
    ''' Accepts a value earlier than Start_time without complaint.
    ''' </summary>
    Public Property End_time() As Date
        Get
            return m_End_time
        End Get
        Set(ByVal value As Date)
		    m_End_time = value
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
    ''' Exposes Medicalrecord72_id through the Model base type; it is read-only, so changes go
    ''' through Medicalrecord72_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Medicalrecord72_id
        End Get
    End Property

End Class
End Namespace
