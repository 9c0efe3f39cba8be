' Holds one visit record: a visit key, a patient key, the visit date, the visit time as text, an
' account key, and base, audit and state columns. Each property passes straight through to its
' private field, and PrimaryID overrides the Common.Model member to return the visit key. The
' visit time is a String while the visit date is a Date, so the class never combines the two or
' checks one against the other.
Imports System
Imports System.ComponentModel
Imports FENDAZA.Common.Enums

Namespace Models
''' <summary>
''' Visit_history_commonモデルクラス(自動生成)
''' </summary>
<Serializable(), DataObject()> _
Public Class Visit_history_common
    Inherits Common.Model
    ''' <summary> Visit_history_id </summary>
    Dim m_Visit_history_id As Integer
    ''' <summary> Patient_id </summary>
    Dim m_Patient_id As Integer
    ''' <summary> Visit_date </summary>
    Dim m_Visit_date As Date
    ''' <summary> Visit_time </summary>
    Dim m_Visit_time As String
    ''' <summary> Account_id </summary>
    Dim m_Account_id As Integer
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
    ''' <summary> Data_state </summary>
    Dim m_Data_state As DataState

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
ByVal visit_history_id As Integer, _
ByVal patient_id As Integer, _
ByVal visit_date As Date, _
ByVal visit_time As String, _
ByVal account_id As Integer, _
ByVal base_id As Integer, _
ByVal create_date As Date, _
ByVal create_user_id As Integer, _
ByVal update_date As Date, _
ByVal update_user_id As Integer, _
ByVal data_state As DataState         _
)
    End Sub
#End Region

#Region "【Model Property】"
    ''' <summary> Visit_history_id </summary>
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
    Public Property Visit_history_id() As Integer
        Get
            ' Primary key, identity and non-nullable per the DataObjectFieldAttribute; PrimaryID
            ' reads this field too.
            Return m_Visit_history_id
        End Get
        Set(ByVal Value As Integer)
            m_Visit_history_id = Value
        End Set
    End Property
    ''' <summary> Patient_id </summary>
    Public Property Patient_id() As Integer
        Get
            ' Patient key as a plain Integer, 0 until set.
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property
    ''' <summary> Visit_date </summary>
    Public Property Visit_date() As Date
        Get
            ' Date value; an unset visit date reads as Date.MinValue.
            Return m_Visit_date
        End Get
        Set(ByVal Value As Date)
            m_Visit_date = Value
        End Set
    End Property
    ''' <summary> Visit_time </summary>
    Public Property Visit_time() As String
        Get
            ' Kept as text, so no time format is enforced, and sorting by this field compares
            ' strings. Under ordinal comparison "9:30" sorts after "10:00" because '9' is greater
            ' than '1'.
            Return m_Visit_time
        End Get
        Set(ByVal Value As String)
            ' Nothing, empty text or any other string is stored unchanged.
            m_Visit_time = Value
        End Set
    End Property
    ''' <summary> Account_id </summary>
    Public Property Account_id() As Integer
        Get
            ' Account key stored without lookup; 0 on a new object.
            Return m_Account_id
        End Get
        Set(ByVal Value As Integer)
            m_Account_id = Value
        End Set
    End Property
    ''' <summary> Base_id </summary>
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property
    ''' <summary> Create_date </summary>
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            ' The creation timestamp holds only what a caller assigns.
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
    ''' <summary> Data_state </summary>
    Public Property Data_state() As DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As DataState)
            ' DataState enum; an unset value is the enum's underlying 0.
            m_Data_state = Value
        End Set
    End Property
    ''' <summary> PrimaryIDを取得 </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Returns the visit key for generic Common.Model code.
            Return m_Visit_history_id
        End Get
    End Property
#End Region

End Class

End Namespace
