' Holds one answer within an interview answer set. Its fields are its own key, an Answer_header_id
' named like the key of Web_interview_answer_header, a question type key, the answer text, and
' base and audit columns; there is no Data_state field. Properties pass straight through to
' private fields, and PrimaryID overrides the Common.Model member to return the line key.
Imports System
Imports System.ComponentModel

Namespace Models
''' <summary>
''' 問診回答モデルクラス(自動生成)
''' </summary>
<Serializable(), DataObject()> _
Public Class Web_interview_answer_line
    Inherits Common.Model
    ''' <summary> Answer_line_id </summary>
    Dim m_Answer_line_id As Integer
    ''' <summary> Answer_header_id </summary>
    Dim m_Answer_header_id As Integer
    ''' <summary> Question_type_id </summary>
    Dim m_Question_type_id As Integer
    ''' <summary> Answer_content </summary>
    Dim m_Answer_content As String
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
ByVal answer_line_id As Integer, _
ByVal answer_header_id As Integer, _
ByVal question_type_id As Integer, _
ByVal answer_content As String, _
ByVal base_id As Integer, _
ByVal create_date As Date, _
ByVal create_user_id As Integer, _
ByVal update_date As Date, _
ByVal update_user_id As Integer         _
)
    End Sub
#End Region

#Region "【Model Property】"
    ''' <summary> Answer_line_id </summary>
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
    Public Property Answer_line_id() As Integer
        Get
            ' Primary key, identity and non-nullable per the attribute.
            Return m_Answer_line_id
        End Get
        Set(ByVal Value As Integer)
            m_Answer_line_id = Value
        End Set
    End Property
    ''' <summary> Answer_header_id </summary>
    Public Property Answer_header_id() As Integer
        Get
            ' Header key as a plain Integer. A line can hold 0 or any other value, since nothing
            ' checks that the header exists.
            Return m_Answer_header_id
        End Get
        Set(ByVal Value As Integer)
            m_Answer_header_id = Value
        End Set
    End Property
    ''' <summary> Question_type_id </summary>
    Public Property Question_type_id() As Integer
        Get
            ' Question type key, stored without lookup.
            Return m_Question_type_id
        End Get
        Set(ByVal Value As Integer)
            m_Question_type_id = Value
        End Set
    End Property
    ''' <summary> Answer_content </summary>
    Public Property Answer_content() As String
        Get
            ' Every answer shares this one String field, so numbers, dates or choices arrive as
            ' text and are not parsed here. An unset answer reads as Nothing.
            Return m_Answer_content
        End Get
        Set(ByVal Value As String)
            ' No length limit or trimming is applied.
            m_Answer_content = Value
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
            ' Date.MinValue until assigned.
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
            ' Returns Answer_line_id for generic Common.Model code.
            Return m_Answer_line_id
        End Get
    End Property
#End Region

End Class

End Namespace
