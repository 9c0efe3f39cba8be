' Pairs an Inspection String with its Seq String, filled from two values or from a
' Schema.Inspection_data_seq_viewRow. Unlike the other classes shown, it carries no Base_id, audit
' dates or Data_state.
Namespace Business
Public Class Inspection_data_seq_view
    Inherits Models.Inspection_data_seq_view


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    Public Sub New(ByVal inspection As String, ByVal seq As String)
        Me.Inspection = inspection
        Me.Seq = seq
    End Sub

    Public Sub New(ByVal row As Schema.Inspection_data_seq_viewRow)
        Me.Inspection = row.Inspection
        Me.Seq = row.Seq
    End Sub

    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
