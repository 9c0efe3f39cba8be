Namespace Validation
    ''' <summary>
    ''' 検証ルールの集合です。Model が最初の参照時に作ります。
    ''' </summary>
    ''' <remarks>No model registers a rule, so BrokenRules stays empty and every model is valid.</remarks>
    Friend Class ValidationRules

        Private m_BrokenRules As New BrokenRulesList

        ''' <param name="target">The model the rules are for.</param>
        Public Sub New(ByVal target As Object)
        End Sub

        Public ReadOnly Property IsValid() As Boolean
            Get
                Return m_BrokenRules.Count = 0
            End Get
        End Property

        Public ReadOnly Property BrokenRules() As BrokenRulesList
            Get
                Return m_BrokenRules
            End Get
        End Property

    End Class
End Namespace
