' Holds one dosage entry keyed jointly by Medical_code and Start_date. It also carries division
' and category codes, a Name and a Kana string each paired with a digit count, an end date, a
' hidden flag, an ordering number, audit columns and a Dosage_flag. The PrimaryID getter throws
' rather than returning a single integer, so code that reads PrimaryID generically cannot be used
' with this type. All other properties store and return their fields without checks.
Namespace Models
''' <summary>
''' Reaches the base type as Common.Model rather than through an Imports line; the attributes match
''' the other models.
''' </summary>
<Serializable(), ComponentModel.DataObject()> _
Public Class Dosage
    Inherits Common.Model

    ''' <summary>
    ''' First part of the two-part key; Nothing until assigned.
    ''' </summary>
    Private m_Medical_code As String
    ''' <summary>
    ''' Medical_code and Start_date both carry this key attribute, so binding tools see a composite
    ''' key; the identity flag is metadata only.
    ''' </summary>
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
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
    ''' Kanji_digits and Kana_digits are stored, not computed from Name and Kana; changing a string
    ''' leaves its count unchanged.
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
    ''' Second key part; entries that share a Medical_code are told apart by this date, which reads
    ''' as DateTime.MinValue until set.
    ''' </summary>
    Private m_Start_date As DateTime
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
    Public Property Start_date() As DateTime
        Get
            Return m_Start_date
        End Get
        Set(ByVal Value As DateTime)
            m_Start_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing checks that End_date is on or after Start_date; an unset End_date is
    ''' DateTime.MinValue.
    ''' </summary>
    Private m_End_date As DateTime
    Public Property End_date() As DateTime
        Get
            Return m_End_date
        End Get
        Set(ByVal Value As DateTime)
            m_End_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Hidden_flag defaults to False, and nothing in this class consults it.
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

    ''' <summary>
    ''' Ordering integer, not checked for uniqueness.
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

    Private m_Create_date As DateTime
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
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

    Private m_Update_date As DateTime
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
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
    ''' Enums.DataState, reached through the Common namespace.
    ''' </summary>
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
    ''' Integer flag value, so more than two states can be stored; nothing here limits the range.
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


    ''' <summary>
    ''' Overrides the Model key with a getter that always throws, so even reading PrimaryID for
    ''' logging or comparison fails; Medical_code with Start_date identifies an entry instead.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' The message states, in Japanese, that this member is not valid for this class; the
            ' exception is the base System.Exception type, so callers cannot catch it by a
            ' narrower type.
            Throw New Exception("このクラスでは、このメソッドは無効です。")
        End Get
    End Property

    ''' <summary>
    ''' Parameterless constructor that leaves type defaults, including a DateTime.MinValue
    ''' Start_date.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal medical_code As String, ByVal medical_division As String, ByVal medical_category As String, ByVal kanji_digits As Integer, ByVal name As String, ByVal kana_digits As Integer, ByVal kana As String, ByVal start_date As DateTime, ByVal end_date As DateTime, ByVal hidden_flag As Boolean, ByVal seq As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState, ByVal dosage_flag As Integer)


    End Sub
End Class
End Namespace
