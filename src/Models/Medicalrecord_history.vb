' Holds one record-history row as plain get/set properties over private fields.
' Medicalrecord_history_id is the key, and Medicalrecord_id, Patient_id,
' Medicalrecord_category_id, File_id and Base_id are integer links to other rows. No property
' validates or derives anything, and none carries a BusinessObjectProperty tag. PrimaryID, which
' overrides Common.Model, returns the history ID field, the same one marked as the data-object
' key.
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Serializable lets .NET serialization carry the instance's private fields. DataObject exposes the
''' class to designer data binding such as ObjectDataSource.
''' </summary>
<Serializable(), System.ComponentModel.DataObject()> Public Class Medicalrecord_history
    Inherits Common.Model

#Region "プロパティ"
    Private m_Medicalrecord_history_id As Integer
    ''' <summary>
    ''' Marks the history ID as primary key, identity and non-nullable for data-binding tools. It is
    ''' the only property in this class with the attribute.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Medicalrecord_history_id() As Integer
        Get
            Return m_Medicalrecord_history_id
        End Get
        Set(ByVal Value As Integer)
            m_Medicalrecord_history_id = Value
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

    Private m_Patient_id As Integer
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property

    Private m_Medicalrecord_category_id As Integer
    Public Property Medicalrecord_category_id() As Integer
        Get
            Return m_Medicalrecord_category_id
        End Get
        Set(ByVal Value As Integer)
            m_Medicalrecord_category_id = Value
        End Set
    End Property

    ''' <summary>
    ''' An Integer with no range or uniqueness check. A new instance holds 0, and nothing here
    ''' assigns sequence numbers for the caller.
    ''' </summary>
    Private m_Seq As Integer
    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal Value As Integer)
            m_Seq = Value
        End Set
    End Property

    Private m_File_id As Integer
    Public Property File_id() As Integer
        Get
            Return m_File_id
        End Get
        Set(ByVal Value As Integer)
            m_File_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Unset, this holds Date.MinValue, the Date meaning of Nothing.
    ''' </summary>
    Private m_First_date As Date
    Public Property First_date() As Date
        Get
            Return m_First_date
        End Get
        Set(ByVal Value As Date)
            m_First_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. No check against any page count or against Medicalrecord_page rows happens
    ''' here.
    ''' </summary>
    Private m_Active_page As Integer
    Public Property Active_page() As Integer
        Get
            Return m_Active_page
        End Get
        Set(ByVal Value As Integer)
            m_Active_page = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until set. The string is stored without trimming or path normalization.
    ''' </summary>
    Private m_Extra_path As String
    Public Property Extra_path() As String
        Get
            Return m_Extra_path
        End Get
        Set(ByVal Value As String)
            m_Extra_path = Value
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

    ''' <summary>
    ''' The create and update values are not filled by this class. They stay Date.MinValue and 0
    ''' unless the caller assigns them.
    ''' </summary>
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

    ''' <summary>
    ''' A new instance holds the zero value of Enums.DataState until set.
    ''' </summary>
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
    Sub New(ByVal medicalrecord_history_id As Integer, _
            ByVal medicalrecord_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal medicalrecord_category_id As Integer, _
            ByVal seq As Integer, _
            ByVal file_id As Integer, _
            ByVal first_date As Date, _
            ByVal active_page As Integer, _
            ByVal extra_path As String, _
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
            ' Returns the field directly, so it always matches the Medicalrecord_history_id
            ' property.
            Return m_Medicalrecord_history_id
        End Get
    End Property
#End Region

End Class
End Namespace
