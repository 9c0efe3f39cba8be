' Holds one link between an Allergy_num and a Toroku_code string, with a Base_id, audit stamps and
' a row state. Each property only passes its own field through. No key attribute is declared and
' PrimaryID returns a constant, so a link is told apart only by its Allergy_num and Toroku_code
' pair.
Namespace Models
''' <summary>
''' Drugallergy_yakutblモデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Drugallergy_yakutbl
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    Public Sub New()
    End Sub


    Public Sub New(ByVal allergy_num As Integer, ByVal toroku_code As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
    End Sub

#End Region

#Region " プロパティ定義 "

    ''' <summary>
    ''' Allergy_num is not checked against any allergy entry; any integer is kept, including 0 on a
    ''' new object.
    ''' </summary>
    Private m_Allergy_num As Integer
    Public Property Allergy_num() As Integer
        Get
            Return m_Allergy_num
        End Get
        Set(ByVal Value As Integer)
            m_Allergy_num = Value
        End Set
    End Property

    ''' <summary>
    ''' Toroku_code is a string, so a code with leading zeros keeps them; nothing here trims or pads
    ''' it.
    ''' </summary>
    Private m_Toroku_code As String
    Public Property Toroku_code() As String
        Get
            Return m_Toroku_code
        End Get
        Set(ByVal Value As String)
            m_Toroku_code = Value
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
    ''' Create_date and Update_date hold Date.MinValue until assigned; this class never fills them
    ''' in.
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
    ''' Returns 0 for every link, whatever Allergy_num and Toroku_code hold.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return 0
        End Get
    End Property

#End Region

End Class
End Namespace
