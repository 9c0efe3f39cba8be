' Holds one body-part master record: each private field is exposed through a read/write property
' that only stores or returns it. Bui_code is the single property marked with
' DataObjectField(True, True, False), and PrimaryID returns the same field. Bui_seq sits beside
' the code but carries no key marker. Integer and Date members read as 0 or Date.MinValue until
' assigned, and Bui_name starts as Nothing.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' 部位マスタ
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Buimst_v6 : Inherits Common.Model

#Region " フィールド "
        ''' <summary>部位コード</summary>
        Private m_Bui_code As Integer
        ''' <summary>枝番</summary>
        Private m_Bui_seq As Integer
        ''' <summary>部位名</summary>
        Private m_Bui_name As String
        ''' <summary>拠点ID</summary>
        Private m_Base_id As Integer
        ''' <summary>登録日</summary>
        Private m_Create_date As Date
        ''' <summary>登録者</summary>
        Private m_Create_user_id As Integer
        ''' <summary>更新日</summary>
        Private m_Update_date As Date
        ''' <summary>更新者</summary>
        Private m_Update_user_id As Integer
        ''' <summary>データ状態</summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region " プロパティ "

        ''' <summary>部位コード</summary>
        <DataObjectField(True, True, False)> _
        Public Property Bui_code() As Integer
            Get
                ' Marked as key, identity and non-nullable for data-binding tools; PrimaryID reads
                ' this same field.
                Return m_Bui_code
            End Get
            Set(ByVal Value As Integer)
                m_Bui_code = Value
            End Set
        End Property

        ''' <summary>枝番</summary>
        Public Property Bui_seq() As Integer
            Get
                ' The branch number is not part of the declared key and is not considered by
                ' PrimaryID.
                Return m_Bui_seq
            End Get
            Set(ByVal Value As Integer)
                m_Bui_seq = Value
            End Set
        End Property

        ''' <summary>部位名</summary>
        Public Property Bui_name() As String
            Get
                ' The part name is free text and is not validated or trimmed.
                Return m_Bui_name
            End Get
            Set(ByVal Value As String)
                m_Bui_name = Value
            End Set
        End Property

        ''' <summary>拠点ID</summary>
        Public Property Base_id() As Integer
            Get
                ' The base id is an Integer that defaults to 0.
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>登録日</summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        ''' <summary>登録者</summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>更新日</summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        ''' <summary>更新者</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>データ状態</summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' An unassigned state holds the enum member whose underlying value is 0.
                Return m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property

        ''' <summary> 
        ''' シリアル番号(Primary Keyが複数の場合は例外として0を返す)
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' This returns Bui_code only, so two rows with code 5 and branch numbers 1 and 2
                ' both report PrimaryID 5; include Bui_seq when those rows must be distinguished.
                Return m_Bui_code
            End Get
        End Property


#End Region

#Region " コンストラクタ "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="bui_code">部位コード </param>
        ''' <param name="bui_seq">枝番 </param>
        ''' <param name="bui_name">部位名 </param>
        ''' <param name="base_id">拠点ID </param>
        ''' <param name="create_date">登録日 </param>
        ''' <param name="create_user_id">登録者 </param>
        ''' <param name="update_date">更新日 </param>
        ''' <param name="update_user_id">更新者 </param>
        ''' <param name="data_state">データ状態 </param>
        Public Sub New(ByVal bui_code As Integer, _
                       ByVal bui_seq As Integer, _
                       ByVal bui_name As String, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

    End Class
End Namespace
