' Holds a fixed copy of a broken rule's RuleName, Description and PropertyName, taken when the
' entry is made.
Namespace Validation
    ''' <summary>
    ''' 違反したルールとその理由を示す文字列を保持します。
    ''' </summary>
    Public Class BrokenRule
        Private m_RuleName As String = String.Empty
        Private m_Description As String = String.Empty
        Private m_PropertyName As String = String.Empty

        ''' <summary>
        ''' Copies the values instead of keeping the rule, so a later Validate call that rewrites
        ''' the rule's Description leaves this entry as it was. A Nothing rule throws
        ''' NullReferenceException.
        ''' </summary>
        Public Sub New(ByVal rule As ValidateRuleBase)
            m_RuleName = rule.RuleName
            m_Description = rule.Description
            m_PropertyName = rule.PropertyName
        End Sub

        Public ReadOnly Property RuleName() As String
            Get
                Return m_RuleName
            End Get
        End Property

        Public ReadOnly Property Description() As String
            Get
                Return m_Description
            End Get
        End Property

        Public ReadOnly Property PropertyName() As String
            Get
                Return m_PropertyName
            End Get
        End Property

    End Class
End Namespace
