Namespace Common
    ''' <summary>
    ''' Managers throw this from Insert and Update when the business object breaks a validation
    ''' rule; the message is the text of its BrokenRulesList.
    ''' </summary>
    <Serializable()> _
    Public Class InvalidBusinessObjectException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

    End Class
End Namespace
