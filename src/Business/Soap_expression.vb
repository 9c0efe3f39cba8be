' Builds a Soap_expression entity empty, from ten explicit values, or from a
' Schema.Soap_expressionRow, and copies each value into the property of the same name on
' Models.Soap_expression.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' SOAP用定型文Business Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Soap_expression
        Inherits Models.Soap_expression

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Leaves every property at its base default, because InitializeClass is empty.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal expression_id As Integer _
                       , ByVal soap_kbn As Common.Enums.SoapExpression _
                       , ByVal expression As String _
                       , ByVal seq As Integer _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            Me.Expression_id = expression_id
            ' Soap_kbn is typed as Common.Enums.SoapExpression, but a Visual Basic enum can hold
            ' any value of its underlying type, so an undefined member is stored without error.
            Me.Soap_kbn = soap_kbn
            ' Expression is the text itself, kept as passed, even when empty or Nothing.
            Me.Expression = expression
            Me.Seq = seq
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.Soap_expressionRow)
            ' Copies the row's ten values in the same order and does not call InitializeClass.
            Me.Expression_id = row.Expression_id
            Me.Soap_kbn = row.Soap_kbn
            Me.Expression = row.Expression
            Me.Seq = row.Seq
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Called only by the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region

    End Class
End Namespace
