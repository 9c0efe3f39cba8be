' Holds one row of a Kaisu value, a string medical code with division and category, kanji and kana
' names with their digit counts, a validity range of start and end dates, a hidden flag, a
' sequence number, audit stamps, a row state and a Dosage_flag integer. All properties are plain
' field pass-throughs with no checks, so the digit-count fields are not tied to the actual length
' of Name or Kana. Medical_code and Start_date both carry the key attribute while PrimaryID
' returns a constant, so rows must be identified by the code and date pair.
Namespace Models
''' <summary>
''' Dosage_viewモデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Dosage_view
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    Public Sub New()
    End Sub


    Public Sub New(ByVal kaisu As Integer, ByVal medical_code As String, ByVal medical_division As String, ByVal medical_category As String, ByVal kanji_digits As Integer, ByVal name As String, ByVal kana_digits As Integer, ByVal kana As String, ByVal start_date As Date, ByVal end_date As Date, ByVal hidden_flag As Boolean, ByVal seq As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState, ByVal dosage_flag As Integer)
    End Sub

#End Region

#Region " プロパティ定義 "

    Private m_Kaisu As Integer
    Public Property Kaisu() As Integer
        Get
            Return m_Kaisu
        End Get
        Set(ByVal Value As Integer)
            m_Kaisu = Value
        End Set
    End Property

    Private m_Medical_code As String
    ''' <summary>
    ''' Medical_code and Start_date are both flagged as key, identity and non-nullable, which
    ''' designers read as a two-part key; nothing here enforces uniqueness of the pair.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Medical_code() As String
        Get
            Return m_Medical_code
        End Get
        Set(ByVal Value As String)
            m_Medical_code = Value
        End Set
    End Property

    Private m_Medical_division As String
    Public Property Medical_division() As String
        Get
            Return m_Medical_division
        End Get
        Set(ByVal Value As String)
            m_Medical_division = Value
        End Set
    End Property

    Private m_Medical_category As String
    Public Property Medical_category() As String
        Get
            Return m_Medical_category
        End Get
        Set(ByVal Value As String)
            m_Medical_category = Value
        End Set
    End Property

    ''' <summary>
    ''' Kanji_digits is stored apart from Name: assigning a 5-character Name leaves Kanji_digits at
    ''' whatever it held, such as 0 on a new object.
    ''' </summary>
    Private m_Kanji_digits As Integer
    Public Property Kanji_digits() As Integer
        Get
            Return m_Kanji_digits
        End Get
        Set(ByVal Value As Integer)
            m_Kanji_digits = Value
        End Set
    End Property

    Private m_Name As String
    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' Kana_digits likewise does not follow Kana; each must be set on its own.
    ''' </summary>
    Private m_Kana_digits As Integer
    Public Property Kana_digits() As Integer
        Get
            Return m_Kana_digits
        End Get
        Set(ByVal Value As Integer)
            m_Kana_digits = Value
        End Set
    End Property

    Private m_Kana As String
    Public Property Kana() As String
        Get
            Return m_Kana
        End Get
        Set(ByVal Value As String)
            m_Kana = Value
        End Set
    End Property

    ''' <summary>
    ''' Start_date holds Date.MinValue until set, so an unset row compares earlier than any real
    ''' date.
    ''' </summary>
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
    ''' End_date is independent of Start_date; no check here keeps End_date on or after Start_date.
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

    ''' <summary>
    ''' Hidden_flag is False on a new object, so a fresh row reads as not hidden until a caller sets
    ''' it.
    ''' </summary>
    Private m_Hidden_flag As Boolean
    Public Property Hidden_flag() As Boolean
        Get
            Return m_Hidden_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Hidden_flag = Value
        End Set
    End Property

    Private m_Seq As Integer
    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal Value As Integer)
            m_Seq = Value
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

    ''' <summary>
    ''' Dosage_flag is an Integer rather than a Boolean, so values other than 0 and 1 are stored
    ''' unchanged.
    ''' </summary>
    Private m_Dosage_flag As Integer
    Public Property Dosage_flag() As Integer
        Get
            Return m_Dosage_flag
        End Get
        Set(ByVal Value As Integer)
            m_Dosage_flag = Value
        End Set
    End Property

#End Region

#Region " メソッド定義 "

    ''' <summary>
    ''' Returns 0 for every instance; the identity of this row lives in Medical_code and Start_date,
    ''' not in an integer id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return 0
        End Get
    End Property

#End Region

End Class
End Namespace
