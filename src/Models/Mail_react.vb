' Holds one record keyed by an Integer Mail_react_id that ties a Mail_control_id to a Patient_id,
' with a Send_state of type Enums.SendState and a Mail_react_kbn of type Enums.MailReactKbn, plus
' Base_id, creation and update stamps and Data_state. Mail_control_id matches Mail_control's key
' in name and type, and Patient_id matches Letter's Patient_id. PrimaryID returns the
' Mail_react_id field.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable serializes the eleven private fields by name, so renaming or retyping one
    ''' changes the serialized layout; DataObject lists the class in data-source designers.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Mail_react

        Inherits Common.Model

#Region " Variables "
        'Structureが変わった場合は必ずここを確認してください
        Private m_Mail_react_id As Integer
        ''' <summary>
        ''' Same name and type as Mail_control's key; nothing here limits how many records share one
        ''' value or checks that it exists.
        ''' </summary>
        Private m_Mail_control_id As Integer
        ''' <summary>
        ''' Integer with no check beyond its type; unset it reads 0.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Send_state and Mail_react_kbn are typed by Enums.SendState and Enums.MailReactKbn, and
        ''' each holds its type's default until set.
        ''' </summary>
        Private m_Send_state As Enums.SendState
        Private m_Mail_react_kbn As Enums.MailReactKbn
        ''' <summary>
        ''' Integer with no range check; 0 is also the unset default.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' Unset creation and update stamps hold Date.MinValue, since Date cannot be Nothing.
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
        ''' Creates a record with every Integer at 0, dates Date.MinValue and the three enum-typed
        ''' fields at their defaults.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal mail_react_id As Integer, _
                       ByVal mail_control_id As Integer, _
                       ByVal patient_id As Integer, _
                       ByVal send_state As Enums.SendState, _
                       ByVal mail_react_kbn As Enums.MailReactKbn, _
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
        Public Property Mail_react_id() As Integer
            Get
                ' The DataObjectField attribute above marks this as primary key and identity and
                ' not nullable for data-bound designers.
                Return m_Mail_react_id
            End Get
            Set(ByVal value As Integer)
                m_Mail_react_id = value
            End Set
        End Property

        Public Property Mail_control_id() As Integer
            Get
                Return m_Mail_control_id
            End Get
            Set(ByVal value As Integer)
                m_Mail_control_id = value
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

        Public Property Send_state() As Enums.SendState
            Get
                Return m_Send_state
            End Get
            Set(ByVal value As Enums.SendState)
                m_Send_state = value
            End Set
        End Property

        Public Property Mail_react_kbn() As Enums.MailReactKbn
            Get
                Return m_Mail_react_kbn
            End Get
            Set(ByVal value As Enums.MailReactKbn)
                m_Mail_react_kbn = value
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
                ' Reads the same field as Mail_react_id, so both report one value, 0 until an id
                ' is set.
                Return m_Mail_react_id
            End Get
        End Property

#End Region

    End Class
End Namespace
