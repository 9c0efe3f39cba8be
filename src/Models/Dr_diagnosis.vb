' Holds one record with its own integer id, the id of the patient it belongs to, a title, a
' display date and display flag, a Base_id, audit stamps and a row state. Every property reads and
' writes only its own field, so no value is checked or derived. Other record types here point back
' to it through a Dr_diagnosis_id field, and PrimaryID hands the base class the same id so the two
' stay in step.
Namespace Models
''' <summary>
''' Dr_diagnosisモデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Dr_diagnosis
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    Public Sub New()
    End Sub


    Public Sub New(ByVal dr_diagnosis_id As Integer, ByVal patient_id As Integer, ByVal title As String, ByVal disp_date As Date, ByVal disp_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
    End Sub

#End Region

#Region " プロパティ定義 "

    Private m_Dr_diagnosis_id As Integer
    ''' <summary>
    ''' Flagged as key, identity and non-nullable for data-bound designers; a new object carries 0
    ''' here until a caller sets it.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Dr_diagnosis_id() As Integer
        Get
            Return m_Dr_diagnosis_id
        End Get
        Set(ByVal Value As Integer)
            m_Dr_diagnosis_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Patient_id is a plain integer with no reference check; a new object holds 0 until it is
    ''' assigned.
    ''' </summary>
    Private m_Patient_id As Integer
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Title is stored exactly as given, with no trimming or length limit, and is Nothing on a new
    ''' object.
    ''' </summary>
    Private m_Title As String
    Public Property Title() As String
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

    Private m_Disp_date As Date
    Public Property Disp_date() As Date
        Get
            Return m_Disp_date
        End Get
        Set(ByVal Value As Date)
            m_Disp_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Disp_flag and Disp_date are independent fields; setting one never changes the other.
    ''' </summary>
    Private m_Disp_flag As Boolean
    Public Property Disp_flag() As Boolean
        Get
            Return m_Disp_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Disp_flag = Value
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
    ''' Returns m_Dr_diagnosis_id directly, so an object with Dr_diagnosis_id 7 reports 7 and a
    ''' fresh object reports 0.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Dr_diagnosis_id
        End Get
    End Property

#End Region

End Class
End Namespace
