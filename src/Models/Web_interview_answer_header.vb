' Holds the header of one set of interview answers: its own key, a question header key, a version
' key, a patient key, and base and audit columns. Unlike the Treatmentcheck, visit and input-type
' models here, it has no Data_state field. Each property passes straight through to its private
' field, and PrimaryID overrides the Common.Model member to return the answer header key.
Imports System
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Web_interview_answer_headerモデルクラス(自動生成)
''' </summary>
<Serializable(), DataObject()> _
Public Class Web_interview_answer_header
    Inherits Common.Model
    ''' <summary> Answer_header_id </summary>
    Dim m_Answer_header_id As Integer
    ''' <summary> Question_header_id </summary>
    Dim m_Question_header_id As Integer
    ''' <summary> Version_id </summary>
    Dim m_Version_id As Integer
    ''' <summary> Patient_id </summary>
    Dim m_Patient_id As Integer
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
ByVal answer_header_id As Integer, _
ByVal question_header_id As Integer, _
ByVal version_id As Integer, _
ByVal patient_id As Integer, _
ByVal base_id As Integer, _
ByVal create_date As Date, _
ByVal create_user_id As Integer, _
ByVal update_date As Date, _
ByVal update_user_id As Integer         _
)
    End Sub
#End Region

#Region "【Model Property】"
    ''' <summary> Answer_header_id </summary>
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
    Public Property Answer_header_id() As Integer
        Get
            ' Primary key, identity and non-nullable per the attribute; PrimaryID reads the same
            ' field.
            Return m_Answer_header_id
        End Get
        Set(ByVal Value As Integer)
            m_Answer_header_id = Value
        End Set
    End Property
    ''' <summary> Question_header_id </summary>
    Public Property Question_header_id() As Integer
        Get
            ' Question header key stored as a plain Integer; the class does not load or check the
            ' question set.
            Return m_Question_header_id
        End Get
        Set(ByVal Value As Integer)
            m_Question_header_id = Value
        End Set
    End Property
    ''' <summary> Version_id </summary>
    Public Property Version_id() As Integer
        Get
            ' Version_id is a separate Integer. Nothing here checks that it pairs with
            ' Question_header_id, so keeping the pair consistent is left to the caller.
            Return m_Version_id
        End Get
        Set(ByVal Value As Integer)
            m_Version_id = Value
        End Set
    End Property
    ''' <summary> Patient_id </summary>
    Public Property Patient_id() As Integer
        Get
            ' Patient key, 0 until set.
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property
    ''' <summary> Base_id </summary>
    Public Property Base_id() As Integer
        Get
            ' Base key, not validated.
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property
    ''' <summary> Create_date </summary>
    Public Property Create_date() As Date
        Get
            ' An unset creation date reads as Date.MinValue.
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
            ' Returns Answer_header_id, the same field name that Web_interview_answer_line also
            ' declares.
            Return m_Answer_header_id
        End Get
    End Property
#End Region

End Class

End Namespace
