' Holds one record keyed by an Integer Letter_category_id, with a name, a Seq number, Base_id,
' creation and update stamps and Data_state. Letter and Letter_template carry a Letter_category_id
' of the same name and type. PrimaryID returns the Letter_category_id field, so the key shown to
' designers and the key reported to Common.Model are one value.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable serializes the nine private fields by name; DataObject exposes the class to
    ''' data-source designers.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Letter_category

        Inherits Common.Model

#Region " Variables "
        'Structureが変わった場合は必ずここを確認してください
        Private m_Letter_category_id As Integer
        ''' <summary>
        ''' A free String; nothing here keeps it unique or non-empty.
        ''' </summary>
        Private m_Letter_category_name As String
        ''' <summary>
        ''' Integer with no range or uniqueness check: two categories may share a Seq, and an unset
        ''' one reads 0.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' Integer with no range check; 0 is the unset default.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' Unset creation and update stamps hold Date.MinValue, not Nothing.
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
        ''' Creates a record with id, Seq and Base_id at 0, name Nothing, dates Date.MinValue and a
        ''' default Data_state.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal letter_category_id As Integer, _
                       ByVal letter_category_name As String, _
                       ByVal seq As Integer, _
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
        Public Property Letter_category_id() As Integer
            Get
                ' The DataObjectField attribute above marks this as primary key and identity and
                ' not nullable for data-bound designers.
                Return m_Letter_category_id
            End Get
            Set(ByVal value As Integer)
                m_Letter_category_id = value
            End Set
        End Property

        Public Property Letter_category_name() As String
            Get
                Return m_Letter_category_name
            End Get
            Set(ByVal value As String)
                m_Letter_category_name = value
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
                ' Reads the same field as Letter_category_id, so setting that property to 3 makes
                ' PrimaryID return 3.
                Return m_Letter_category_id
            End Get
        End Property

#End Region

    End Class
End Namespace
