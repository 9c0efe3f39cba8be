' Holds one record made of a Kwd_wrd_code and a Bun_no, plus the Base_id, creation and update
' stamps and Data_state that Kwdidx_l1, Letter and several other classes here also carry. Every
' read/write property is a plain get/set over its own private field, with no validation and no
' change tracking. There is no single id field, so PrimaryID returns a constant instead of any
' field.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable covers all eight private fields by name, so their names and types are part of
    ''' any serialized form; DataObject exposes the class to data-source designers.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Kwdidx_j1_123

        Inherits Common.Model

#Region " Variables "
        'Structureが変わった場合は必ずここを確認してください
        Private m_Kwd_wrd_code As String
        ''' <summary>
        ''' Kept as a String, not a number: if it holds digits, leading zeros survive and ordering
        ''' is textual, so "10" sorts before "9".
        ''' </summary>
        Private m_Bun_no As String
        ''' <summary>
        ''' Integer with no range check; 0 is also the unset default, so a record given 0 cannot be
        ''' told apart from one never given a Base_id.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' Date is a value type, so an unset stamp holds Date.MinValue rather than Nothing; a check
        ''' for Nothing will not detect it.
        ''' </summary>
        Private m_Create_date As Date
        ''' <summary>
        ''' User ids are plain Integers; nothing here ties them to a user record, and an unset one
        ''' reads 0.
        ''' </summary>
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Typed as Enums.DataState; until set it holds that type's default value.
        ''' </summary>
        Private m_Data_state As Enums.DataState

#End Region

#Region " Constructors "
        ''' <summary>
        ''' Creates a record whose strings are Nothing, integers 0, dates Date.MinValue and
        ''' Data_state its type's default.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal kwd_wrd_code As String, _
                       ByVal bun_no As String, _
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
        Public Property Kwd_wrd_code() As String
            Get
                Return m_Kwd_wrd_code
            End Get
            Set(ByVal value As String)
                m_Kwd_wrd_code = value
            End Set
        End Property

        Public Property Bun_no() As String
            Get
                Return m_Bun_no
            End Get
            Set(ByVal value As String)
                m_Bun_no = value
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

        ''' <summary>
        ''' Returns 0 for every instance; neither Kwd_wrd_code nor Bun_no feeds into it, so
        ''' PrimaryID cannot tell two records apart.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property

#End Region

    End Class
End Namespace
