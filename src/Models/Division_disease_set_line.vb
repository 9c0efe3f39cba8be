' Represents one detail line as a binary-serializable data object with twelve private fields, each
' behind a read/write property that passes its value through unchanged. Besides its own key it
' carries two integer references, Division_disease_set_id and Disease_set_id, together with a
' disease code, a short name and a set flag. Division_disease_set_line_id is marked for designers
' as primary key and identity and is what PrimaryID returns. None of the references or flags is
' checked against another record or against each other.
Namespace Models
''' <summary>
''' 診療科別頻度詳細
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Division_disease_set_line
    Inherits FENDAZA.Common.Model

#Region "定数"
#End Region

#Region "メンバ変数"
    ''' <summary>ID</summary>
    Private m_Division_disease_set_line_id As Integer
    ''' <summary>診療科別頻度ID</summary>
    Private m_Division_disease_set_id As Integer
    ''' <summary>病名コード</summary>
    Private m_Disease_code As String
    ''' <summary>病名略名</summary>
    Private m_Disease_name As String
    ''' <summary>セットフラグ</summary>
    Private m_Set_flg As Boolean
    ''' <summary>病名セットID</summary>
    Private m_Disease_set_id As Integer
    ''' <summary>医療機関ID</summary>
    Private m_Base_id As Integer
    ''' <summary>作成日</summary>
    Private m_Create_date As DateTime
    ''' <summary>作成者ID</summary>
    Private m_Create_user_id As Integer
    ''' <summary>更新日</summary>
    Private m_Update_date As DateTime
    ''' <summary>更新者ID</summary>
    Private m_Update_user_id As Integer
    ''' <summary>データ状態</summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "初期化処理"
    ''' <summary>
    ''' A new instance has Set_flg False, both reference IDs 0, the strings Nothing and the dates at
    ''' DateTime.MinValue.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal division_disease_set_line_id As Integer, ByVal division_disease_set_id As Integer, ByVal disease_code As String, ByVal disease_name As String, ByVal set_flg As Boolean, ByVal disease_set_id As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()
    End Sub
#End Region

#Region "公開プロパティー"
    ''' <summary>ID</summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
     Public Property Division_disease_set_line_id() As Integer
        Get
            ' The DataObjectField attribute only informs designers; the getter returns whatever
            ' was assigned, 0 by default.
            Return m_Division_disease_set_line_id
        End Get
        Set(ByVal value As Integer)
            m_Division_disease_set_line_id = value
        End Set
    End Property
    ''' <summary>診療科別頻度ID</summary>
    Public Property Division_disease_set_id() As Integer
        Get
            Return m_Division_disease_set_id
        End Get
        Set(ByVal value As Integer)
            ' Stored as a bare integer; nothing here reacts if the record it names is removed or
            ' renumbered.
            m_Division_disease_set_id = value
        End Set
    End Property
    ''' <summary>病名コード</summary>
    Public Property Disease_code() As String
        Get
            Return m_Disease_code
        End Get
        Set(ByVal value As String)
            ' Disease_code and Disease_name sit side by side. Changing the code leaves the name as
            ' it was, so a caller that swaps the code must set both.
            m_Disease_code = value
        End Set
    End Property
    ''' <summary>病名略名</summary>
    Public Property Disease_name() As String
        Get
            Return m_Disease_name
        End Get
        Set(ByVal value As String)
            m_Disease_name = value
        End Set
    End Property
    ''' <summary>セットフラグ</summary>
    Public Property Set_flg() As Boolean
        Get
            Return m_Set_flg
        End Get
        Set(ByVal value As Boolean)
            ' Set_flg and Disease_set_id are independent. The flag may be True while
            ' Disease_set_id is 0, or False with a nonzero ID, because no rule ties them here.
            m_Set_flg = value
        End Set
    End Property
    ''' <summary>病名セットID</summary>
    Public Property Disease_set_id() As Integer
        Get
            Return m_Disease_set_id
        End Get
        Set(ByVal value As Integer)
            ' Any integer is accepted, including 0 and negatives.
            m_Disease_set_id = value
        End Set
    End Property
    ''' <summary>医療機関ID</summary>
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            ' No range check applies to the integer stored here.
            m_Base_id = value
        End Set
    End Property
    ''' <summary>作成日</summary>
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As DateTime)
            m_Create_date = value
        End Set
    End Property
    ''' <summary>作成者ID</summary>
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property
    ''' <summary>更新日</summary>
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As DateTime)
            ' Update_date and Update_user_id are set separately, and neither setter changes the
            ' other.
            m_Update_date = value
        End Set
    End Property
    ''' <summary>更新者ID</summary>
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property
    ''' <summary>データ状態</summary>
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            ' Any value of the enum type is stored as given.
            m_Data_state = value
        End Set
    End Property

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Reads the same field as Division_disease_set_line_id, so the two never differ.
            Return m_Division_disease_set_line_id
        End Get
    End Property
#End Region
End Class

End Namespace
