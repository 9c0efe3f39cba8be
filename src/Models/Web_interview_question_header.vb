' Holds the header of one interview question set: its key, a version key, an interview name,
' remarks, and base and audit columns, with no Data_state field. Each property passes straight
' through to its private field. PrimaryID overrides the Common.Model member and returns only the
' question header key, so Version_id plays no part in it.
Imports System
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Web_Interview_Question_Headerモデルクラス(自動生成)
''' </summary>
<Serializable(), DataObject()> _
Public Class Web_interview_question_header
    Inherits Common.Model
    ''' <summary> Question_header_id </summary>
    Dim m_Question_header_id As Integer
    ''' <summary> Version_id </summary>
    Dim m_Version_id As Integer
    ''' <summary> Interview_name </summary>
    Dim m_Interview_name As String
    ''' <summary> Remarks </summary>
    Dim m_Remarks As String
    ''' <summary> Base_id </summary>
    Dim m_Base_id As Integer
    ''' <summary> Create_date </summary>
    Dim m_Create_date As Date
    ''' <summary> Create_user_id </summary>
    Dim m_Create_user_id As Integer
    ''' <summary> Update_date </summary>
    Dim m_Update_date As Date
    ''' <summary> Update_user_id </summary>
    Dim m_Update_user_id As Integer

#Region "【コンストラクタ】"
    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Sub New( _
ByVal question_header_id As Integer, _
ByVal version_id As Integer, _
ByVal interview_name As String, _
ByVal remarks As String, _
ByVal base_id As Integer, _
ByVal create_date As Date, _
ByVal create_user_id As Integer, _
ByVal update_date As Date, _
ByVal update_user_id As Integer         _
)
    End Sub
#End Region

#Region "【Model Property】"
    ''' <summary> Question_header_id </summary>
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
    Public Property Question_header_id() As Integer
        Get
            ' Primary key, identity and non-nullable per the attribute.
            Return m_Question_header_id
        End Get
        Set(ByVal Value As Integer)
            m_Question_header_id = Value
        End Set
    End Property
    ''' <summary> Version_id </summary>
    Public Property Version_id() As Integer
        Get
            ' Version stored as a plain Integer beside the key; nothing here increments it or ties
            ' it to a particular Question_header_id.
            Return m_Version_id
        End Get
        Set(ByVal Value As Integer)
            m_Version_id = Value
        End Set
    End Property
    ''' <summary> Interview_name </summary>
    Public Property Interview_name() As String
        Get
            ' Interview name as a String, Nothing until set.
            Return m_Interview_name
        End Get
        Set(ByVal Value As String)
            m_Interview_name = Value
        End Set
    End Property
    ''' <summary> Remarks </summary>
    Public Property Remarks() As String
        Get
            ' Free-text remarks, stored unchanged.
            Return m_Remarks
        End Get
        Set(ByVal Value As String)
            m_Remarks = Value
        End Set
    End Property
    ''' <summary> Base_id </summary>
    Public Property Base_id() As Integer
        Get
            ' Base key, 0 when unset.
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property
    ''' <summary> Create_date </summary>
    Public Property Create_date() As Date
        Get
            ' Date.MinValue until a caller assigns it.
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            m_Create_date = Value
        End Set
    End Property
    ''' <summary> Create_user_id </summary>
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property
    ''' <summary> Update_date </summary>
    Public Property Update_date() As Date
        Get
            ' Holds only the last assigned value.
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property
    ''' <summary> Update_user_id </summary>
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property
    ''' <summary> PrimaryIDを取得 </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Returns Question_header_id alone, so two objects with the same header key but
            ' different Version_id values report the same PrimaryID.
            Return m_Question_header_id
        End Get
    End Property
#End Region

End Class

End Namespace
