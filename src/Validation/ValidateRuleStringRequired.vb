' Requires a string value to be non-empty, as one rule built on ValidateRuleBase with no settings
' beyond the property and friendly names. Validate fails for Nothing or an empty string and
' records a message in Description; otherwise it clears Description.
Namespace Validation

    ''' <summary>
    ''' 必須チェック
    ''' </summary>
    Friend Class ValidateRuleStringRequired
        Inherits ValidateRuleBase


        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="propertyName">対象のプロパティ名称</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal propertyName As String)
            Me.New(propertyName, propertyName)
        End Sub

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="propertyName">対象のプロパティ名称</param>
        ''' <param name="friendlyName">論理名称</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal propertyName As String, ByVal friendlyName As String)
            MyBase.New(propertyName, friendlyName)
        End Sub


        ''' <summary>
        ''' 検証
        ''' </summary>
        ''' <param name="value"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Overloads Overrides Function Validate(ByVal value As Object) As Boolean
            ' A whitespace-only string such as " " counts as present and passes, and a non-String
            ' value makes DirectCast throw InvalidCastException.
            If String.IsNullOrEmpty(DirectCast(value, String)) Then
                Me.Description = String.Format("{0} は必須です。", Me.FriendlyName)
                Return False
            End If

            Me.Description = String.Empty
            Return True
        End Function
    End Class
End Namespace
