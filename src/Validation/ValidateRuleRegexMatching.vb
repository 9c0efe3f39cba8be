' Validates a value against a regular expression fixed at construction, as one rule built on
' ValidateRuleBase. The shorter constructor reuses the property name as the friendly name, and the
' longer one passes both names to the base and stores the pattern. Validate returns pass or fail
' and sets Description on every completed call: a message naming the friendly name on failure, an
' empty string on success.
Imports System.Text.RegularExpressions

Namespace Validation

    ''' <summary>
    ''' 正規表現検証
    ''' </summary>
    Friend Class ValidateRuleRegexMatching
        Inherits ValidateRuleBase

        Private m_RegexExpression As String = String.Empty


        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="propertyName">対象のプロパティ名称</param>
        ''' <param name="regularExpression">正規表現</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal propertyName As String, ByVal regularExpression As String)
            ' Delegates to the three-argument constructor, so messages show the property name
            ' itself.
            Me.New(propertyName, propertyName, regularExpression)
        End Sub

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="propertyName">対象のプロパティ名称</param>
        ''' <param name="friendlyName">論理名称</param>
        ''' <param name="regularExpression">正規表現</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal propertyName As String, ByVal friendlyName As String, ByVal regularExpression As String)
            MyBase.New(propertyName, friendlyName)

            Me.m_RegexExpression = regularExpression
        End Sub


        ''' <summary>
        ''' 正規表現文字列
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property RegexExpression() As String
            Get
                Return Me.m_RegexExpression
            End Get
        End Property


        ''' <summary>
        ''' 検証
        ''' </summary>
        ''' <param name="value"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Overloads Overrides Function Validate(ByVal value As Object) As Boolean
            ' Nothing fails here without reaching Regex.IsMatch, and a non-String value makes
            ' DirectCast throw InvalidCastException. IsMatch succeeds on a match anywhere in the
            ' string, so the pattern needs ^ and $ anchors to test the whole value; for example,
            ' the pattern \d+ accepts "ab1".
            If value Is Nothing OrElse Not Regex.IsMatch(DirectCast(value, String), Me.RegexExpression) Then
                ' 正規表現マッチングNG
                Me.Description = String.Format("{0} は無効です。", Me.FriendlyName)
                Return False
            End If

            ' 正規表現マッチングOK
            Me.Description = String.Empty
            ' Description is cleared so a message from an earlier failed call does not linger.
            Return True
        End Function
    End Class
End Namespace
