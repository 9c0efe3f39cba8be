' Gives Models.Gpcode three constructors: empty, one argument per field, or a copy from a
' GpcodeRow. Each code carries a category, three free string slots, seq and expiry. Both filled
' constructors assign the same fourteen properties in the same order.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Gpcode
    Inherits Models.Gpcode

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

    Public Sub New(ByVal gpcode_id As Integer, _
                 ByVal gpcode_name As String, _
                 ByVal category_id As GPCodeCategory, _
                 ByVal ex_item1 As String, _
                 ByVal ex_item2 As String, _
                 ByVal ex_item3 As String, _
                 ByVal seq As Integer, _
                 ByVal expire_date As Date, _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)

        Me.Gpcode_id = gpcode_id
        Me.Gpcode_name = gpcode_name
        ' Category_id is a GPCodeCategory enum value, the same type Gpcode_category_definition
        ' uses for its own id. Under Option Strict On, an Integer needs an explicit conversion to
        ' be passed here.
        Me.Category_id = category_id
        ' The three ex_item strings are stored as given. This class never interprets them.
        Me.Ex_item1 = ex_item1
        Me.Ex_item2 = ex_item2
        Me.Ex_item3 = ex_item3
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Does not call InitializeClass. Under Option Strict On, each copy compiles only when the row
	''' property's type widens to the model property's type.
	''' </summary>
	Public Sub New(ByVal row As GpcodeRow)
        Me.Gpcode_id = row.Gpcode_id
        Me.Gpcode_name = row.Gpcode_name
        Me.Category_id = row.Category_id
        Me.Ex_item1 = row.Ex_item1
        Me.Ex_item2 = row.Ex_item2
        Me.Ex_item3 = row.Ex_item3
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' This empty hook is reached only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub
#End Region
End Class
End Namespace
