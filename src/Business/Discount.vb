' Business-layer discount record built on the inherited model, created empty, from fourteen
' arguments, or from a schema row carrying the same fourteen properties in the same order.
Namespace Business
    Public Class Discount
        Inherits FENDAZA.Models.Discount

#Region "Constructor"

        Public Sub New()
            InitializeClass()
        End Sub

        Public Sub New(discount_id As Integer, discount_name As String, discount_rate As Decimal, treatment_flag As Boolean,
            course_flag As Boolean, goods_flag As Boolean, seq As Integer, expire_date As Date, base_id As Integer,
            create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer,
            data_state As Common.Enums.DataState)

            Me.Discount_id = discount_id
            Me.Discount_name = discount_name
            ' Discount_rate is stored unchecked: no range is enforced here, so any Decimal,
            ' negative or large, is accepted as passed.
            Me.Discount_rate = discount_rate
            ' The three flags are set independently, so all, some or none may be True, and this
            ' class does not require at least one.
            Me.Treatment_flag = treatment_flag
            Me.Course_flag = course_flag
            Me.Goods_flag = goods_flag
            Me.Seq = seq
            ' Expire_date is only stored; nothing here compares it with the current date.
            Me.Expire_date = expire_date
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.DiscountRow)

            ' Unlike the parameterless constructor, this one does not call InitializeClass;
            ' because that method is empty, the difference has no effect.
            Me.Discount_id = row.Discount_id
            Me.Discount_name = row.Discount_name
            Me.Discount_rate = row.Discount_rate
            Me.Treatment_flag = row.Treatment_flag
            Me.Course_flag = row.Course_flag
            Me.Goods_flag = row.Goods_flag
            Me.Seq = row.Seq
            Me.Expire_date = row.Expire_date
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

        End Sub

#End Region

#Region "PrivateMethod"

        Private Sub InitializeClass()


        End Sub

#End Region


    End Class
End Namespace
