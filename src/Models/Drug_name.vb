' Holds one entry with a Zaikei string, a code, a name, an ingredient name, a Kikaku_name, a
' Decimal Low_amount, a remark, a Kasan_kb integer, a Reigai_code, a validity range of start and
' end dates, audit stamps and a row state. All properties are direct field pass-throughs with no
' checks. Its key is the pair of Drug_name_code and Start_date, both tagged for designers, and
' there is no integer id, so PrimaryID throws instead of returning a value and any caller reading
' it gets an exception.
Namespace Models
''' <summary>
''' Drug_nameモデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Drug_name
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    Public Sub New()
    End Sub


    Public Sub New(ByVal zaikei As String, ByVal drug_name_code As String, ByVal drug_name_name As String, ByVal ingredient_name As String, ByVal kikaku_name As String, ByVal low_amount As Decimal, ByVal remark As String, ByVal kasan_kb As Integer, ByVal reigai_code As String, ByVal start_date As Date, ByVal end_date As Date, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
    End Sub

#End Region

#Region " プロパティ定義 "

    Private m_Zaikei As String
    Public Property Zaikei() As String
        Get
            Return m_Zaikei
        End Get
        Set(ByVal Value As String)
            m_Zaikei = Value
        End Set
    End Property

    Private m_Drug_name_code As String
    ''' <summary>
    ''' Drug_name_code and Start_date both carry the key attribute; as far as this class goes, two
    ''' entries may share a code when their start dates differ.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Drug_name_code() As String
        Get
            Return m_Drug_name_code
        End Get
        Set(ByVal Value As String)
            m_Drug_name_code = Value
        End Set
    End Property

    Private m_Drug_name_name As String
    Public Property Drug_name_name() As String
        Get
            Return m_Drug_name_name
        End Get
        Set(ByVal Value As String)
            m_Drug_name_name = Value
        End Set
    End Property

    Private m_Ingredient_name As String
    Public Property Ingredient_name() As String
        Get
            Return m_Ingredient_name
        End Get
        Set(ByVal Value As String)
            m_Ingredient_name = Value
        End Set
    End Property

    Private m_Kikaku_name As String
    Public Property Kikaku_name() As String
        Get
            Return m_Kikaku_name
        End Get
        Set(ByVal Value As String)
            m_Kikaku_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Low_amount is Decimal, so a value such as 12.5 keeps exact precision; it is 0 on a new
    ''' object.
    ''' </summary>
    Private m_Low_amount As Decimal
    Public Property Low_amount() As Decimal
        Get
            Return m_Low_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Low_amount = Value
        End Set
    End Property

    Private m_Remark As String
    Public Property Remark() As String
        Get
            Return m_Remark
        End Get
        Set(ByVal Value As String)
            m_Remark = Value
        End Set
    End Property

    ''' <summary>
    ''' Kasan_kb is a raw integer code with no range check.
    ''' </summary>
    Private m_Kasan_kb As Integer
    Public Property Kasan_kb() As Integer
        Get
            Return m_Kasan_kb
        End Get
        Set(ByVal Value As Integer)
            m_Kasan_kb = Value
        End Set
    End Property

    ''' <summary>
    ''' Reigai_code is a string kept exactly as given, Nothing on a new object.
    ''' </summary>
    Private m_Reigai_code As String
    Public Property Reigai_code() As String
        Get
            Return m_Reigai_code
        End Get
        Set(ByVal Value As String)
            m_Reigai_code = Value
        End Set
    End Property

    Private m_Start_date As Date
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Start_date() As Date
        Get
            Return m_Start_date
        End Get
        Set(ByVal Value As Date)
            m_Start_date = Value
        End Set
    End Property

    ''' <summary>
    ''' End_date is not compared with Start_date here; a range where End_date precedes Start_date is
    ''' stored as given.
    ''' </summary>
    Private m_End_date As Date
    Public Property End_date() As Date
        Get
            Return m_End_date
        End Get
        Set(ByVal Value As Date)
            m_End_date = Value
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
    ''' Throws a plain Exception on every read, since this type has no integer key to offer; code
    ''' working through the base Model type must not read PrimaryID on Drug_name objects.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Throw New Exception("このクラスでは、このメソッドは無効です。")
        End Get
    End Property

#End Region

End Class
End Namespace
