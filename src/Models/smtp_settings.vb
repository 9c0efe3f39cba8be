' Holds one set of mail-server settings as a serializable data object derived from
' FENDAZA.Common.Model. It carries the host and port, the sender address and display name, subject
' and body templates, the Need_auth integer with a user name and password, a destination priority,
' and the shared Base_id, audit and Data_state columns. Each property passes straight through to
' its private field, with no validation, trimming or conversion, so whatever a caller or a
' data-binding layer assigns is kept exactly. PrimaryID hands Smtp_settings_id to the base class.
' An object is either built empty and filled property by property, or filled in one call through
' the full constructor.
Namespace Models

''' <summary>
''' Smtp_settingsクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Smtp_settings
    Inherits FENDAZA.Common.Model

#Region " 変数定義 "
    ''' <summary>
    ''' Smtp_settings_id
    ''' </summary>
    Private m_Smtp_settings_id As Int32
    ''' <summary>
    ''' Host
    ''' </summary>
    Private m_Host As String
    ''' <summary>
    ''' Port
    ''' </summary>
    Private m_Port As Int32
    ''' <summary>
    ''' From_address
    ''' </summary>
    Private m_From_address As String
    ''' <summary>
    ''' From_displayname
    ''' </summary>
    Private m_From_displayname As String
    ''' <summary>
    ''' Subject_template
    ''' </summary>
    Private m_Subject_template As String
    ''' <summary>
    ''' Body_template
    ''' </summary>
    Private m_Body_template As String
    ''' <summary>
    ''' Need_auth
    ''' </summary>
    Private m_Need_auth As Int32
    ''' <summary>
    ''' User_name
    ''' </summary>
    Private m_User_name As String
    ''' <summary>
    ''' Password
    ''' </summary>
    Private m_Password As String
    ''' <summary>
    ''' Dest_priority
    ''' </summary>
    Private m_Dest_priority As Int32
    ''' <summary>
    ''' Base_id
    ''' </summary>
    Private m_Base_id As Int32
    ''' <summary>
    ''' Create_date
    ''' </summary>
    Private m_Create_date As DateTime
    ''' <summary>
    ''' Create_user_id
    ''' </summary>
    Private m_Create_user_id As Int32
    ''' <summary>
    ''' Update_date
    ''' </summary>
    Private m_Update_date As DateTime
    ''' <summary>
    ''' Update_user_id
    ''' </summary>
    Private m_Update_user_id As Int32
    ''' <summary>
    ''' Data_state
    ''' </summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region " プロパティ定義 "
    ''' <summary>
    ''' Smtp_settings_id プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Smtp_settings_id As Int32
        Get
            ' DataObjectField(True, True, False) marks this as the primary key, an identity column
            ' and not nullable. Data-source controls read that metadata, and the same value is
            ' what PrimaryID returns.
            Return m_Smtp_settings_id
        End Get
        Set(ByVal Value As Int32)
            m_Smtp_settings_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Host プロパティ
    ''' </summary>
    Public Property Host As String
        Get
            ' Returned as stored; after the empty constructor it is Nothing, because String fields
            ' start unset.
            Return m_Host
        End Get
        Set(ByVal Value As String)
            m_Host = Value
        End Set
    End Property
    ''' <summary>
    ''' Port プロパティ
    ''' </summary>
    Public Property Port As Int32
        Get
            ' No range is enforced: 0 after the empty constructor, negative numbers and values
            ' above 65535 are all kept unchanged.
            Return m_Port
        End Get
        Set(ByVal Value As Int32)
            m_Port = Value
        End Set
    End Property
    ''' <summary>
    ''' From_address プロパティ
    ''' </summary>
    Public Property From_address As String
        Get
            Return m_From_address
        End Get
        Set(ByVal Value As String)
            ' Stored without any check of address syntax. It is kept apart from From_displayname,
            ' so combining address and name into one header value is not done here.
            m_From_address = Value
        End Set
    End Property
    ''' <summary>
    ''' From_displayname プロパティ
    ''' </summary>
    Public Property From_displayname As String
        Get
            Return m_From_displayname
        End Get
        Set(ByVal Value As String)
            m_From_displayname = Value
        End Set
    End Property
    ''' <summary>
    ''' Subject_template プロパティ
    ''' </summary>
    Public Property Subject_template As String
        Get
            ' Template text is kept verbatim; this class performs no placeholder substitution on
            ' either template.
            Return m_Subject_template
        End Get
        Set(ByVal Value As String)
            m_Subject_template = Value
        End Set
    End Property
    ''' <summary>
    ''' Body_template プロパティ
    ''' </summary>
    Public Property Body_template As String
        Get
            Return m_Body_template
        End Get
        Set(ByVal Value As String)
            m_Body_template = Value
        End Set
    End Property
    ''' <summary>
    ''' Need_auth プロパティ
    ''' </summary>
    Public Property Need_auth As Int32
        Get
            ' An Int32 rather than a Boolean, so any integer is accepted. No meaning is assigned
            ' to particular values here, and it is 0 until set.
            Return m_Need_auth
        End Get
        Set(ByVal Value As Int32)
            m_Need_auth = Value
        End Set
    End Property
    ''' <summary>
    ''' User_name プロパティ
    ''' </summary>
    Public Property User_name As String
        Get
            Return m_User_name
        End Get
        Set(ByVal Value As String)
            ' User_name and Password are plain strings. No encoding, hashing or consistency check
            ' with Need_auth happens in this class, so credentials can be set while Need_auth is
            ' 0, and the reverse.
            m_User_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Password プロパティ
    ''' </summary>
    Public Property Password As String
        Get
            Return m_Password
        End Get
        Set(ByVal Value As String)
            m_Password = Value
        End Set
    End Property
    ''' <summary>
    ''' Dest_priority プロパティ
    ''' </summary>
    Public Property Dest_priority As Int32
        Get
            ' Unchecked Int32; the class neither sorts by it nor limits it, and it is 0 until
            ' assigned.
            Return m_Dest_priority
        End Get
        Set(ByVal Value As Int32)
            m_Dest_priority = Value
        End Set
    End Property
    ''' <summary>
    ''' Base_id プロパティ
    ''' </summary>
    Public Property Base_id As Int32
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Int32)
            m_Base_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_date プロパティ
    ''' </summary>
    Public Property Create_date As DateTime
        Get
            ' DateTime is a value type, so an unset creation date reads as DateTime.MinValue
            ' rather than Nothing; the same holds for Update_date.
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_user_id プロパティ
    ''' </summary>
    Public Property Create_user_id As Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Int32)
            ' Audit user ids are Int32 values that default to 0. They are not filled in
            ' automatically when the object changes.
            m_Create_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_date プロパティ
    ''' </summary>
    Public Property Update_date As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_user_id プロパティ
    ''' </summary>
    Public Property Update_user_id As Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Update_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Data_state プロパティ
    ''' </summary>
    Public Property Data_state As FENDAZA.Common.Enums.DataState
        Get
            ' Holds a FENDAZA.Common.Enums.DataState value. If never assigned it is that enum's
            ' zero value, and setting it does not touch any other field.
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property
    ''' <summary>
    ''' プライマリーキーインデックス値
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Returns the raw Smtp_settings_id, so an object from the empty constructor reports 0
            ' until the id is set.
            Return m_Smtp_settings_id
        End Get
    End Property
#End Region

#Region "コンストラク処理"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Arguments map one to one, in declaration order, onto the seventeen properties. They are
    ''' assigned through the property setters rather than the fields, so any logic later placed in a
    ''' setter also runs during construction. from_address, from_displayname, subject_template and
    ''' body_template are consecutive String parameters, so swapped positional arguments compile
    ''' without warning.
    ''' </summary>
    Public Sub New(ByVal smtp_settings_id As Int32, ByVal host As String, ByVal port As Int32, ByVal from_address As String, ByVal from_displayname As String, ByVal subject_template As String, ByVal body_template As String, ByVal need_auth As Int32, ByVal user_name As String, ByVal password As String, ByVal dest_priority As Int32, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Smtp_settings_id = smtp_settings_id
        Me.Host = host
        Me.Port = port
        Me.From_address = from_address
        Me.From_displayname = from_displayname
        Me.Subject_template = subject_template
        Me.Body_template = body_template
        Me.Need_auth = need_auth
        Me.User_name = user_name
        Me.Password = password
        Me.Dest_priority = dest_priority
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

#End Region

End Class
End Namespace
