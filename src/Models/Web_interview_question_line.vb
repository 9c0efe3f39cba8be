' Holds one question in an interview question set. Its fields are its own key, a
' Question_header_id and Version_id named like the fields of Web_interview_question_header, a
' question type key, the question text, a sequence number, and base and audit columns; there is no
' Data_state field. Properties pass straight through to private fields, and PrimaryID overrides
' the Common.Model member to return the line key.
Imports System
Imports System.ComponentModel

Namespace Models
''' <summary>
''' web_interview_question_lineモデルクラス(自動生成)
''' </summary>
<Serializable(), DataObject()> _
Public Class Web_interview_question_line
    Inherits Common.Model
    ''' <summary> Question_line_id </summary>
    Dim m_Question_line_id As Integer
    ''' <summary> Question_header_id </summary>
    Dim m_Question_header_id As Integer
    ''' <summary> Version_id </summary>
    Dim m_Version_id As Integer
    ''' <summary> Question_type_id </summary>
    Dim m_Question_type_id As Integer
    ''' <summary> Question_name </summary>
    Dim m_Question_name As String
    ''' <summary> Seq </summary>
    Dim m_Seq As Integer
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
ByVal question_line_id As Integer, _
ByVal question_header_id As Integer, _
ByVal version_id As Integer, _
ByVal question_type_id As Integer, _
ByVal question_name As String, _
ByVal seq As Integer, _
ByVal base_id As Integer, _
ByVal create_date As Date, _
ByVal create_user_id As Integer, _
ByVal update_date As Date, _
ByVal update_user_id As Integer         _
)
    End Sub
#End Region

#Region "【Model Property】"
    ''' <summary> Question_line_id </summary>
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
    Public Property Question_line_id() As Integer
        Get
            ' Primary key, identity and non-nullable per the attribute.
            Return m_Question_line_id
        End Get
        Set(ByVal Value As Integer)
            m_Question_line_id = Value
        End Set
    End Property
    ''' <summary> Question_header_id </summary>
    Public Property Question_header_id() As Integer
        Get
            ' Header key stored as a plain Integer and not checked.
            Return m_Question_header_id
        End Get
        Set(ByVal Value As Integer)
            m_Question_header_id = Value
        End Set
    End Property
    ''' <summary> Version_id </summary>
    Public Property Version_id() As Integer
        Get
            ' Each line carries its own Version_id, and nothing here keeps it equal to the
            ' header's Version_id.
            Return m_Version_id
        End Get
        Set(ByVal Value As Integer)
            m_Version_id = Value
        End Set
    End Property
    ''' <summary> Question_type_id </summary>
    Public Property Question_type_id() As Integer
        Get
            ' Question type key. Web_interview_answer_line has a field with the same name, but
            ' this class does not link the two.
            Return m_Question_type_id
        End Get
        Set(ByVal Value As Integer)
            m_Question_type_id = Value
        End Set
    End Property
    ''' <summary> Question_name </summary>
    Public Property Question_name() As String
        Get
            ' Question text, Nothing until set.
            Return m_Question_name
        End Get
        Set(ByVal Value As String)
            m_Question_name = Value
        End Set
    End Property
    ''' <summary> Seq </summary>
    Public Property Seq() As Integer
        Get
            ' Ordering value with no uniqueness or gap check. Two lines may share a Seq, and
            ' ordering them is up to the caller.
            Return m_Seq
        End Get
        Set(ByVal Value As Integer)
            m_Seq = Value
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
            ' Not refreshed automatically when other fields change.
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
            ' Returns Question_line_id, so neither the header key nor the version plays any part
            ' in PrimaryID.
            Return m_Question_line_id
        End Get
    End Property
#End Region

End Class

End Namespace
