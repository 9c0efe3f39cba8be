' Keeps BrokenRule entries matched by RuleName: Add replaces an earlier entry for the same rule
' and Remove drops one. GetBrokenRulesDescription joins the stored descriptions, optionally for
' one property, into newline-separated text, which ToString also returns.
Imports System.Text

Namespace Validation
    ''' <summary>
    ''' 違反したルールのリストを保持します。
    ''' </summary>
    Public Class BrokenRulesList
        Inherits List(Of BrokenRule)

        ''' <summary>
        ''' 違反したルールを追加します。
        ''' </summary>
        ''' <param name="rule">ルール</param>
        Friend Overloads Sub Add(ByVal rule As ValidateRuleBase)
            ' Removing first means repeated failures of the same RuleName leave one entry instead
            ' of duplicates. Entries added through List's own Add(BrokenRule) skip this check.
            Remove(rule)
            MyBase.Add(New BrokenRule(rule))
        End Sub

        ''' <summary>
        ''' リストから指定されたルールを削除します。
        ''' </summary>
        ''' <param name="rule">ルール</param>
        Friend Overloads Sub Remove(ByVal rule As ValidateRuleBase)
            ' Scans from the end and stops at the first match, so only one entry is removed. When
            ' nothing matches, the list is unchanged.
            For i As Integer = Me.Count - 1 To 0 Step -1
                If Me(i).RuleName = rule.RuleName Then
                    MyBase.RemoveAt(i)
                    Return
                End If
            Next
        End Sub

        ''' <summary>
        ''' 理由を表す文字列を全て連結して返します。
        ''' </summary>
        ''' <returns>理由を表す文字列</returns>
        Public Function GetBrokenRulesDescription() As String
            Return GetBrokenRulesDescription(Nothing)
        End Function

        ''' <summary>
        ''' 指定されたプロパティで違反したルールを抽出し、理由を表す文字列を
        ''' 全て連結して返します。
        ''' </summary>
        ''' <param name="propertyName">プロパティ名</param>
        ''' <returns>理由を表す文字列</returns>
        Public Function GetBrokenRulesDescription(ByVal propertyName As String) As String
            Dim objBRList As BrokenRulesList = Me
            Dim sbResult As New StringBuilder

            For Each brokenRule As BrokenRule In objBRList
                ' Nothing or an empty string selects every entry. Otherwise PropertyName must
                ' match exactly, case included.
                If _
                    (Not String.IsNullOrEmpty(propertyName)) AndAlso _
                    (Not brokenRule.PropertyName.Equals(propertyName)) Then
                    Continue For
                End If
                ' The separator goes only between entries, so "A" and "B" give "A", a newline, "B"
                ' with no trailing newline. An empty list gives an empty string.
                If sbResult.Length > 0 Then
                    sbResult.Append(Environment.NewLine)
                End If
                sbResult.Append(brokenRule.Description)
            Next

            Return sbResult.ToString()
        End Function

        Public Overrides Function ToString() As String
            Return GetBrokenRulesDescription()
        End Function

    End Class
End Namespace
