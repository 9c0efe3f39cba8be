' Holds one image layout record: a title, the patient it belongs to, a column and row count, and
' base and audit data. Properties are pass-through with no checks. Image_comp_id is the declared
' key and the value given to the base through PrimaryID.
Namespace Models
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Image_comp
    Inherits Common.Model
    ''' <summary>
    ''' Key field. It is 0 on a new instance until assigned.
    ''' </summary>
    Private m_Image_comp_id As Integer
    ''' <summary>
    ''' Title is stored as given and stays Nothing when unset.
    ''' </summary>
    Private m_Title As String
    ''' <summary>
    ''' Patient_id is a bare integer with no lookup, so 0 means it was never set.
    ''' </summary>
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Cols and Rows accept any Integer, including 0 or negatives. Neither is checked against the
    ''' other or against any count of images.
    ''' </summary>
    Private m_Cols As Integer
    Private m_Rows As Integer
    Private m_Base_id As Integer
    ''' <summary>
    ''' An unset Create_date or Update_date reads as Date.MinValue because Date cannot be Nothing.
    ''' </summary>
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state is left as set; edits through other properties do not change it.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState

    Public Sub New()

    End Sub

    Public Sub New(ByVal image_comp_id As Integer, ByVal title As String, ByVal patient_id As Integer, ByVal cols As Integer, ByVal rows As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Declares Image_comp_id as primary key, identity and non-nullable for DataObjectField-aware
    ''' binding.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Image_comp_id() As Integer
        Get
            Return m_Image_comp_id
        End Get
        Set(ByVal value As Integer)
            m_Image_comp_id = value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return m_Title
        End Get
        Set(ByVal value As String)
            m_Title = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal value As Integer)
            m_Patient_id = value
        End Set
    End Property

    Public Property Cols() As Integer
        Get
            Return m_Cols
        End Get
        Set(ByVal value As Integer)
            m_Cols = value
        End Set
    End Property

    Public Property Rows() As Integer
        Get
            Return m_Rows
        End Get
        Set(ByVal value As Integer)
            m_Rows = value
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

    Public Property Data_state() As Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Two records with the same id report equal PrimaryID values even if their patients
            ' differ.
            Return Me.Image_comp_id
        End Get
    End Property

End Class
End Namespace
