' Holds one ordered line under a parent record named by Dr_diagnosis_id: its own integer id, a Seq
' position, a Data_type code, comment text, an image id, a file name and an extra path, a Base_id,
' audit stamps and a row state. Properties are bare pass-throughs to private fields, so nothing
' ties Data_type to which of Comment, Image_id or Filename is filled. PrimaryID returns the line's
' own id, not the parent's.
Namespace Models
''' <summary>
''' Dr_diagnosis_lineモデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Dr_diagnosis_line
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    Public Sub New()
    End Sub


    Public Sub New(ByVal dr_diagnosis_line_id As Integer, ByVal dr_diagnosis_id As Integer, ByVal seq As Integer, ByVal data_type As Integer, ByVal comment As String, ByVal image_id As Integer, ByVal filename As String, ByVal extra_path As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
    End Sub

#End Region

#Region " プロパティ定義 "

    Private m_Dr_diagnosis_line_id As Integer
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Dr_diagnosis_line_id() As Integer
        Get
            Return m_Dr_diagnosis_line_id
        End Get
        Set(ByVal Value As Integer)
            m_Dr_diagnosis_line_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Links the line to its parent; several lines may share one value, and their order comes only
    ''' from Seq.
    ''' </summary>
    Private m_Dr_diagnosis_id As Integer
    Public Property Dr_diagnosis_id() As Integer
        Get
            Return m_Dr_diagnosis_id
        End Get
        Set(ByVal Value As Integer)
            m_Dr_diagnosis_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Seq is an unconstrained integer: gaps, duplicates and negatives are all stored as given, so
    ''' any ordering logic must cope with them.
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

    ''' <summary>
    ''' Data_type is a raw integer code; no enum or check limits the values it may hold.
    ''' </summary>
    Private m_Data_type As Integer
    Public Property Data_type() As Integer
        Get
            Return m_Data_type
        End Get
        Set(ByVal Value As Integer)
            m_Data_type = Value
        End Set
    End Property

    Private m_Comment As String
    Public Property Comment() As String
        Get
            Return m_Comment
        End Get
        Set(ByVal Value As String)
            m_Comment = Value
        End Set
    End Property

    ''' <summary>
    ''' Image_id holds 0 on a new object, and nothing here checks it against Filename.
    ''' </summary>
    Private m_Image_id As Integer
    Public Property Image_id() As Integer
        Get
            Return m_Image_id
        End Get
        Set(ByVal Value As Integer)
            m_Image_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Filename and Extra_path are kept as two separate strings and never joined here; either may
    ''' be Nothing on a new object.
    ''' </summary>
    Private m_Filename As String
    Public Property Filename() As String
        Get
            Return m_Filename
        End Get
        Set(ByVal Value As String)
            m_Filename = Value
        End Set
    End Property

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

    Private m_Data_state As Common.Enums.DataState
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

#End Region

#Region " メソッド定義 "

    ''' <summary>
    ''' Reads m_Dr_diagnosis_line_id, so a line with id 15 under parent 7 reports 15.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Dr_diagnosis_line_id
        End Get
    End Property

#End Region

End Class
End Namespace
