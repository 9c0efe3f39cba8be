' Checks that a string value is no longer than a maximum length given at construction, as one rule
' built on ValidateRuleBase. Nothing and empty strings always pass, so this rule is paired with a
' required rule when a value must be present. The limit is compared against String.Length, which
' counts UTF-16 code units. Validate sets Description to a message on failure and clears it on
' success.
Namespace Validation

    ''' <summary>
    ''' 文字列長チェック
    ''' </summary>
    Friend Class ValidateRuleStringMaxLength
        Inherits ValidateRuleBase

        ''' <summary>
        ''' Maximum allowed length; with 0 or a negative value every non-empty string fails.
        ''' </summary>
        Private m_Length As Integer = 0


        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="propertyName">対象のプロパティ名称</param>
        ''' <param name="length">文字列の最大長</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal propertyName As String, ByVal length As Integer)
            Me.New(propertyName, propertyName, length)
        End Sub

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="propertyName">対象のプロパティ名称</param>
        ''' <param name="friendlyName">論理名称</param>
        ''' <param name="length">文字列の最大長</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal propertyName As String, ByVal friendlyName As String, ByVal length As Integer)
            MyBase.New(propertyName, friendlyName)

            Me.m_Length = length
        End Sub


        ''' <summary>
        ''' 文字列の最大長
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Length() As Integer
            Get
                Return Me.m_Length
            End Get
        End Property


        ''' <summary>
        ''' 検証
        ''' </summary>
        ''' <param name="value"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Overloads Overrides Function Validate(ByVal value As Object) As Boolean
            ' DirectCast throws InvalidCastException for a non-String value, while Nothing stays
            ' Nothing and passes below.
            Dim data As String = DirectCast(value, String)

            ' --------------------------------------------------
            ' Nothingか空の場合、文字数のOK/NG判定をスキップする
            ' --------------------------------------------------
            If Not String.IsNullOrEmpty(data) AndAlso data.Length > Me.Length Then
                ' 文字数NG
                Me.Description = String.Format( _
                    "{0} の文字数が {1} を超えています。",
                    Me.FriendlyName, _
                    Me.Length.ToString()
                )
                ' For example, with Length 10 a 10-character value passes, while an 11-character
                ' value ends here with the message "{FriendlyName} の文字数が 10 を超えています。".
                Return False
            End If

            ' 文字数OK
            Me.Description = String.Empty
            Return True
        End Function
    End Class
End Namespace
