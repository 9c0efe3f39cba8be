' Holds one template record as a plain data object: each public property reads and writes its own
' private field with no checks or conversions, and the overridden PrimaryID reports the same value
' as Template_id. The class is marked serializable, so its private fields are carried when an
' instance is serialized, and it is flagged as a data object so design-time data-binding tools can
' offer it. No property depends on another, so they can be set in any order.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Serializable works on the private m_ fields rather than the properties, so renaming or retyping
''' a field changes the serialized form; DataObject only exposes the class to data-source tools and
''' adds no behaviour.
''' </summary>
<Serializable(), System.ComponentModel.DataObject()> _
Public Class Medicalrecord_template
    Inherits Model

    ''' <summary>
    ''' Backing store for both Template_id and PrimaryID, so a value written through the Template_id
    ''' setter is what both of them return.
    ''' </summary>
    Private m_Template_id As Integer
    Private m_Parent_template_id As Integer
    Private m_Template_name As String
    Private m_File_id As Integer
    ''' <summary>
    ''' Stored as given; the setter does not check that the value is a defined member of
    ''' Enums.TemplateEnum, and a .NET enum accepts any value of its underlying type.
    ''' </summary>
    Private m_Category As Enums.TemplateEnum
    Private m_Seq As Integer
    Private m_Overlay As Integer
    Private m_Extra_path As String
    Private m_Base_id As Integer
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState

    ''' <summary>
    ''' Leaves every field at its type default: 0 for the integers, Nothing for the strings,
    ''' DateTime.MinValue for the dates and the zero value for both enums.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal template_id As Integer, ByVal parent_template_id As Integer, ByVal template_name As String, ByVal file_id As Integer, ByVal category As Enums.TemplateEnum, ByVal seq As Integer, ByVal overlay As Integer, ByVal extra_path As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

    End Sub

    ''' <summary>
    ''' The attribute marks this property as primary key, identity and not nullable for data-binding
    ''' tools; the class itself neither enforces uniqueness nor generates the value.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Template_id() As Integer
        Get
            Return m_Template_id
        End Get
        Set(ByVal Value As Integer)
            m_Template_id = Value
        End Set
    End Property

    Public Property Parent_template_id() As Integer
        Get
            Return m_Parent_template_id
        End Get
        Set(ByVal Value As Integer)
            m_Parent_template_id = Value
        End Set
    End Property

    Public Property Template_name() As String
        Get
            Return m_Template_name
        End Get
        Set(ByVal Value As String)
            m_Template_name = Value
        End Set
    End Property

    Public Property File_id() As Integer
        Get
            Return m_File_id
        End Get
        Set(ByVal Value As Integer)
            m_File_id = Value
        End Set
    End Property

    Public Property Category() As Enums.TemplateEnum
        Get
            Return m_Category
        End Get
        Set(ByVal Value As Enums.TemplateEnum)
            m_Category = Value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal Value As Integer)
            m_Seq = Value
        End Set
    End Property

    Public Property Overlay() As Integer
        Get
            Return m_Overlay
        End Get
        Set(ByVal Value As Integer)
            m_Overlay = Value
        End Set
    End Property

    Public Property Extra_path() As String
        Get
            Return m_Extra_path
        End Get
        Set(ByVal Value As String)
            m_Extra_path = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property

    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property

    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property

    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' Lets code that works through the base Model type read the key from m_Template_id; it has no
    ''' setter, so the key can be changed only through Template_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Template_id
        End Get
    End Property

End Class
End Namespace
