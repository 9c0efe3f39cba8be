' Wraps the Models.Estimation_line data object with three ways to build it: empty, one argument
' per field, or a property-by-property copy from an Estimation_lineRow. The two filled
' constructors set the same twenty-two properties in the same order. A field added to the model
' therefore has to be added to both of them, or it keeps its default value. Only the empty
' constructor runs InitializeClass.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Estimation_line
	Inherits Models.Estimation_line

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

    ''' <summary>
    ''' Arguments are positional. Quantity, amount, amount_before, discount_rate and discount_amount
    ''' are all Decimal, so swapping two of them still compiles and stores the wrong figure. Nothing
    ''' here recomputes amount from the other values.
    ''' </summary>
    Public Sub New(ByVal estimation_line_id As Integer, _
                ByVal estimation_id As Integer, _
                ByVal account_item_kbn As AccountItemKbn, _
                ByVal treatment_id As Integer, _
                ByVal course_id As Integer, _
                ByVal goods_id As Integer, _
                ByVal actions_id As Integer, _
                ByVal quantity As Decimal, _
                ByVal staff_id As Integer, _
                ByVal amount As Decimal, _
                ByVal no_tax_flag As Boolean, _
                ByVal amount_before As Decimal, _
                ByVal discount_rate As Decimal, _
                ByVal discount_amount As Decimal, _
                ByVal estimation_comment As String, _
                ByVal seq As Integer, _
                ByVal base_id As Integer, _
                ByVal create_date As Date, _
                ByVal create_user_id As Integer, _
                ByVal update_date As Date, _
                ByVal update_user_id As Integer, _
                ByVal data_state As DataState)

        ' Me. is needed on every line because Visual Basic ignores case, so each parameter hides
        ' the property of the same name. Without Me. the assignment would write the parameter back
        ' to itself.
        Me.Estimation_line_id = estimation_line_id
        Me.Estimation_id = estimation_id
        Me.Account_item_kbn = account_item_kbn
        Me.Treatment_id = treatment_id
        Me.Course_id = course_id
        Me.Goods_id = goods_id
        Me.Actions_id = actions_id
        Me.Quantity = quantity
        Me.Staff_id = staff_id
        Me.Amount = amount
        Me.No_tax_flag = no_tax_flag
        Me.Amount_before = amount_before
        Me.Discount_rate = discount_rate
        Me.Discount_amount = discount_amount
        Me.Estimation_comment = estimation_comment
        Me.Seq = seq
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

	''' <summary>
	''' This constructor does not call InitializeClass, though the base parameterless constructor
	''' still runs implicitly first. Under Option Strict On, each copy compiles only if the row
	''' property's type widens to the model property's type.
	''' </summary>
	Public Sub New(ByVal row As Estimation_lineRow)
        Me.Estimation_line_id = row.Estimation_line_id
        Me.Estimation_id = row.Estimation_id
        Me.Account_item_kbn = row.Account_item_kbn
        Me.Treatment_id = row.Treatment_id
        Me.Course_id = row.Course_id
        Me.Goods_id = row.Goods_id
        Me.Actions_id = row.Actions_id
        Me.Quantity = row.Quantity
        Me.Staff_id = row.Staff_id
        Me.Amount = row.Amount
        Me.No_tax_flag = row.No_tax_flag
        Me.Amount_before = row.Amount_before
        Me.Discount_rate = row.Discount_rate
        Me.Discount_amount = row.Discount_amount
        Me.Estimation_comment = row.Estimation_comment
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

End Class
End Namespace
