' Holds one page row of a medical record: its own key, the owning Medicalrecord_id, a Page number,
' Object_id and Thumbnail_id integers, plus base, audit and data-state values. Every property is a
' plain get/set with no checks. PrimaryID, which overrides Common.Model, returns the page ID
' field, the same property that is marked as the data-object key.
Imports FENDAZA.Common

Namespace Models
<Serializable(), System.ComponentModel.DataObject()> Public Class Medicalrecord_page
    Inherits Common.Model

#Region "プロパティ"
    Private m_Medicalrecord_page_id As Integer
    ''' <summary>
    ''' Marks the page ID as primary key, identity and non-nullable for data-binding tools. No other
    ''' property here has the attribute.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Medicalrecord_page_id() As Integer
        Get
            Return m_Medicalrecord_page_id
        End Get
        Set(ByVal Value As Integer)
            m_Medicalrecord_page_id = Value
        End Set
    End Property

    Private m_Medicalrecord_id As Integer
    Public Property Medicalrecord_id() As Integer
        Get
            Return m_Medicalrecord_id
        End Get
        Set(ByVal Value As Integer)
            m_Medicalrecord_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. Nothing here keeps Page unique within one Medicalrecord_id or makes it
    ''' start at any fixed number.
    ''' </summary>
    Private m_Page As Integer
    Public Property Page() As Integer
        Get
            Return m_Page
        End Get
        Set(ByVal Value As Integer)
            m_Page = Value
        End Set
    End Property

    ''' <summary>
    ''' Object_id and Thumbnail_id are independent integers, each 0 on a new instance. Setting one
    ''' does not affect the other.
    ''' </summary>
    Private m_Object_id As Integer
    Public Property Object_id() As Integer
        Get
            Return m_Object_id
        End Get
        Set(ByVal Value As Integer)
            m_Object_id = Value
        End Set
    End Property

    Private m_Thumbnail_id As Integer
    Public Property Thumbnail_id() As Integer
        Get
            Return m_Thumbnail_id
        End Get
        Set(ByVal Value As Integer)
            m_Thumbnail_id = Value
        End Set
    End Property

    Private m_Base_id As Integer
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property

    Private m_Create_date As Date
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            m_Create_date = Value
        End Set
    End Property

    Private m_Create_user_id As Integer
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property

    ''' <summary>
    ''' The update values, like the create values above, are not stamped here and stay Date.MinValue
    ''' and 0 until assigned.
    ''' </summary>
    Private m_Update_date As Date
    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property

    Private m_Update_user_id As Integer
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property

    Private m_Data_state As Enums.DataState
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Enums.DataState)
            m_Data_state = Value
        End Set
    End Property
#End Region

#Region "コンストラクタ"
    ''' <summary>コンストラクタ</summary>
    Sub New()
    End Sub

    ''' <summary>コンストラクタ</summary>
    Sub New(ByVal medicalrecord_page_id As Integer, _
            ByVal medicalrecord_id As Integer, _
            ByVal page As Integer, _
            ByVal object_id As Integer, _
            ByVal thumbnail_id As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Enums.DataState)
    End Sub
#End Region

#Region "基本メソッド"
    ''' <summary>主キーを取得</summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Returns the field directly, so it always matches the Medicalrecord_page_id property.
            Return m_Medicalrecord_page_id
        End Get
    End Property
#End Region

End Class
End Namespace
