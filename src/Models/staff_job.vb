' Represents one staff job row: its name and short name, ten independent Boolean display flags, a
' Seq value, an expiry date, and the Base_id, audit and Data_state columns. It is a Serializable
' FENDAZA.Common.Model with DataObject metadata, each property wrapping one private field without
' checks, and PrimaryID returns Staff_job_id. The flags are separate fields rather than an array,
' so the number in each name is the only way to address a particular flag.
Namespace Models

''' <summary>
''' Staff_jobクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Staff_job
    Inherits FENDAZA.Common.Model

#Region " 変数定義 "
    ''' <summary>
    ''' Staff_job_id
    ''' </summary>
    Private m_Staff_job_id As Int32
    ''' <summary>
    ''' Staff_job_name
    ''' </summary>
    Private m_Staff_job_name As String
    ''' <summary>
    ''' Short_name
    ''' </summary>
    Private m_Short_name As String
    ''' <summary>
    ''' Display_flag1
    ''' </summary>
    Private m_Display_flag1 As Boolean
    ''' <summary>
    ''' Display_flag2
    ''' </summary>
    Private m_Display_flag2 As Boolean
    ''' <summary>
    ''' Display_flag3
    ''' </summary>
    Private m_Display_flag3 As Boolean
    ''' <summary>
    ''' Display_flag4
    ''' </summary>
    Private m_Display_flag4 As Boolean
    ''' <summary>
    ''' Display_flag5
    ''' </summary>
    Private m_Display_flag5 As Boolean
    ''' <summary>
    ''' Display_flag6
    ''' </summary>
    Private m_Display_flag6 As Boolean
    ''' <summary>
    ''' Display_flag7
    ''' </summary>
    Private m_Display_flag7 As Boolean
    ''' <summary>
    ''' Display_flag8
    ''' </summary>
    Private m_Display_flag8 As Boolean
    ''' <summary>
    ''' Display_flag9
    ''' </summary>
    Private m_Display_flag9 As Boolean
    ''' <summary>
    ''' Display_flag10
    ''' </summary>
    Private m_Display_flag10 As Boolean
    ''' <summary>
    ''' Seq
    ''' </summary>
    Private m_Seq As Int32
    ''' <summary>
    ''' Expire_date
    ''' </summary>
    Private m_Expire_date As DateTime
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
    ''' Staff_job_id プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Staff_job_id As Int32
        Get
            ' Marked by DataObjectField(True, True, False) as key, identity and non-nullable; the
            ' same value feeds PrimaryID.
            Return m_Staff_job_id
        End Get
        Set(ByVal Value As Int32)
            m_Staff_job_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Staff_job_name プロパティ
    ''' </summary>
    Public Property Staff_job_name As String
        Get
            ' Staff_job_name and Short_name are stored independently; the short form is not
            ' derived from the full name.
            Return m_Staff_job_name
        End Get
        Set(ByVal Value As String)
            m_Staff_job_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Short_name プロパティ
    ''' </summary>
    Public Property Short_name As String
        Get
            Return m_Short_name
        End Get
        Set(ByVal Value As String)
            m_Short_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Display_flag1 プロパティ
    ''' </summary>
    Public Property Display_flag1 As Boolean
        Get
            ' First of ten flags. Each is a plain Boolean that starts False, and what any one of
            ' them switches is not defined in this class.
            Return m_Display_flag1
        End Get
        Set(ByVal Value As Boolean)
            m_Display_flag1 = Value
        End Set
    End Property
    ''' <summary>
    ''' Display_flag2 プロパティ
    ''' </summary>
    Public Property Display_flag2 As Boolean
        Get
            ' Setting one flag never changes another; for instance, turning Display_flag2 on
            ' leaves Display_flag1 and Display_flag3 as they were.
            Return m_Display_flag2
        End Get
        Set(ByVal Value As Boolean)
            m_Display_flag2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Display_flag3 プロパティ
    ''' </summary>
    Public Property Display_flag3 As Boolean
        Get
            Return m_Display_flag3
        End Get
        Set(ByVal Value As Boolean)
            m_Display_flag3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Display_flag4 プロパティ
    ''' </summary>
    Public Property Display_flag4 As Boolean
        Get
            Return m_Display_flag4
        End Get
        Set(ByVal Value As Boolean)
            m_Display_flag4 = Value
        End Set
    End Property
    ''' <summary>
    ''' Display_flag5 プロパティ
    ''' </summary>
    Public Property Display_flag5 As Boolean
        Get
            ' The flags are not indexed, so code that walks all ten has to name each property. One
            ' way is a Select Case over 1 to 10; another is building the name "Display_flag" & n
            ' for reflection, where n = 5 gives "Display_flag5".
            Return m_Display_flag5
        End Get
        Set(ByVal Value As Boolean)
            m_Display_flag5 = Value
        End Set
    End Property
    ''' <summary>
    ''' Display_flag6 プロパティ
    ''' </summary>
    Public Property Display_flag6 As Boolean
        Get
            Return m_Display_flag6
        End Get
        Set(ByVal Value As Boolean)
            m_Display_flag6 = Value
        End Set
    End Property
    ''' <summary>
    ''' Display_flag7 プロパティ
    ''' </summary>
    Public Property Display_flag7 As Boolean
        Get
            Return m_Display_flag7
        End Get
        Set(ByVal Value As Boolean)
            m_Display_flag7 = Value
        End Set
    End Property
    ''' <summary>
    ''' Display_flag8 プロパティ
    ''' </summary>
    Public Property Display_flag8 As Boolean
        Get
            Return m_Display_flag8
        End Get
        Set(ByVal Value As Boolean)
            m_Display_flag8 = Value
        End Set
    End Property
    ''' <summary>
    ''' Display_flag9 プロパティ
    ''' </summary>
    Public Property Display_flag9 As Boolean
        Get
            Return m_Display_flag9
        End Get
        Set(ByVal Value As Boolean)
            m_Display_flag9 = Value
        End Set
    End Property
    ''' <summary>
    ''' Display_flag10 プロパティ
    ''' </summary>
    Public Property Display_flag10 As Boolean
        Get
            ' Last flag. Adding an eleventh would take a new field, property, constructor
            ' parameter and assignment, because nothing here is counted dynamically.
            Return m_Display_flag10
        End Get
        Set(ByVal Value As Boolean)
            m_Display_flag10 = Value
        End Set
    End Property
    ''' <summary>
    ''' Seq プロパティ
    ''' </summary>
    Public Property Seq As Int32
        Get
            ' Seq is stored only; ordering and uniqueness across jobs are not handled here.
            Return m_Seq
        End Get
        Set(ByVal Value As Int32)
            m_Seq = Value
        End Set
    End Property
    ''' <summary>
    ''' Expire_date プロパティ
    ''' </summary>
    Public Property Expire_date As DateTime
        Get
            ' Unset means DateTime.MinValue; no comparison with the current date happens in this
            ' class.
            Return m_Expire_date
        End Get
        Set(ByVal Value As DateTime)
            m_Expire_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Base_id プロパティ
    ''' </summary>
    Public Property Base_id As Int32
        Get
            ' Base_id is an unchecked Int32, 0 until assigned.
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
            ' The update user and date are not stamped by the setter; they hold only what is
            ' assigned.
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
            ' Holds the DataState enum value as given; its zero value applies when never set, and
            ' no other property changes it.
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
            ' Returns Staff_job_id unchanged; 0 for an object built empty.
            Return m_Staff_job_id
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
    ''' Twenty-one positional arguments in field order. The ten flags are consecutive Boolean
    ''' parameters, so passing them in the wrong order compiles and silently moves a True to another
    ''' flag. With display_flag3 True and the other nine False, only Display_flag3 ends up True.
    ''' </summary>
    Public Sub New(ByVal staff_job_id As Int32, ByVal staff_job_name As String, ByVal short_name As String, ByVal display_flag1 As Boolean, ByVal display_flag2 As Boolean, ByVal display_flag3 As Boolean, ByVal display_flag4 As Boolean, ByVal display_flag5 As Boolean, ByVal display_flag6 As Boolean, ByVal display_flag7 As Boolean, ByVal display_flag8 As Boolean, ByVal display_flag9 As Boolean, ByVal display_flag10 As Boolean, ByVal seq As Int32, ByVal expire_date As DateTime, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Staff_job_id = staff_job_id
        Me.Staff_job_name = staff_job_name
        Me.Short_name = short_name
        ' The flags are assigned in ascending order 1 to 10, matching the parameter list one for
        ' one.
        Me.Display_flag1 = display_flag1
        Me.Display_flag2 = display_flag2
        Me.Display_flag3 = display_flag3
        Me.Display_flag4 = display_flag4
        Me.Display_flag5 = display_flag5
        Me.Display_flag6 = display_flag6
        Me.Display_flag7 = display_flag7
        Me.Display_flag8 = display_flag8
        Me.Display_flag9 = display_flag9
        Me.Display_flag10 = display_flag10
        ' After the flags come Seq, Expire_date and the base and audit columns, again through
        ' their setters.
        Me.Seq = seq
        Me.Expire_date = expire_date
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
