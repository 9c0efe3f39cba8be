' Gives five SOUGO_SAYOU_CHECK_VIEW name strings through shared read-only properties. Each
' property returns a private shared field whose text equals the property name. Like the other view
' classes, it lacks the trailing Base_id to Data_state names.
Namespace Columns
    ''' <summary>
    ''' SOUGO_SAYOU_CHECK_VIEW
    ''' </summary>
    Public NotInheritable Class Sougo_sayou_check_view
        Private Shared m_Yrl_toroku_code_oya As String = "Yrl_toroku_code_oya"
        Private Shared m_Yrl_shohin_oya As String = "Yrl_shohin_oya"
        ''' <summary>
        ''' Yrl_toroku_code_oya and Yrl_toroku_code_ko share one summary text, but their _oya and
        ''' _ko suffixes make each return its own distinct literal. The same holds for
        ''' Yrl_shohin_oya and Yrl_shohin_ko.
        ''' </summary>
        Private Shared m_Yrl_toroku_code_ko As String = "Yrl_toroku_code_ko"
        Private Shared m_Yrl_shohin_ko As String = "Yrl_shohin_ko"
        Private Shared m_Ri_prm_code As String = "Ri_prm_code"
        Private Sub New()
        End Sub
        ''' <summary>
        ''' 薬領院登録コード
        ''' </summary>
        Public Shared ReadOnly Property Yrl_toroku_code_oya() As String
            Get
                Return m_Yrl_toroku_code_oya
            End Get
        End Property
        ''' <summary>
        ''' 薬領院品名
        ''' </summary>
        Public Shared ReadOnly Property Yrl_shohin_oya() As String
            Get
                Return m_Yrl_shohin_oya
            End Get
        End Property
        ''' <summary>
        ''' 薬領院登録コード
        ''' </summary>
        Public Shared ReadOnly Property Yrl_toroku_code_ko() As String
            Get
                Return m_Yrl_toroku_code_ko
            End Get
        End Property
        ''' <summary>
        ''' 薬領院品名
        ''' </summary>
        Public Shared ReadOnly Property Yrl_shohin_ko() As String
            Get
                Return m_Yrl_shohin_ko
            End Get
        End Property
        ''' <summary>
        ''' 原理キーワード
        ''' </summary>
        Public Shared ReadOnly Property Ri_prm_code() As String
            Get
                Return m_Ri_prm_code
            End Get
        End Property
    End Class
End Namespace
