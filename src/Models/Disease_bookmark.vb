' Holds one Disease_bookmark row as plain state: an entry tying a Staff_id to a Disease_code with
' a display order. Each field sits behind a read/write property whose setter stores the value
' unchecked, and PrimaryID returns Disease_bookmark_id. The row also carries Disease_name and
' Tokuteitaisyo_kbn, declared apart from the other fields. Nothing here fills these from a Disease
' object, so they hold only what a caller assigns.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region " 病名ブックマークファイル "
    ''' <summary>
    ''' Serializable covers the extra Disease_name and Tokuteitaisyo_kbn fields too, so they travel
    ''' with a serialized copy like the rest.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Disease_bookmark
        Inherits Model

#Region " メンバ変数の宣言 "
        '''' <summary>病名ブックマークID</summary>
        Private m_Disease_bookmark_id As Integer
        '''' <summary>スタッフID</summary>
        Private m_Staff_id As Integer
        '''' <summary>病名コード区分</summary>
        Private m_Disease_code_kbn As DiseaseCodeKbn
        '''' <summary>表示順</summary>
        Private m_Seq As Integer
        '''' <summary>病名コード</summary>
        Private m_Disease_code As String
        '''' <summary>拠点ID</summary>
        Private m_Base_id As Integer
        '''' <summary>作成日時</summary>
        Private m_Create_date As Date
        '''' <summary>作成スタッフID</summary>
        Private m_Create_user_id As Integer
        '''' <summary>更新日時</summary>
        Private m_Update_date As Date
        '''' <summary>更新スタッフID</summary>
        Private m_Update_user_id As Integer
        '''' <summary>データ状態区分</summary>
        Private m_Data_state As DataState

        '''' <summary>病名</summary>
        Private m_Disease_name As String

        '''' <summary>特定対象区分</summary>
        Private m_Tokuteitaisyo_kbn As String

#End Region

#Region " コンストラクタ "
        ''' <summary>
        ''' Disease_code, Disease_name and Tokuteitaisyo_kbn start as Nothing, Seq and the IDs at 0,
        ''' and Disease_code_kbn at the enum zero value.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Its eleven parameters cover the fields declared before the blank line; Disease_name and
        ''' Tokuteitaisyo_kbn have no parameter and can be reached from outside only through their
        ''' properties.
        ''' </summary>
        Public Sub New(ByVal disease_bookmark_id As Integer, ByVal staff_id As Integer, ByVal disease_code_kbn As DiseaseCodeKbn, ByVal seq As Integer, ByVal disease_code As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Property を実装 "
        '''' <summary>病名ブックマークID</summary>
        <DataObjectFieldAttribute(True, True, False)> _
        Public Property Disease_bookmark_id() As Integer
            Get
                Return m_Disease_bookmark_id
            End Get
            Set(ByVal Value As Integer)
                m_Disease_bookmark_id = Value
            End Set
        End Property
        '''' <summary>スタッフID</summary>
        Public Property Staff_id() As Integer
            Get
                Return m_Staff_id
            End Get
            Set(ByVal Value As Integer)
                m_Staff_id = Value
            End Set
        End Property
        '''' <summary>病名コード区分</summary>
        Public Property Disease_code_kbn() As DiseaseCodeKbn
            Get
                ' An enum, while Disease_code is a String; the class does not relate the two or
                ' check them against each other.
                Return m_Disease_code_kbn
            End Get
            Set(ByVal Value As DiseaseCodeKbn)
                m_Disease_code_kbn = Value
            End Set
        End Property
        '''' <summary>表示順</summary>
        Public Property Seq() As Integer
            Get
                ' No duplicate check within one Staff_id, so sorting by Seq alone leaves ties in
                ' whatever order the sort produces.
                Return m_Seq
            End Get
            Set(ByVal Value As Integer)
                m_Seq = Value
            End Set
        End Property
        '''' <summary>病名コード</summary>
        Public Property Disease_code() As String
            Get
                ' Plain text that nothing here looks up; Disease keys its rows on Disease_code
                ' together with Start_date, while this class carries no date.
                Return m_Disease_code
            End Get
            Set(ByVal Value As String)
                m_Disease_code = Value
            End Set
        End Property
        '''' <summary>拠点ID</summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property
        '''' <summary>作成日時</summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property
        '''' <summary>作成スタッフID</summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property
        '''' <summary>更新日時</summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property
        '''' <summary>更新スタッフID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property
        '''' <summary>データ状態区分</summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                m_Data_state = Value
            End Set
        End Property
        '''' <summary>病名</summary>
        Public Property Disease_name() As String
            Get
                ' A new object returns Nothing here; VB's & operator treats that as an empty
                ' string, but calling Length on it throws.
                Return m_Disease_name
            End Get
            Set(ByVal Value As String)
                m_Disease_name = Value
            End Set
        End Property
        '''' <summary>特定対象区分</summary>
        Public Property Tokuteitaisyo_kbn() As String
            Get
                Return m_Tokuteitaisyo_kbn
            End Get
            Set(ByVal Value As String)
                m_Tokuteitaisyo_kbn = Value
            End Set
        End Property

        '''' <summary>主キーを取得します</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' The key is Disease_bookmark_id, not Staff_id or Disease_code, so two objects
                ' with the same Staff_id and Disease_code still report different keys when their
                ' IDs differ.
                Return Me.m_Disease_bookmark_id
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
