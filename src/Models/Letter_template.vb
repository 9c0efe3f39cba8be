' Holds one record keyed by an Integer Letter_template_id, with a Letter_category_id, a Seq, a
' file given by File_id, File_name and Extra_path, a Title, Base_id, creation and update stamps
' and Data_state. It shares Letter_category_id, File_id, File_name and Extra_path by name and type
' with Letter, and Seq with Letter_category. PrimaryID returns the Letter_template_id field, and
' every read/write property is a plain get/set with no checks.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable serializes the thirteen private fields by name, so renaming or retyping one
    ''' changes the serialized layout; DataObject lists the class in data-source designers.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Letter_template

        Inherits Common.Model

#Region " Variables "
        'Structureが変わった場合は必ずここを確認してください
        Private m_Letter_template_id As Integer
        ''' <summary>
        ''' Same name and type as Letter_category's key; nothing here checks that the category
        ''' exists.
        ''' </summary>
        Private m_Letter_category_id As Integer
        ''' <summary>
        ''' Integer with no uniqueness or range check; two templates may share a Seq, and unset it
        ''' reads 0.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' File_id, File_name and Extra_path are held separately and never cross-checked or joined
        ''' here.
        ''' </summary>
        Private m_File_id As Integer
        Private m_File_name As String
        ''' <summary>
        ''' A free String; Nothing and empty text are both accepted.
        ''' </summary>
        Private m_Title As String
        Private m_Extra_path As String
        ''' <summary>
        ''' Integer with no range check; 0 is also the unset default.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' Unset creation and update stamps hold Date.MinValue, since Date is a value type.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Typed as Enums.DataState; holds that type's default until set.
        ''' </summary>
        Private m_Data_state As Enums.DataState

#End Region

#Region " Constructors "
        ''' <summary>
        ''' Creates a record with every Integer at 0, strings Nothing, dates Date.MinValue and a
        ''' default Data_state.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal letter_template_id As Integer, _
                       ByVal letter_category_id As Integer, _
                       ByVal seq As Integer, _
                       ByVal file_id As Integer, _
                       ByVal file_name As String, _
                       ByVal title As String, _
                       ByVal extra_path As String, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Enums.DataState)

        End Sub
#End Region

#Region " Properties "
        'Structureが変わった場合は必ずここを確認してください
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Letter_template_id() As Integer
            Get
                ' The DataObjectField attribute above marks this as primary key and identity and
                ' not nullable for data-bound designers.
                Return m_Letter_template_id
            End Get
            Set(ByVal value As Integer)
                m_Letter_template_id = value
            End Set
        End Property

        Public Property Letter_category_id() As Integer
            Get
                Return m_Letter_category_id
            End Get
            Set(ByVal value As Integer)
                m_Letter_category_id = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal value As Integer)
                m_Seq = value
            End Set
        End Property

        Public Property File_id() As Integer
            Get
                Return m_File_id
            End Get
            Set(ByVal value As Integer)
                m_File_id = value
            End Set
        End Property

        Public Property File_name() As String
            Get
                Return m_File_name
            End Get
            Set(ByVal value As String)
                m_File_name = value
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

        Public Property Extra_path() As String
            Get
                Return m_Extra_path
            End Get
            Set(ByVal value As String)
                m_Extra_path = value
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

        Public Property Data_state() As Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Reads the same field as Letter_template_id, so both always report one value, 0
                ' until an id is set.
                Return m_Letter_template_id
            End Get
        End Property

#End Region

    End Class
End Namespace
