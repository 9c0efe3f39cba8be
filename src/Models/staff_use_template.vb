' Pairs a Staff_id with a Template_id, plus the Base_id, audit and Data_state columns, as a
' Serializable FENDAZA.Common.Model. Both ids carry DataObjectField(True, True, False), forming a
' two-part key in the data-binding metadata, yet PrimaryID returns Staff_id alone. Properties are
' direct field wrappers with no lookup of the referenced records.
Namespace Models

''' <summary>
''' Staff_use_templateクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Staff_use_template
    Inherits FENDAZA.Common.Model

#Region " 変数定義 "
    ''' <summary>
    ''' Staff_id
    ''' </summary>
    Private m_Staff_id As Int32
    ''' <summary>
    ''' Template_id
    ''' </summary>
    Private m_Template_id As Int32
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
    ''' Staff_id プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Staff_id As Int32
        Get
            ' First key part, 0 until assigned, and the only part PrimaryID exposes.
            Return m_Staff_id
        End Get
        Set(ByVal Value As Int32)
            m_Staff_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Template_id プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Template_id As Int32
        Get
            ' Second key part; a staff linked to several templates is represented by one object
            ' per Template_id.
            Return m_Template_id
        End Get
        Set(ByVal Value As Int32)
            m_Template_id = Value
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
            ' Unset dates read as DateTime.MinValue and are not stamped automatically.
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
            ' Only Staff_id is reported, so for staff 4 linked to templates 10 and 11, both
            ' objects return 4 and cannot be told apart by PrimaryID.
            Return m_Staff_id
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
    ''' Eight positional arguments. staff_id and template_id are adjacent Int32 values, so swapping
    ''' them compiles and stores each in the other's property.
    ''' </summary>
    Public Sub New(ByVal staff_id As Int32, ByVal template_id As Int32, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Staff_id = staff_id
        Me.Template_id = template_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' Data_state is assigned last and is not derived from the other arguments.
        Me.Data_state = data_state
    End Sub

#End Region

End Class
End Namespace
