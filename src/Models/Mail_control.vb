' Holds one mail record keyed by an Integer Mail_control_id: sender text, subject, body, a
' Send_kbn of type Enums.SendKbn and a Send_date, plus Base_id, creation and update stamps and
' Data_state. Mail_react carries a Mail_control_id of the same name and type, so many Mail_react
' objects can point at one Mail_control. PrimaryID returns the Mail_control_id field, and the
' properties store values without checks.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable serializes the twelve private fields by name; DataObject exposes the class to
    ''' data-source designers.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Mail_control

        Inherits Common.Model

#Region " Variables "
        'Structureが変わった場合は必ずここを確認してください
        Private m_Mail_control_id As Integer
        ''' <summary>
        ''' A plain String; no address format is checked when it is set.
        ''' </summary>
        Private m_From_address As String
        ''' <summary>
        ''' Subject and Body are unbounded Strings that hold Nothing until set; no length or content
        ''' check applies.
        ''' </summary>
        Private m_Subject As String
        Private m_Body As String
        ''' <summary>
        ''' Typed as Enums.SendKbn; until set it holds that type's default value.
        ''' </summary>
        Private m_Send_kbn As Enums.SendKbn
        ''' <summary>
        ''' Nothing here ties Send_date to Send_kbn; an unset Send_date holds Date.MinValue, not
        ''' Nothing.
        ''' </summary>
        Private m_Send_date As Date
        ''' <summary>
        ''' Integer with no range check; 0 is also the unset default.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' Unset creation and update stamps hold Date.MinValue.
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
        ''' Creates a record with id and Base_id at 0, strings Nothing, dates Date.MinValue and both
        ''' enum-typed fields at their defaults.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal mail_control_id As Integer, _
                       ByVal from_address As String, _
                       ByVal subject As String, _
                       ByVal body As String, _
                       ByVal send_kbn As Enums.SendKbn, _
                       ByVal send_date As Date, _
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
        Public Property Mail_control_id() As Integer
            Get
                ' The DataObjectField attribute above marks this as primary key and identity and
                ' not nullable for data-bound designers.
                Return m_Mail_control_id
            End Get
            Set(ByVal value As Integer)
                m_Mail_control_id = value
            End Set
        End Property

        Public Property From_address() As String
            Get
                Return m_From_address
            End Get
            Set(ByVal value As String)
                m_From_address = value
            End Set
        End Property

        Public Property Subject() As String
            Get
                Return m_Subject
            End Get
            Set(ByVal value As String)
                m_Subject = value
            End Set
        End Property

        Public Property Body() As String
            Get
                Return m_Body
            End Get
            Set(ByVal value As String)
                m_Body = value
            End Set
        End Property

        Public Property Send_kbn() As Enums.SendKbn
            Get
                Return m_Send_kbn
            End Get
            Set(ByVal value As Enums.SendKbn)
                m_Send_kbn = value
            End Set
        End Property

        Public Property Send_date() As Date
            Get
                Return m_Send_date
            End Get
            Set(ByVal value As Date)
                m_Send_date = value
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
                ' Reads the same field as Mail_control_id, so setting that property to 5 makes
                ' PrimaryID 5.
                Return m_Mail_control_id
            End Get
        End Property

#End Region

    End Class
End Namespace
