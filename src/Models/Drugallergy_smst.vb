' Holds one entry pairing an Allergy_num with an Allergy_name and an Allergy_key string, plus a
' Base_id, audit stamps and a row state. Every property just stores and returns its own field. No
' property carries the key attribute and PrimaryID is fixed at 0, so entries are told apart only
' by the values a caller reads from them, such as Allergy_num.
Namespace Models
''' <summary>
''' Drugallergy_smstモデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Drugallergy_smst
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    Public Sub New()
    End Sub


    Public Sub New(ByVal allergy_num As Integer, ByVal allergy_name As String, ByVal allergy_key As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
    End Sub

#End Region

#Region " プロパティ定義 "

    ''' <summary>
    ''' The same Allergy_num field appears on Drugallergy_yakutbl and Drugallergy_yakutbl_view;
    ''' nothing here checks that it is unique.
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

    Private m_Allergy_name As String
    Public Property Allergy_name() As String
        Get
            Return m_Allergy_name
        End Get
        Set(ByVal Value As String)
            m_Allergy_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Allergy_key is free text kept as given; it is Nothing on a new object.
    ''' </summary>
    Private m_Allergy_key As String
    Public Property Allergy_key() As String
        Get
            Return m_Allergy_key
        End Get
        Set(ByVal Value As String)
            m_Allergy_key = Value
        End Set
    End Property

    ''' <summary>
    ''' Base_id is a plain integer, 0 until assigned.
    ''' </summary>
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
    ''' Always 0, so any code keyed on PrimaryID treats every instance of this type alike.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return 0
        End Get
    End Property

#End Region

End Class
End Namespace
