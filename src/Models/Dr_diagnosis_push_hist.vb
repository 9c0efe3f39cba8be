' Holds one history entry of Push_text tied to a parent record through Dr_diagnosis_id, with its
' own integer id, a Base_id, audit stamps and a row state. Each property only stores and returns
' its own field. PrimaryID reports the entry's own id, so the base class tracks these rows apart
' from the parent they reference.
Namespace Models
''' <summary>
''' Dr_diagnosis_push_histモデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Dr_diagnosis_push_hist
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    Public Sub New()
    End Sub


    Public Sub New(ByVal dr_diagnosis_push_hist_id As Integer, ByVal dr_diagnosis_id As Integer, ByVal push_text As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
    End Sub

#End Region

#Region " プロパティ定義 "

    Private m_Dr_diagnosis_push_hist_id As Integer
    ''' <summary>
    ''' Flagged as key, identity and non-nullable for data-bound designers; the attribute itself
    ''' neither assigns nor checks the value.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Dr_diagnosis_push_hist_id() As Integer
        Get
            Return m_Dr_diagnosis_push_hist_id
        End Get
        Set(ByVal Value As Integer)
            m_Dr_diagnosis_push_hist_id = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the link back to the parent; many entries may hold the same value, since nothing
    ''' here enforces uniqueness.
    ''' </summary>
    Private m_Dr_diagnosis_id As Integer
    Public Property Dr_diagnosis_id() As Integer
        Get
            Return m_Dr_diagnosis_id
        End Get
        Set(ByVal Value As Integer)
            m_Dr_diagnosis_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Push_text is stored exactly as assigned, with no trimming or length limit, and is Nothing on
    ''' a new object.
    ''' </summary>
    Private m_Push_text As String
    Public Property Push_text() As String
        Get
            Return m_Push_text
        End Get
        Set(ByVal Value As String)
            m_Push_text = Value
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
    ''' Returns the entry's own id, e.g. 3 for an entry with Dr_diagnosis_push_hist_id 3 even when
    ''' its Dr_diagnosis_id is 7.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Dr_diagnosis_push_hist_id
        End Get
    End Property

#End Region

End Class
End Namespace
