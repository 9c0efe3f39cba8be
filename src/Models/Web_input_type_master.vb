' Holds one entry of an input-type master list: a numeric key, a code string, a display name
' string, and base, audit and state columns. Properties pass straight through to private fields,
' and PrimaryID overrides the Common.Model member to return the numeric key, not the code.
Imports System
Imports System.ComponentModel
Imports FENDAZA.Common.Enums

Namespace Models
''' <summary>
''' Web_Input_Type_Masterモデルクラス(自動生成)
''' </summary>
<Serializable(), DataObject()> _
Public Class Web_input_type_master
    Inherits Common.Model
    ''' <summary> Input_type_id </summary>
    Dim m_Input_type_id As Integer
    ''' <summary> Input_type_code </summary>
    Dim m_Input_type_code As String
    ''' <summary> Input_type_name </summary>
    Dim m_Input_type_name As String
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
ByVal input_type_id As Integer, _
ByVal input_type_code As String, _
ByVal input_type_name As String, _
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
    ''' <summary> Input_type_id </summary>
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
    Public Property Input_type_id() As Integer
        Get
            ' Primary key, identity and non-nullable per the attribute; kept separate from the
            ' text code below.
            Return m_Input_type_id
        End Get
        Set(ByVal Value As Integer)
            m_Input_type_id = Value
        End Set
    End Property
    ''' <summary> Input_type_code </summary>
    Public Property Input_type_code() As String
        Get
            ' Code held as a String. Nothing here enforces uniqueness or format, and an unset code
            ' is Nothing.
            Return m_Input_type_code
        End Get
        Set(ByVal Value As String)
            m_Input_type_code = Value
        End Set
    End Property
    ''' <summary> Input_type_name </summary>
    Public Property Input_type_name() As String
        Get
            ' Display name, also Nothing until assigned, and stored without trimming.
            Return m_Input_type_name
        End Get
        Set(ByVal Value As String)
            m_Input_type_name = Value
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
            ' Date.MinValue until a caller sets it.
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
            ' Holds only what was last assigned.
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
            ' DataState enum field, with value 0 when never set.
            Return m_Data_state
        End Get
        Set(ByVal Value As DataState)
            m_Data_state = Value
        End Set
    End Property
    ''' <summary> PrimaryIDを取得 </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Returns the numeric id, so any lookup by code has to go through Input_type_code
            ' instead.
            Return m_Input_type_id
        End Get
    End Property
#End Region

End Class

End Namespace
