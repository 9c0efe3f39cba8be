Namespace Validation
    ''' <summary>
    ''' 対象となる値がゼロより大きい数値であることを保証するためのルールです。
    ''' </summary>
    Friend Class ValidateRuleGreaterThanZero
        Inherits ValidateRuleBase

        ''' <summary>
        ''' 新規インスタンスを生成します。(1)
        ''' </summary>
        ''' <param name="propertyName">プロパティ名</param>
        Public Sub New(ByVal propertyName As String)
            ' The property name doubles as the friendly name shown in the message.
            Me.New(propertyName, propertyName)
        End Sub

        ''' <summary>
        ''' 新規インスタンスを生成します。(2)
        ''' </summary>
        ''' <param name="propertyName">プロパティ名</param>
        ''' <param name="friendlyName">フレンドリーネーム</param>
        Public Sub New(ByVal propertyName As String, ByVal friendlyName As String)
            MyBase.New(propertyName, friendlyName)
        End Sub

        ''' <summary>
        ''' 対象となる値がゼロより大きい数値であることを保証します。
        ''' </summary>
        ''' <param name="value">対象となる値</param>
        ''' <returns>結果</returns>
        Friend Overrides Function Validate(ByVal value As Object) As Boolean
            ' Convert.ToDecimal turns Nothing into 0, which fails here. DBNull throws
            ' InvalidCastException, and non-numeric text throws FormatException. Fractions are
            ' kept as they are, so 0.5 and 0.6 both pass.
            If Convert.ToDecimal(value) <= 0 Then
                Description = String.Format("{0} は ゼロより大きくなければなりません。", Me.FriendlyName)
                Return False
            End If
            ' Clears the message left by an earlier failing call.
            Description = String.Empty
            Return True
        End Function
    End Class
End Namespace
