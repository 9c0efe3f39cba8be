' Builds a Sougo_sayou_check_view entity empty, from five String values, or from a
' Schema.Sougo_sayou_check_viewRow. It copies each value into Models.Sougo_sayou_check_view and
' has no base id, audit fields or Data_state.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' 相互作用_併用チェックBusiness Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Sougo_sayou_check_view
        Inherits Models.Sougo_sayou_check_view

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Leaves all five properties at the base defaults.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal yrl_toroku_code_oya As String _
                       , ByVal yrl_shohin_oya As String _
                       , ByVal yrl_toroku_code_ko As String _
                       , ByVal yrl_shohin_ko As String _
                       , ByVal ri_prm_code As String)

            ' All five arguments are Strings, so swapping the _oya and _ko pairs compiles and
            ' reverses the two sides of the stored pair.
            Me.Yrl_toroku_code_oya = yrl_toroku_code_oya
            Me.Yrl_shohin_oya = yrl_shohin_oya
            Me.Yrl_toroku_code_ko = yrl_toroku_code_ko
            Me.Yrl_shohin_ko = yrl_shohin_ko
            Me.Ri_prm_code = ri_prm_code
        End Sub


        Public Sub New( _
                        ByVal row As Schema.Sougo_sayou_check_viewRow)
            ' Copies the row's five columns in the same order and skips InitializeClass.
            Me.Yrl_toroku_code_oya = row.Yrl_toroku_code_oya
            Me.Yrl_shohin_oya = row.Yrl_shohin_oya
            Me.Yrl_toroku_code_ko = row.Yrl_toroku_code_ko
            Me.Yrl_shohin_ko = row.Yrl_shohin_ko
            Me.Ri_prm_code = row.Ri_prm_code
        End Sub

        ''' <summary>
        ''' Runs only from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region


    End Class
End Namespace
