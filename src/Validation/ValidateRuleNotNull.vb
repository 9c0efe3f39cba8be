' Fails only for a value that is Nothing, setting Description to a message built from
' FriendlyName, and clears Description on success.
Namespace Validation
    ''' <summary>
    ''' 対象となる値がNullではないことをチェックするためのルールです。
    ''' </summary>
    Friend Class ValidateRuleNotNull
        Inherits ValidateRuleBase

        ''' <summary>
        ''' 新規インスタンスを生成します。 (1)
        ''' </summary>
        ''' <param name="propertyName">プロパティ名</param>
        ''' <remarks>このコンストラクタは、第2引数のフレンドリネームに自動的にプロパティ名を渡してインスタンスを生成します。</remarks>
        Public Sub New(ByVal propertyName As String)
            ' Passing the property name twice makes it the FriendlyName that appears in the
            ' failure message.
            Me.New(propertyName, propertyName)
        End Sub

        ''' <summary>
        ''' 新規インスタンスを生成します。 (2)
        ''' </summary>
        ''' <param name="propertyName">プロパティ名</param>
        ''' <param name="friendlyName">フレンドリーネーム</param>
        Public Sub New(ByVal propertyName As String, ByVal friendlyName As String)
            MyBase.New(propertyName, friendlyName)
        End Sub

        ''' <summary>
        ''' 対象となる値がNullでないことを保証します。
        ''' </summary>
        ''' <param name="value">対象となる値</param>
        ''' <returns>結果</returns>
        Friend Overrides Function Validate(ByVal value As Object) As Boolean
            ' Only Nothing fails: DBNull.Value and an empty string are objects, so they pass.
            If value Is Nothing Then
                Description = String.Format("{0} が Null ではいけません。", Me.FriendlyName)
                Return False
            End If
            Description = String.Empty
            Return True
        End Function

    End Class
End Namespace
