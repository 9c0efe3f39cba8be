' Builds an Smtp_settings entity empty, from seventeen explicit values, or from a
' Schema.Smtp_settingsRow, and copies each value into the property of the same name on
' Models.Smtp_settings. Host, port, sender, templates and credentials are held as given. Nothing
' here connects, validates an address or fills in a template.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' SMTP設定Business Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Smtp_settings
        Inherits Models.Smtp_settings

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Returns an object with the base defaults, because InitializeClass is empty.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal smtp_settings_id As Integer _
                       , ByVal host As String _
                       , ByVal port As Integer _
                       , ByVal from_address As String _
                       , ByVal from_displayname As String _
                       , ByVal subject_template As String _
                       , ByVal body_template As String _
                       , ByVal need_auth As Integer _
                       , ByVal user_name As String _
                       , ByVal password As String _
                       , ByVal dest_priority As Integer _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' Me. keeps each assignment on the property, since the parameter has the same name
            ' apart from case.
            Me.Smtp_settings_id = smtp_settings_id
            Me.Host = host
            ' Port is an Integer with no range check, so 0 or a negative value is stored.
            Me.Port = port
            Me.From_address = from_address
            Me.From_displayname = from_displayname
            Me.Subject_template = subject_template
            Me.Body_template = body_template
            ' Need_auth is an Integer flag, not a Boolean, so any number is stored as it is.
            Me.Need_auth = need_auth
            Me.User_name = user_name
            ' User_name and Password are stored exactly as passed, with no encoding here.
            Me.Password = password
            Me.Dest_priority = dest_priority
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.Smtp_settingsRow)
            ' Copies the row's seventeen values in the same order and skips InitializeClass.
            Me.Smtp_settings_id = row.Smtp_settings_id
            Me.Host = row.Host
            Me.Port = row.Port
            Me.From_address = row.From_address
            Me.From_displayname = row.From_displayname
            Me.Subject_template = row.Subject_template
            Me.Body_template = row.Body_template
            Me.Need_auth = row.Need_auth
            Me.User_name = row.User_name
            Me.Password = row.Password
            Me.Dest_priority = row.Dest_priority
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Reached only through the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region

    End Class
End Namespace
