' Gives Models.Expression three constructors: empty, one argument per field, or a copy from an
' ExpressionRow. Each expression carries a group_id and seq. ToString is overridden to return the
' expression text itself.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Expression
	Inherits Models.Expression

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

    Public Sub New(ByVal expression_id As Integer, _
                ByVal expression As String, _
                ByVal group_id As Integer, _
                ByVal seq As Integer, _
                ByVal base_id As Integer, _
                ByVal create_date As Date, _
                ByVal create_user_id As Integer, _
                ByVal update_date As Date, _
                ByVal update_user_id As Integer, _
                ByVal data_state As DataState)

        Me.Expression_id = expression_id
        ' The parameter expression shares its name with both the property and the class, so only
        ' Me. makes this line assign the property.
        Me.Expression = expression
        Me.Group_id = group_id
        Me.Seq = seq
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Does not call InitializeClass. The base parameterless constructor still runs implicitly
	''' first.
	''' </summary>
	Public Sub New(ByVal row As ExpressionRow)
        Me.Expression_id = row.Expression_id
        Me.Expression = row.Expression
        Me.Group_id = row.Group_id
        Me.Seq = row.Seq
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    Private Sub InitializeClass()
    End Sub
#End Region
    ''' <summary>
    ''' Returns whatever Expression currently holds. Controls and string formatting that fall back
    ''' to ToString therefore show the expression text rather than the type name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.Expression
    End Function
End Class
End Namespace
