' Carries one row of five string columns (two pairs with _oya and _ko suffixes, plus Ri_prm_code)
' as a serializable FENDAZA.Common.Model. Unlike the other models here, it has no key attribute,
' no audit columns and no Data_state, and every property is a bare field wrapper.
Namespace Models

''' <summary>
''' Sougo_sayou_check_viewクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Sougo_sayou_check_view
    Inherits FENDAZA.Common.Model

#Region " 変数定義 "
    ''' <summary>
    ''' Yrl_toroku_code_oya
    ''' </summary>
    Private m_Yrl_toroku_code_oya As String
    ''' <summary>
    ''' Yrl_shohin_oya
    ''' </summary>
    Private m_Yrl_shohin_oya As String
    ''' <summary>
    ''' Yrl_toroku_code_ko
    ''' </summary>
    Private m_Yrl_toroku_code_ko As String
    ''' <summary>
    ''' Yrl_shohin_ko
    ''' </summary>
    Private m_Yrl_shohin_ko As String
    ''' <summary>
    ''' Ri_prm_code
    ''' </summary>
    Private m_Ri_prm_code As String

#End Region

#Region " プロパティ定義 "
    ''' <summary>
    ''' Yrl_toroku_code_oya プロパティ
    ''' </summary>
    Public Property Yrl_toroku_code_oya As String
        Get
            ' All five values are Strings, so a column that was never assigned reads as Nothing,
            ' not as an empty string.
            Return m_Yrl_toroku_code_oya
        End Get
        Set(ByVal Value As String)
            m_Yrl_toroku_code_oya = Value
        End Set
    End Property
    ''' <summary>
    ''' Yrl_shohin_oya プロパティ
    ''' </summary>
    Public Property Yrl_shohin_oya As String
        Get
            Return m_Yrl_shohin_oya
        End Get
        Set(ByVal Value As String)
            m_Yrl_shohin_oya = Value
        End Set
    End Property
    ''' <summary>
    ''' Yrl_toroku_code_ko プロパティ
    ''' </summary>
    Public Property Yrl_toroku_code_ko As String
        Get
            Return m_Yrl_toroku_code_ko
        End Get
        Set(ByVal Value As String)
            m_Yrl_toroku_code_ko = Value
        End Set
    End Property
    ''' <summary>
    ''' Yrl_shohin_ko プロパティ
    ''' </summary>
    Public Property Yrl_shohin_ko As String
        Get
            Return m_Yrl_shohin_ko
        End Get
        Set(ByVal Value As String)
            m_Yrl_shohin_ko = Value
        End Set
    End Property
    ''' <summary>
    ''' Ri_prm_code プロパティ
    ''' </summary>
    Public Property Ri_prm_code As String
        Get
            Return m_Ri_prm_code
        End Get
        Set(ByVal Value As String)
            m_Ri_prm_code = Value
        End Set
    End Property
    ''' <summary>
    ''' プライマリーキーインデックス値
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Returns the constant 0 for every instance because no column is marked as a key, so
            ' PrimaryID cannot distinguish two objects of this class.
            Return 0
        End Get
    End Property
#End Region

#Region "コンストラク処理"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Assigns the five strings through their setters in parameter order. Every parameter is a
    ''' String, so swapping two arguments compiles without warning.
    ''' </summary>
    Public Sub New(ByVal yrl_toroku_code_oya As String, ByVal yrl_shohin_oya As String, ByVal yrl_toroku_code_ko As String, ByVal yrl_shohin_ko As String, ByVal ri_prm_code As String)
        Me.Yrl_toroku_code_oya = yrl_toroku_code_oya
        Me.Yrl_shohin_oya = yrl_shohin_oya
        Me.Yrl_toroku_code_ko = yrl_toroku_code_ko
        Me.Yrl_shohin_ko = yrl_shohin_ko
        Me.Ri_prm_code = ri_prm_code
    End Sub

#End Region

End Class
End Namespace
