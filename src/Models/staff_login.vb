' Links one staff id to one server-information id with a Use_flag switch, plus the Base_id, audit
' and Data_state columns, as a Serializable FENDAZA.Common.Model. Both ids are bare integers, so
' nothing here confirms that the referenced records exist, and every property is a direct field
' wrapper. PrimaryID returns the row's own Staff_login_id rather than either linked id.
Namespace Models

''' <summary>
''' Staff_loginクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Staff_login
    Inherits FENDAZA.Common.Model

#Region " 変数定義 "
    ''' <summary>
    ''' Staff_login_id
    ''' </summary>
    Private m_Staff_login_id As Int32
    ''' <summary>
    ''' Staff_id
    ''' </summary>
    Private m_Staff_id As Int32
    ''' <summary>
    ''' Server_info_id
    ''' </summary>
    Private m_Server_info_id As Int32
    ''' <summary>
    ''' Use_flag
    ''' </summary>
    Private m_Use_flag As Boolean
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
    ''' Staff_login_id プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Staff_login_id As Int32
        Get
            ' DataObjectField(True, True, False) marks this as key, identity and non-nullable for
            ' data-binding tools.
            Return m_Staff_login_id
        End Get
        Set(ByVal Value As Int32)
            m_Staff_login_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Staff_id プロパティ
    ''' </summary>
    Public Property Staff_id As Int32
        Get
            ' Nothing enforces uniqueness, so several Staff_login objects may hold the same
            ' Staff_id, each paired with a different or even the same Server_info_id.
            Return m_Staff_id
        End Get
        Set(ByVal Value As Int32)
            m_Staff_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Server_info_id プロパティ
    ''' </summary>
    Public Property Server_info_id As Int32
        Get
            ' Plain Int32 reference, 0 when unset.
            Return m_Server_info_id
        End Get
        Set(ByVal Value As Int32)
            m_Server_info_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Use_flag プロパティ
    ''' </summary>
    Public Property Use_flag As Boolean
        Get
            ' False after the empty constructor; the class attaches no behaviour to it.
            Return m_Use_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Use_flag = Value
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
            ' Unset audit dates read as DateTime.MinValue and are not stamped automatically.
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
            ' Returns Staff_login_id, so two logins for staff 7 on different servers still report
            ' different values, for example 1 and 2.
            Return m_Staff_login_id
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
    ''' Ten positional arguments. staff_id and server_info_id are adjacent Int32 values, so swapping
    ''' them compiles and links the wrong records.
    ''' </summary>
    Public Sub New(ByVal staff_login_id As Int32, ByVal staff_id As Int32, ByVal server_info_id As Int32, ByVal use_flag As Boolean, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Staff_login_id = staff_login_id
        Me.Staff_id = staff_id
        Me.Server_info_id = server_info_id
        ' use_flag is copied unchanged; it is not derived from the ids.
        Me.Use_flag = use_flag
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
