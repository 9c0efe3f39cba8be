' Describes a document entry tied to a patient by Patient_id, with tag text, a tag id, a memo, an
' ordering number, an import date and an extra path. The class only holds these values. It reads
' no file and does not combine File_name with Extra_path. Each property is a direct field
' accessor, and PrimaryID returns Document_id for the Model base.
Imports FENDAZA.Common

Namespace Models
<Serializable(), ComponentModel.DataObject()> _
Public Class Document
    Inherits Model

    ''' <summary>
    ''' Key field, 0 until assigned; PrimaryID reads it.
    ''' </summary>
    Private m_Document_id As Integer
    ''' <summary>
    ''' Key, identity and non-nullable metadata for data binding.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Document_id() As Integer
        Get
            Return m_Document_id
        End Get
        Set(ByVal value As Integer)
            m_Document_id = value
        End Set
    End Property

    ''' <summary>
    ''' File name text, kept as given; no path or extension check is made.
    ''' </summary>
    Private m_File_name As String
    Public Property File_name() As String
        Get
            Return m_File_name
        End Get
        Set(ByVal value As String)
            m_File_name = value
        End Set
    End Property

    ''' <summary>
    ''' Links to a patient by bare integer id.
    ''' </summary>
    Private m_Patient_id As Integer
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal value As Integer)
            m_Patient_id = value
        End Set
    End Property

    ''' <summary>
    ''' Free-text Tag, held next to Document_tag_id; setting one does not update the other.
    ''' </summary>
    Private m_Tag As String
    Public Property Tag() As String
        Get
            Return m_Tag
        End Get
        Set(ByVal value As String)
            m_Tag = value
        End Set
    End Property

    Private m_Memo As String
    Public Property Memo() As String
        Get
            Return m_Memo
        End Get
        Set(ByVal value As String)
            m_Memo = value
        End Set
    End Property

    ''' <summary>
    ''' Integer ordering value; the class does not keep Seq unique or contiguous across documents.
    ''' </summary>
    Private m_Seq As Integer
    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal value As Integer)
            m_Seq = value
        End Set
    End Property

    ''' <summary>
    ''' An unset Import_date reads as DateTime.MinValue and is separate from Create_date.
    ''' </summary>
    Private m_Import_date As DateTime
    Public Property Import_date() As DateTime
        Get
            Return m_Import_date
        End Get
        Set(ByVal value As DateTime)
            m_Import_date = value
        End Set
    End Property

    ''' <summary>
    ''' Integer tag id, not checked against any tag record.
    ''' </summary>
    Private m_Document_tag_id As Integer
    Public Property Document_tag_id() As Integer
        Get
            Return m_Document_tag_id
        End Get
        Set(ByVal value As Integer)
            m_Document_tag_id = value
        End Set
    End Property

    ''' <summary>
    ''' Extra path text, stored independently of File_name; no joining or normalisation happens
    ''' here.
    ''' </summary>
    Private m_Extra_path As String
    Public Property Extra_path() As String
        Get
            Return m_Extra_path
        End Get
        Set(ByVal value As String)
            m_Extra_path = value
        End Set
    End Property

    Private m_Base_id As Integer
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property

    Private m_Create_date As DateTime
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As DateTime)
            m_Create_date = value
        End Set
    End Property

    Private m_Create_user_id As Integer
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property

    Private m_Update_date As DateTime
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As DateTime)
            m_Update_date = value
        End Set
    End Property

    Private m_Update_user_id As Integer
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Enums.DataState; any integer cast to the enum is accepted.
    ''' </summary>
    Private m_Data_state As Enums.DataState
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Enums.DataState)
            m_Data_state = value
        End Set
    End Property


    ''' <summary>
    ''' Reports the document id as the Model key.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Document_id
        End Get
    End Property

    ''' <summary>
    ''' Empty document with type defaults: Nothing strings, 0 ids and MinValue dates.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal document_id As Integer, ByVal file_name As String, ByVal patient_id As Integer, ByVal tag As String, ByVal memo As String, ByVal seq As Integer, ByVal import_date As DateTime, ByVal document_tag_id As Integer, ByVal extra_path As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)


    End Sub
End Class
End Namespace
