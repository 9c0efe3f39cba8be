' Business-layer Tmp_price attaches a Decimal Price to a Treatment_goods_id tagged with a
' Treatment_goods_kbn value of the TreatmentGoods enum, plus audit fields; it is built empty, from
' ten explicit values, or from a Schema Tmp_priceRow with values copied one to one.
Namespace Business

    Public Class Tmp_price

#Region " Declarations "
        Inherits FENDAZA.Models.Tmp_price

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Base defaults only; InitializeClass is empty.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Price is stored as the Decimal passed, with no rounding or range check, so a negative or
        ''' zero price is kept unchanged.
        ''' </summary>
        Public Sub New( _
           ByVal tmp_price_id As Integer, _
           ByVal treatment_goods_kbn As Common.Enums.TreatmentGoods, _
           ByVal treatment_goods_id As Integer, _
           ByVal price As Decimal, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Tmp_price_id = tmp_price_id
           Me.Treatment_goods_kbn = treatment_goods_kbn
           Me.Treatment_goods_id = treatment_goods_id
           Me.Price = price
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Reads the same ten columns from the row; a Nothing row fails on the first read, and
        ''' InitializeClass is skipped.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Tmp_priceRow)

           Me.Tmp_price_id = row.Tmp_price_id
           Me.Treatment_goods_kbn = row.Treatment_goods_kbn
           Me.Treatment_goods_id = row.Treatment_goods_id
           Me.Price = row.Price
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
