' Orders Cg_layout objects by ascending Seq for non-generic sorting, placing Nothing before every
' object and treating two Nothing values as equal.
Namespace Business

Public Class Cg_layoutSeqComparer
    Implements System.Collections.IComparer

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        If x Is Nothing AndAlso y Is Nothing Then
            Return 0
        ElseIf x Is Nothing Then
            ' This returns before any type check, so a Nothing next to a non-Cg_layout object
            ' sorts first instead of throwing.
            Return -1  'すべてのインスタンスより小さい
        ElseIf y Is Nothing Then
            Return 1  'すべてのインスタンスより大きい
        End If

        Dim xx As Cg_layout = TryCast(x, Cg_layout)
        If xx Is Nothing Then
            Throw New InvalidOperationException("xはCg_layout型でなければならない")
        End If
        Dim yy As Cg_layout = TryCast(y, Cg_layout)
        If yy Is Nothing Then
            Throw New InvalidOperationException("yはCg_layout型でなければならない")
        End If

        ' For example, x.Seq 3 against y.Seq 5 gives -1.
        If xx.Seq = yy.Seq Then
            Return 0
        ElseIf xx.Seq < yy.Seq Then
            Return -1
        Else
            Return 1
        End If
    End Function
End Class
End Namespace
