' Holds one modifier record for a disease set as a binary-serializable data object. It has eleven
' private fields, and each one is exposed through a read/write property that stores and returns
' the value unchanged. Disease_modifier_set_id is marked for data-binding designers as the primary
' key and identity column, and PrimaryID hands the same value to the base model. No setter
' validates, converts or cross-checks its input, so ranges, ordering and links to other records
' are left to callers.
Namespace Models
''' <summary>
''' 修飾語（病名）
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Disease_modifier_set
    Inherits FENDAZA.Common.Model

#Region "定数"
#End Region

#Region "メンバ変数"
    ''' <summary>修飾語（病名）ID</summary>
    Private m_Disease_modifier_set_id As Integer
    ''' <summary>病名セットID</summary>
    Private m_Disease_set_id As Integer
    ''' <summary>病名番号区分</summary>
    Private m_Disease_code_kbn As FENDAZA.Common.Enums.DiseaseCodeKbn
    ''' <summary>出力順</summary>
    Private m_Seq As Integer
    ''' <summary>病名コード</summary>
    Private m_Disease_code As String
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
    ''' The parameterless constructor leaves every field at its language default. Integers are 0,
    ''' Disease_code is Nothing, both dates are DateTime.MinValue and each enum holds the value 0. A
    ''' new instance therefore reports PrimaryID 0 until Disease_modifier_set_id is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal disease_modifier_set_id As Integer, ByVal disease_set_id As Integer, ByVal disease_code_kbn As FENDAZA.Common.Enums.DiseaseCodeKbn, ByVal seq As Integer, ByVal disease_code As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()
    End Sub
#End Region

#Region "公開プロパティー"
    ''' <summary>修飾語（病名）ID</summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
     Public Property Disease_modifier_set_id() As Integer
        Get
            ' The DataObjectField(True, True, False) attribute only describes this property to
            ' designers such as ObjectDataSource as key, identity and non-nullable. It neither
            ' generates nor checks values, so the getter returns whatever was last assigned.
            Return m_Disease_modifier_set_id
        End Get
        Set(ByVal value As Integer)
            ' There is no uniqueness check, so two instances may carry the same ID. PrimaryID
            ' reflects a change made here at once because both read the same field.
            m_Disease_modifier_set_id = value
        End Set
    End Property
    ''' <summary>病名セットID</summary>
    Public Property Disease_set_id() As Integer
        Get
            Return m_Disease_set_id
        End Get
        Set(ByVal value As Integer)
            ' Stored as a bare integer; nothing in this class checks that a Disease_set with this
            ' ID exists.
            m_Disease_set_id = value
        End Set
    End Property
    ''' <summary>病名番号区分</summary>
    Public Property Disease_code_kbn() As FENDAZA.Common.Enums.DiseaseCodeKbn
        Get
            Return m_Disease_code_kbn
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DiseaseCodeKbn)
            ' Any value of the enum type is stored without being compared to Disease_code.
            m_Disease_code_kbn = value
        End Set
    End Property
    ''' <summary>出力順</summary>
    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal value As Integer)
            ' Seq accepts any integer, including negatives and duplicates across instances; this
            ' class neither sorts nor renumbers.
            m_Seq = value
        End Set
    End Property
    ''' <summary>病名コード</summary>
    Public Property Disease_code() As String
        Get
            Return m_Disease_code
        End Get
        Set(ByVal value As String)
            ' Nothing and the empty string are both stored as given, with no trimming or length
            ' limit.
            m_Disease_code = value
        End Set
    End Property
    ''' <summary>医療機関ID</summary>
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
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
            ' The setter does not react to the new state, for example by touching Update_date or
            ' Update_user_id.
            m_Data_state = value
        End Set
    End Property

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Reads the same field as Disease_modifier_set_id, so the two always agree. Because it
            ' is read-only, that property is the only way to change the key.
            Return m_Disease_modifier_set_id
        End Get
    End Property
#End Region
End Class

End Namespace
