' Business-layer Stock_history holds a Goods_id together with an Inout_date, an Inout_kbn enum
' value, a Decimal Order_count, a Reason and an Account_line_id, plus audit fields. It is built
' empty, from thirteen explicit values, or from a Schema Stock_historyRow, copying each value one
' to one.
Namespace Business

    Public Class Stock_history

#Region " Declarations "
        Inherits FENDAZA.Models.Stock_history

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Base defaults only, as InitializeClass is empty.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Order_count is a Decimal stored as given: negative, zero and fractional amounts such as
        ''' 2.5 all pass through, and nothing here ties its sign to Inout_kbn.
        ''' </summary>
        Public Sub New( _
           ByVal stock_history_id As Integer, _
           ByVal goods_id As Integer, _
           ByVal inout_date As DateTime, _
           ByVal inout_kbn As Common.Enums.InoutKbn, _
           ByVal order_count As Decimal, _
           ByVal reason As String, _
           ByVal account_line_id As Integer, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Stock_history_id = stock_history_id
           Me.Goods_id = goods_id
           Me.Inout_date = inout_date
           Me.Inout_kbn = inout_kbn
           Me.Order_count = order_count
           Me.Reason = reason
           Me.Account_line_id = account_line_id
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Takes the same thirteen columns from the row; a Nothing row fails on the first read, and
        ''' InitializeClass is not called.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Stock_historyRow)

           Me.Stock_history_id = row.Stock_history_id
           Me.Goods_id = row.Goods_id
           Me.Inout_date = row.Inout_date
           Me.Inout_kbn = row.Inout_kbn
           Me.Order_count = row.Order_count
           Me.Reason = row.Reason
           Me.Account_line_id = row.Account_line_id
           Me.Base_id = row.Base_id
           Me.Create_date = row.Create_date
           Me.Create_user_id = row.Create_user_id
           Me.Update_date = row.Update_date
           Me.Update_user_id = row.Update_user_id
           Me.Data_state = row.Data_state

        End Sub


        '-----------------------------------------------------------------------------
        ' 集約クラス初期化
        '-----------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

#End Region

#Region " Methods "
#Region " Public Methods "

#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
