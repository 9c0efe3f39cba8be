Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
''' <summary>
''' Gives Models.Goods three constructors: empty, one argument per field, or a copy from a GoodsRow.
''' Both filled constructors set the same twenty-three properties. These include a level and
''' parent_goods_id alongside the goods' own id, names, codes, maker and seller ids, selling and
''' purchase prices, flags, seq, expiry and accounting unit. Nothing is derived or checked; each
''' value is stored exactly as supplied.
''' </summary>
Public Class Goods
	Inherits Models.Goods

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal level As Integer, _
				ByVal goods_id As Integer, _
				ByVal parent_goods_id As Integer, _
				ByVal goods_name As String, _
				ByVal short_name As String, _
				ByVal standard As String, _
				ByVal jan_code As String, _
				ByVal maker_id As Integer, _
				ByVal saler_id As Integer, _
				ByVal price As Decimal, _
				ByVal stock_point As Integer, _
				ByVal sale_flag As Boolean, _
				ByVal point_flag As Boolean, _
				ByVal seq As Integer, _
				ByVal expire_date As Date, _
				ByVal purchase_price As Decimal, _
				ByVal accounting_unit_id As Integer, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		' Level and parent_goods_id are stored independently. Nothing here checks that the level
		' agrees with the parent or that a parent with that id exists.
		Me.Level = level
		Me.Goods_id = goods_id
		Me.Parent_goods_id = parent_goods_id
		Me.Goods_name = goods_name
		Me.Short_name = short_name
		Me.Standard = standard
		Me.Jan_code = jan_code
		Me.Maker_id = maker_id
		Me.Saler_id = saler_id
		' Price and purchase_price are separate Decimal arguments. Swapping them compiles, because
		' both have the same type.
		Me.Price = price
		Me.Stock_point = stock_point
		Me.Sale_flag = sale_flag
		Me.Point_flag = point_flag
		Me.Seq = seq
		Me.Expire_date = expire_date
		Me.Purchase_price = purchase_price
		Me.Accounting_unit_id = accounting_unit_id
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the row property by property, skipping InitializeClass. A Nothing row throws
    ''' NullReferenceException at the first access.
    ''' </summary>
    Public Sub New(ByVal row As GoodsRow)
        Me.Level = row.Level
        Me.Goods_id = row.Goods_id
        Me.Parent_goods_id = row.Parent_goods_id
        Me.Goods_name = row.Goods_name
        Me.Short_name = row.Short_name
        Me.Standard = row.Standard
        Me.Jan_code = row.Jan_code
        Me.Maker_id = row.Maker_id
        Me.Saler_id = row.Saler_id
        Me.Price = row.Price
        Me.Stock_point = row.Stock_point
        Me.Sale_flag = row.Sale_flag
        Me.Point_flag = row.Point_flag
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Purchase_price = row.Purchase_price
        Me.Accounting_unit_id = row.Accounting_unit_id
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region


End Class
End Namespace
